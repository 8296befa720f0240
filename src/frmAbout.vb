''' <summary>
''' The program's name and version.
''' </summary>
Public Class frmAbout
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        msg.Text = My.Application.Info.ProductName & vbCrLf & "גרסה " & My.Application.Info.Version.ToString
    End Sub
End Class
