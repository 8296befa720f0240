''' <summary>
''' Shows the rows of the SeeOrderHNullGetQty query in a grid, as an MDI child of MainForm paired
''' with a tab page on a tab control. Activating the form selects its page and shows the tab
''' control. Closing the form disposes the page, hides the control once it has no pages left, and
''' reselects ParentTabPage. DataBind loads the query into a BindingSource that the navigator and
''' the grid share; the search buttons filter that source, and double-clicking a row opens an edit
''' dialog and then reloads. tabCtrl, tabPag and ParentTabPage must be set before the form activates
''' or closes.
''' </summary>
Friend Class frmSeeHOpenLines
    Inherits System.Windows.Forms.Form
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage

    ''' <summary>
    ''' Runs from FormClosing, so ParentTabPage is what MainForm shows after this form closes.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    ''' <summary>
    ''' Shows the tab control again if tabPagDispose hid it for an earlier form.
    ''' </summary>
    Private Sub frmSeeHOpenLines_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    Private Sub frmSeeHOpenLines_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeHOpenLines_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmSeeHOpenLines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub

    Public Sub DataBind()
        Try
            ' Each call builds a new BindingSource, so reloading after an edit drops any search
            ' filter.
            Dim da As New OleDb.OleDbDataAdapter("select * from SeeOrderHNullGetQty", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            Dim dt As DataTable = ds.Tables(0)
            Dim bs As New BindingSource

            bs.DataSource = dt
            BindingNavigator1.BindingSource = bs
            ' Only the columns already defined on the grid are shown.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bs
        Catch Ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & Ex.Message)
        End Try
    End Sub


    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Try
            ' A non-empty sumQty blocks editing; a DBNull value turns into "" through ToString, so
            ' those rows can be edited.
            If DataGridView1.CurrentRow.Cells("sumQty").Value.ToString <> "" Then CMsgBox("לא ניתן לעדכן" & vbCrLf & "התקבלה כמות חלקית") : Exit Sub
            Dim frm As New frmEditOneOH
            ' The edit form needs OHLineID set before its databind runs.
            frm.OHLineID = DataGridView1.CurrentRow.Cells("OHLineID").Value
            frm.databind()
            frm.ShowDialog()
            DataBind()
        Catch Ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & Ex.Message)
        End Try
    End Sub

    Private Sub cmdXLS_Click(sender As Object, e As EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, False, 0)
    End Sub

    Private Sub CmdByOrderNum_Click(sender As Object, e As EventArgs) Handles CmdByOrderNum.Click
        Try
            ' y_n and getdet(0) are read after frmInputBox closes, and only getdet(0) equal to
            ' "yes" applies the search text in y_n. Clearing both first keeps values from an
            ' earlier search from being reused.
            y_n = ""
            getdet(0) = ""
            Dim frm As New frmInputBox
            frm.Label1.Text = vbCrLf & "חיפוש לפי מספר הזמנה"
            frm.ShowDialog()
            If getdet(0) <> "yes" Then Exit Sub
            ' Single quotes are doubled to stay inside the filter's string literal, so O'Brien
            ' becomes O''Brien. The % on both sides matches any order number that contains the
            ' text.
            BindingNavigator1.BindingSource.Filter = "orderNum like '%" & y_n.Replace("'", "''") & "%'"
            Label1.Text = Me.Text & " לפי הזמנה " & y_n
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")
        End Try
    End Sub

    Private Sub cmdByCust_Click(sender As Object, e As EventArgs) Handles cmdByCust.Click
        Try
            y_n = ""
            getdet(0) = ""
            Dim frm As New frmInputBox
            frm.Label1.Text = vbCrLf & "חיפוש לפי לקוח מכיל"
            frm.ShowDialog()
            If getdet(0) <> "yes" Then Exit Sub
            ' Assigning Filter replaces the order-number filter instead of adding to it.
            BindingNavigator1.BindingSource.Filter = "cust like '%" & y_n.Replace("'", "''") & "%'"
            Label1.Text = Me.Text & " לפי לקוח " & y_n
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")
        End Try
    End Sub

End Class
