Option Strict On
Option Explicit On 

Imports System
Imports System.Globalization
Imports System.Threading
Imports System.Resources
Imports System.Windows.Forms
Imports System.ComponentModel

Namespace FBLeadChef

    ''' <summary>
    ''' Performs runtime localization using resource information compiled into the localized strings.
    ''' </summary>
    Public NotInheritable Class RuntimeLocalizer

        ' Private Constructor
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Temporarily switches to the given culture.
        ''' </summary>
        ''' <param name="frm">The form in which to apply the settings.</param>
        ''' <param name="cultureCode">A string containing culture code (i.e "en-US")</param>
        ''' <remarks>This method is meant for runtime localization of the form only.  It does not affect current thread perception.</remarks>
        Public Shared Sub ChangeCulture(ByVal frm As Form, ByVal cultureCode As String)
            Dim culture As CultureInfo
            ' An unknown culture code throws here, before anything on the form has changed.
            culture = New CultureInfo(cultureCode)

            'Get component resources
            Dim resources As ComponentResourceManager = New ComponentResourceManager(frm.GetType)
            ' "$this" is the designer's key prefix for the form's own properties.
            resources.ApplyResources(frm, "$this", culture)

            For Each ctl As Control In frm.Controls
                ApplyControlResources(resources, ctl, culture)
            Next ctl
        End Sub

        ' Recursively apply resources to the form and all its items (localizes the items in the form)
        Private Shared Sub ApplyControlResources(ByVal resources As ComponentResourceManager, ByVal ctl As Control, ByVal culture As CultureInfo)
            ' Keys are looked up as "<ctl.Name>.<Property>" in the form's own resources, so a
            ' control renamed or created at runtime without matching entries keeps its current
            ' values.
            resources.ApplyResources(ctl, ctl.Name, culture)
            Dim ctlItem As System.Windows.Forms.Control

            ' Recursion reaches controls nested inside panels and other containers.
            For Each ctlItem In ctl.Controls
                ApplyControlResources(resources, ctlItem, culture)
            Next ctlItem
        End Sub

    End Class
End Namespace
