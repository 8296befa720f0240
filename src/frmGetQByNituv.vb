' Lists a routing's open questions of one kind and returns the one picked. The caller sets lblA
' and NituvNum.Text, calls DataBind, then shows the form modally. A double-click or Enter on a row
' puts that row's qNum in getdet(0) and ends with DialogResult.Yes. Cancel or Escape end with No
' and leave getdet(0) untouched.
Imports System.Data.OleDb

Public Class frmGetQByNituv

    ' "QA" or "MRB", set by the caller before DataBind.
    Public lblA As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub frmGetQByNituv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.No
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' NituvNum.Text and lblA must be set before this call. Lists the routing's questions of that
    ''' kind that were asked there (auto=0) and are not yet answered (ans=0).
    ''' </summary>
    Public Sub DataBind()
        Try
            ' OleDb parameters are positional, so they must be added in the order of the question
            ' marks: act, then routing.
            Dim da As New OleDbDataAdapter("select * from YAAF_Q where act=? AND NituvNum=? AND auto=0 AND ans=0 order by ID", cnString)
            da.SelectCommand.Parameters.AddWithValue("@act", lblA)
            da.SelectCommand.Parameters.AddWithValue("@NituvNum", NituvNum.Text)
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim bsData As New BindingSource
            bsData.DataSource = ds.Tables(0)
            ' Only the designer's columns show; PickRow reads the one named qNum.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bsData
            Label3.Text = "בחר שאלת " & lblA
        Catch ex As Exception
            Cursor = Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub PickRow()
        getdet(0) = DataGridView1.CurrentRow.Cells("qNum").Value.ToString
        DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Row -1 is the header, so a double-click on the header picks nothing.
        If e.RowIndex >= 0 Then PickRow()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentRow IsNot Nothing Then
            ' Marks the key handled so the grid does not also act on Enter.
            e.SuppressKeyPress = True
            PickRow()
        End If
    End Sub

End Class
