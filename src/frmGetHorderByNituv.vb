' A selection dialog that loads rows from SeeOrderHNullGetQty into a grid and lets the user pick
' one. The caller sets NituvNum.Text, then calls DataBind. An empty value lists every row;
' otherwise only rows with that NituvNum are listed. The customer and order-number buttons narrow
' the list through the shared BindingSource filter. Picking a row with a double-click or Enter
' writes its orderNum, hardNum and NituvNumCol into getdet slots 0 to 2, sets y_n to "yes" and
' closes with Yes. Cancel or Escape closes with No.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Friend Class frmGetHorderByNituv
	Inherits System.Windows.Forms.Form
    ' 02/10/08
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' No lets the caller tell a cancel apart from a pick, which returns Yes.
        DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
    '------------21/10/09
    Private Sub frmGetHorderByNituv_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.Escape
                DialogResult = Windows.Forms.DialogResult.No
                Me.Close()
        End Select
    End Sub
    Public Sub DataBind()
        Try
            Dim s As String
            If NituvNum.Text = "" Then
                s = "select * from SeeOrderHNullGetQty order by hardNum"
                Label2.Visible = False
            Else
                ' When a NituvNum is given, every row has the same value, so its column and both
                ' search buttons are hidden.
                s = "select * from SeeOrderHNullGetQty where NituvNum=? order by hardNum"
                DataGridView1.Columns("NituvNumCol").Visible = False
                cmdByCust.Visible = False
                CmdByOrderNum.Visible = False
            End If

            Dim da As New OleDbDataAdapter(s, cnString)
            If NituvNum.Text <> "" Then
                ' OleDb binds ? placeholders by position, so the name given here is only a label.
                da.SelectCommand.Parameters.AddWithValue("@NituvNum", NituvNum.Text)
            End If
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim tb As DataTable = ds.Tables(0)
            Dim bsData As New BindingSource
            bsData.DataSource = tb
            ' The navigator and the grid share one BindingSource, so a filter set through
            ' BindingNavigator1.BindingSource in the search handlers also narrows the grid.
            BindingNavigator1.BindingSource = bsData
            ' With AutoGenerateColumns off, only the designer's columns appear, each filled by its
            ' DataPropertyName.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bsData
        Catch ex As Exception
            Cursor = Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Try
            y_n = "yes"
            ' Callers read getdet(0) to getdet(2) after a Yes result; the cell names must match
            ' the grid's column names, or Value access throws.
            getdet(0) = DataGridView1.CurrentRow.Cells("orderNum").Value
            getdet(1) = DataGridView1.CurrentRow.Cells("hardNum").Value
            getdet(2) = DataGridView1.CurrentRow.Cells("NituvNumCol").Value
            DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
        Catch ex As Exception
            Cursor = Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdByCust_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdByCust.Click
        Try
            y_n = ""
            getdet(0) = ""
            Dim f As New frmInputBox
            f.Label1.Text = vbCrLf & "חיפוש לפי לקוח מכיל"
            f.ShowDialog()
            ' The code takes getdet(0) = "yes" as the input box's confirm flag and y_n as the
            ' typed text, which is why both are cleared first.
            If getdet(0) = "yes" Then
                getdet(3) = y_n
                getdet(4) = ""
                ' Doubling quotes keeps the typed text inside the filter literal, so O'Neil
                ' becomes 'O''Neil'. A new filter replaces the order-number filter rather than
                ' adding to it.
                BindingNavigator1.BindingSource.Filter = "cust like '%" & Replace(getdet(3), "'", "''") & "%'"
            End If
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")
        End Try
    End Sub

    Private Sub CmdByOrderNum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdByOrderNum.Click
        Try
            y_n = ""
            getdet(0) = ""
            Dim f As New frmInputBox
            f.Label1.Text = vbCrLf & "חיפוש לפי מספר הזמנה"
            f.ShowDialog()
            If getdet(0) = "yes" Then
                getdet(4) = y_n
                getdet(3) = ""
                ' This filter replaces any customer filter; getdet(3) is cleared to match.
                BindingNavigator1.BindingSource.Filter = "orderNum like'%" & Replace(getdet(4), "'", "''") & "%'"
            End If
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")
        End Try
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' The CurrentRow check skips the pick when the grid has no rows.
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentRow IsNot Nothing Then
            y_n = "yes"
            getdet(0) = DataGridView1.CurrentRow.Cells("orderNum").Value
            getdet(1) = DataGridView1.CurrentRow.Cells("hardNum").Value
            getdet(2) = DataGridView1.CurrentRow.Cells("NituvNumCol").Value
            DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
