''' <summary>
''' Acts as a choice dialog for a document line: each button stores its own code string ("Del",
''' "no", "EditQty" or "EditNote") in y_n and then closes the form, so y_n holds the selection once
''' the form is gone.
''' </summary>
Public Class FrmDocLine
    Inherits System.Windows.Forms.Form

    Private Sub CmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDel.Click
        y_n = "Del"
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
        On Error Resume Next
        y_n = "no"
        Me.Close()
    End Sub

    Private Sub FrmDocLine_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape reuses the Cancel handler, so it leaves y_n as "no", just as clicking
                ' Cancel does.
                cmdCancel_Click(Me, e)

        End Select

    End Sub
    Private Sub CmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        y_n = "EditQty"
        Me.Close()
    End Sub


    Private Sub cmdNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNotes.Click
        y_n = "EditNote"
        Me.Close()
    End Sub

End Class
