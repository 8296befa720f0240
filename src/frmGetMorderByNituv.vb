' Lets the user pick one open order line (not closed, quantity above zero) from the SeeOrderM
' view, optionally limited to the NituvNum typed into the form. DataBind loads the rows into a
' BindingSource that the grid and the navigator share, and the two search buttons narrow that same
' source with a filter. A double-click passes the chosen row back through the shared y_n and
' getdet globals and closes with Yes. Cancel or Escape closes with No. DataBind must run before a
' search, because the filters go through the navigator's BindingSource.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Friend Class frmGetMorderByNituv
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()

    End Sub

    Private Sub frmGetMorderByNituv_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.Escape 'כשלוחצים על אסקייפ
                Me.DialogResult = System.Windows.Forms.DialogResult.No
                Me.Close()

        End Select
    End Sub
    ''' <summary>
    ''' When a NituvNum is given, every row has that value, so its column and the search buttons are
    ''' hidden. The value is passed as the positional ? parameter instead of being placed in the SQL
    ''' text.
    ''' </summary>
    Sub DataBind()
        Try
            Dim selLine As String
            Dim bdo As New System.Windows.Forms.BindingSource()
            Dim myTable As DataTable
            If NituvNum.Text = "" Then
                selLine = "select * from SeeOrderM where CloseRec=0 And qty>0"
                Label2.Visible = False
            Else
                selLine = "select * from SeeOrderM where CloseRec=0 And qty>0 AND NituvNum=?"
                Me.DataGridView1.Columns.Item("nituvNumCol").Visible = False
                cmdByCust.Visible = False
                CmdByOrderNum.Visible = False
            End If
            Dim da As New OleDbDataAdapter(selLine, cnString)
            If NituvNum.Text <> "" Then
                da.SelectCommand.Parameters.AddWithValue("NituvNum", NituvNum.Text)
            End If
            Dim ds As New DataSet
            da.Fill(ds)
            myTable = ds.Tables(0)

            bdo.DataSource = myTable
            BindingNavigator1.BindingSource = bdo
            ' Only the grid's designed columns are shown, so columns named nituvNumCol and RECID
            ' must exist there for the double-click to read them.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bdo

        Catch ex As Exception
            Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Try
            ' Callers treat y_n = "yes" as a made choice. getdet(0) gets the NituvNum and
            ' getdet(1) gets the record id.
            y_n = "yes"
            getdet(0) = CStr(DataGridView1.CurrentRow.Cells("nituvNumCol").Value)
            getdet(1) = CStr(DataGridView1.CurrentRow.Cells("RECID").Value)
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            Me.Close()

        Catch ex As Exception
            Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmdByCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdByCust.Click
        Try

            ' The input dialog's answer is read back through shared state: getdet(0) must come
            ' back as "yes" to confirm, and y_n holds the typed text, so both are cleared first.
            y_n = ""
            getdet(0) = ""

            Dim frmGetInputBox As New frmInputBox()
            frmGetInputBox.Label1.Text = vbCrLf & "חיפוש לפי לקוח מכיל"
            frmGetInputBox.ShowDialog()

            If getdet(0) <> "yes" Then
                Exit Sub
            End If

            ' Quotes are doubled for the filter syntax, so ab'c becomes ab''c. Like with % on both
            ' sides matches the text anywhere in the customer name.
            BindingNavigator1.BindingSource.Filter = "cust like '%" & Replace(y_n, "'", "''") & "%'"

        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + vbMsgBoxRight + vbMsgBoxRtlReading, "שים לב")
        End Try
    End Sub

    Private Sub CmdByOrderNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdByOrderNum.Click
        Try

            y_n = ""
            getdet(0) = ""

            Dim frmGetInputBox As New frmInputBox()
            frmGetInputBox.Label1.Text = vbCrLf & "חיפוש לפי מספר הזמנה"
            frmGetInputBox.ShowDialog()

            If getdet(0) <> "yes" Then
                Exit Sub
            End If

            ' Unlike the customer search, this is an exact match on the order number.
            BindingNavigator1.BindingSource.Filter = "orderNum='" & Replace(y_n, "'", "''") & "'"
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + vbMsgBoxRight + vbMsgBoxRtlReading, "שים לב")
        End Try
    End Sub
End Class
