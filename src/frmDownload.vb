''' <summary>
''' Form whose Load handler is empty and which holds no other code.
''' </summary>
Public Class frmDownload

    Private Sub frmDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
