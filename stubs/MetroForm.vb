' Stand-in for the MetroFramework library's MetroForm, which no package source here serves:
' a plain Form in the same namespace, so that frm_Main builds and runs. It adds nothing of its own.
Namespace MetroFramework.Forms
    Public Class MetroForm
        Inherits Form
    End Class
End Namespace
