''' <summary>
''' The program's message: set msg.Text, then ShowDialog.
''' </summary>
Public Class frmMsgbox
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
