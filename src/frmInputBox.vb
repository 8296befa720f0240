''' <summary>
''' Asks for one line of text. OK sets getdet(0) to "yes" and puts the text in y_n; cancel leaves
''' both as the caller set them.
''' </summary>
Public Class frmInputBox
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        getdet(0) = "yes"
        y_n = TextBox1.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
