Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace FBLeadChef
Public Class frmGraphGroupMemberSearch


    Public List_ofConvertedUIDs As New Dictionary(Of String, String)

    Dim member_count As Integer
    Dim cancel_operation As Boolean = False
    Public x_list_of_ids As List(Of String)

    Public Sub New(ByVal x_group_id As String, member_count As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        Dim url As String = "https://m.facebook.com/" & x_group_id & "/members"
        Me.member_count = member_count
        

        webBrowser.Navigate(url)
        SetBrowserMode(11001)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Records the embedded browser's emulation mode for this program's executable name.
    Private Sub SetBrowserMode(ByVal mode As Integer)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION")
            key.SetValue(IO.Path.GetFileName(Application.ExecutablePath), mode, Microsoft.Win32.RegistryValueKind.DWord)
        End Using
    End Sub

    ' Activates this program's open form whose title is the given text, if there is one.
    Private Sub FocusOnWindow(ByVal title As String)
        For Each frm As Form In Application.OpenForms
            If frm.Text = title Then
                frm.Activate()
                Exit For
            End If
        Next
    End Sub

    Function Notifications_Progress(ByVal task_type As String, ByVal task_description As String) As Object
        If task_type = "m7ykw" Then 'Complete Progress line

        Else    'In-Progress Progress line

        End If
    End Function

    Private Sub frmGraphGroupMemberSearch_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        LoadAllPages(webBrowser)
        List_ofConvertedUIDs = GetAllMembers(webBrowser)
        Me.Close()
    End Sub

    Private Sub frmGraphGroupMemberSearch_FormClosing(sender As Object, e As System.EventArgs) Handles Me.FormClosing
        cancel_operation = True
    End Sub

    Public Sub WaitForBrowserToComplete(ByRef browser As WebBrowser)

        Do While Not browser.ReadyState = WebBrowserReadyState.Uninitialized AndAlso Not browser.ReadyState = WebBrowserReadyState.Complete
            System.Threading.Thread.Sleep(100)
            Application.DoEvents()
            Me.WaitSeconds(1)
        Loop
        WaitSeconds(1)

    End Sub

    Public Sub WaitSeconds(ByVal intSeconds As Double)

        Dim startTime As Date = DateTime.Now
        Dim span As New TimeSpan
        Do
            'check span to see if time has elapsed
            span = DateTime.Now.Subtract(startTime)
            'if the time has not elapsed continue processing other calls
            Application.DoEvents()
            'exit when the time span has reached the parameter time
        Loop Until span.TotalSeconds >= intSeconds

    End Sub

    Public Sub LoadAllPages(ByRef browser As WebBrowser)
        browser.Focus()
        WaitForBrowserToComplete(browser)
        WaitSeconds(1)
        Dim iterator_count As Integer = 0
        While Not iterator_count = Math.Ceiling(member_count / 30) AndAlso Not cancel_operation


                browser.Document.Body.Focus()
                browser.Document.Body.ScrollTop = browser.Document.Body.ScrollTop + 2800
                WaitForBrowserToComplete(browser)
                FocusOnWindow("See More Results")


            Dim seeMore As HtmlElement = Me.GetSeeMoreElement(browser)

            If seeMore IsNot Nothing Then
                seeMore.InvokeMember("click")
                WaitForBrowserToComplete(browser)
                WaitSeconds(2)
                iterator_count = iterator_count + 1

            Else
                Exit While
            End If


        End While

    End Sub

    Public Function GetAllMembers(ByRef browser As WebBrowser) As Dictionary(Of String, String)

        GetAllMembers = New Dictionary(Of String, String)

        WaitSeconds(0.5)
        WaitForBrowserToComplete(browser)
        WaitSeconds(1)

        Dim RegexObj As New Regex("template elem_id_[\d\D]+?</table>")
        Dim RegexObj2 As Regex

        Try
            Dim doc As HtmlDocument = browser.Document
            Dim matchResults As MatchCollection = RegexObj.Matches(doc.Body.InnerHtml())

            For r = 0 To matchResults.Count - 1
                RegexObj2 = New Regex(">([\d\D]+?)</a>")
                Dim matchResults2 As MatchCollection = RegexObj2.Matches(matchResults.Item(r).ToString)
                If matchResults2.Count > 2 Then
                    GetAllMembers.Item(matchResults2.Item(1).Groups(1).ToString) = matchResults2.Item(2).Groups(1).ToString
                End If
            Next
        Catch ex As Exception
            GetAllMembers = Nothing
            Return GetAllMembers
        End Try

    End Function


    Public Function GetSeeMoreElement(ByRef browser As WebBrowser) As HtmlElement

        Dim doc As HtmlDocument = browser.Document
        Dim i_outer As HtmlElement = Nothing
        Dim div_outer As HtmlElement = Nothing
        Dim i_inner As HtmlElement = Nothing
        Dim div_inner As HtmlElement = Nothing
        Dim x_string As String

        If doc IsNot Nothing Then
            WaitForBrowserToComplete(browser)
            For Each i_outer In doc.All
                x_string = i_outer.GetAttribute("className")
                If x_string.Contains("acw") Then

                    For Each div_outer In i_outer.All
                        x_string = div_outer.GetAttribute("className")
                        If x_string.Contains("aclb") Then

                            For Each i_inner In div_outer.All
                                x_string = i_inner.GetAttribute("className")

                                If x_string.Contains("acw") Then
                                    For Each div_inner In i_inner.All
                                        x_string = div_inner.GetAttribute("id")
                                        If x_string.Contains("m_more_friends") Then
                                            Return div_inner
                                        End If

                                    Next
                                End If
                            Next

                        End If
                    Next
                End If
            Next

        End If
        Return Nothing
    End Function



End Class
End Namespace
