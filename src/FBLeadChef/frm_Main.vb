Imports System.Web
Imports System.Security.Permissions
Imports System.Net.Mail
Imports Facebook
Imports System
Imports System.Windows.Forms
Imports MetroFramework

Namespace FBLeadChef
Partial Public Class frm_Main
    Inherits MetroFramework.Forms.MetroForm

    Enum SearchType
        Groups = 0
        Events = 1
    End Enum
End Class
End Namespace
