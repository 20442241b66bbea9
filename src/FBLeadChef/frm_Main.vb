Imports System.Web
Imports System.Security.Permissions
Imports System.Net.Mail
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

    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RuntimeLocalizer.ChangeCulture(Me, My.Settings.CultureCode)
    End Sub

    Private Sub btnGrabMembers_Click(sender As Object, e As EventArgs) Handles btnGrabMembers.Click
        lstMembers.Items.Clear()
        Using frm As New frmGraphGroupMemberSearch(txtGroupId.Text, CInt(nudMemberCount.Value))
            frm.ShowDialog(Me)
            If frm.List_ofConvertedUIDs IsNot Nothing Then
                For Each uid As KeyValuePair(Of String, String) In frm.List_ofConvertedUIDs
                    lstMembers.Items.Add(uid.Key & " - " & uid.Value)
                Next
            End If
        End Using
    End Sub
End Class
End Namespace
