' Checks that RuntimeLocalizer.ChangeCulture puts a form's resource texts back on the form and its
' child controls. It also checks that an unknown culture code throws and leaves the form's text as
' it was.
Imports System.Globalization
Imports FBLeadChef

Public Class RuntimeLocalizerTests

    <Fact>
    Public Sub ChangeCulture_PutsBackTheTextsOfTheFormsResources()
        Using form As New frm_Main()
            ' Passing True makes Find search nested containers too; the test takes the first
            ' match.
            Dim button As Control = form.Controls.Find("btnGrabMembers", True)(0)
            Dim title As String = form.Text
            Dim caption As String = button.Text
            form.Text = "changed"
            button.Text = "changed"

            RuntimeLocalizer.ChangeCulture(form, "en")

            ' Ties the captured caption to the English resource text, so the restore is checked
            ' against a known value.
            Assert.Equal("Grab Group Members", caption)
            Assert.Equal(title, form.Text)
            Assert.Equal(caption, button.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeCulture_WithAnUnknownCode_ThrowsAndChangesNothing()
        Using form As New frm_Main()
            form.Text = "changed"

            Assert.Throws(Of CultureNotFoundException)(Sub() RuntimeLocalizer.ChangeCulture(form, "xx-no-such-culture"))

            Assert.Equal("changed", form.Text)
        End Using
    End Sub

End Class
