''' <summary>
''' Edits a note. OK sets y_n to "yes" and getdet(1) to the text; cancel leaves both as the caller
''' set them.
''' </summary>
Public Class frmAddNote
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        y_n = "yes"
        getdet(1) = TextBox1.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
