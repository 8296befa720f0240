''' <summary>
''' An MDI child form that lists query rows in a grid with a navigator and is paired with a tab
''' page. Activating the form selects that page, and closing it disposes the page. DataBind runs a
''' SQL string over OleDb and binds the first result table through one BindingSource that the
''' navigator and the grid share. Double-clicking a row opens frmOrderSeeQ with that row's numbers.
''' Afterwards the shared y_n value picks a related query to open in a new form, and this form
''' closes. tabCtrl and tabPag are read on activation and close, so they must be set before the form
''' is shown.
''' </summary>
Friend Class FrmSeeGetMDet
    Inherits System.Windows.Forms.Form
    Public tabCtrl As TabControl
    Public tabPag, ParentTabPage As TabPage
    ''' <summary>
    ''' Disposing the page takes it out of tabCtrl. Once no pages remain, the control is hidden, and
    ''' the main form's tab selection returns to ParentTabPage.
    ''' </summary>
    Public Sub tabPagDispose()
        Me.tabPag.Dispose()
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = Me.ParentTabPage
    End Sub

    Private Sub FrmSeeGetMDet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub
    Private Sub FrmSeeGetMDet_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Escape, cmdClose and the navigation cases all close the form, so each of them goes
        ' through this cleanup.
        Me.tabPagDispose()
    End Sub


    Private Sub FrmSeeGetMDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub FrmSeeGetMDet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    ''' <summary>
    ''' With AutoGenerateColumns off, the grid shows only its predefined columns whose data property
    ''' matches a result column. On error, the earlier binding is left in place.
    ''' </summary>
    Public Sub DataBind(ByVal str As String)
        Try
            Dim da As New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            Dim table As DataTable = ds.Tables(0)
            Dim source As New BindingSource
            source.DataSource = table
            Me.BindingNavigator1.BindingSource = source
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = source
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        ' Clearing y_n means closing the dialog without a choice leaves this form as it is.
        y_n = ""
        Dim frm As New frmOrderSeeQ()
        ' Appending "" turns a DBNull cell into an empty string.
        frm.nituvnum.Text = DataGridView1.CurrentRow.Cells.Item("NituvNum").Value & ""
        frm.worknum.Text = DataGridView1.CurrentRow.Cells.Item("workNum").Value & ""
        frm.ordernum.Text = DataGridView1.CurrentRow.Cells.Item("orderNum").Value & ""
        frm.ShowDialog()
        Dim tb As TabPage
        If y_n = "" Then Exit Sub
        Select Case y_n
            Case "GetNituv"
                ' Quotes are doubled so the value stays inside the SQL literal. Closing first
                ' re-selects ParentTabPage, so the new tab is selected afterwards to bring it to
                ' the front.
                tb = seeFrmSeeGetMDet("select * from seeGetMDet where NituvNum='" & Replace(DataGridView1.CurrentRow.Cells.Item("nituvnum").Value & "", "'", "''") & "'", "קבלת חומר לניתוב " & DataGridView1.CurrentRow.Cells.Item("nituvnum").Value, Me.ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "GetWork"
                tb = seeFrmSeeGetMDet("select * from seeGetMDet where workNum='" & Replace(DataGridView1.CurrentRow.Cells.Item("workNum").Value & "", "'", "''") & "'", "קבלת חומר למספר עבודה " & DataGridView1.CurrentRow.Cells.Item("workNum").Value, Me.ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "SeeOrder"
                tb = seeFrmOrderMDet("select * from seeOrderM where orderNum='" & Replace(DataGridView1.CurrentRow.Cells.Item("orderNum").Value & "", "'", "''") & "'", "שורות להזמנה " & DataGridView1.CurrentRow.Cells.Item("orderNum").Value, Me.ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "SeeOrdersWork"
                tb = seeFrmOrderMDet("select * from seeOrderM where workNum='" & Replace(DataGridView1.CurrentRow.Cells.Item("workNum").Value & "", "'", "''") & "'", "שורות בהזמנות לפי מספר עבודה " & DataGridView1.CurrentRow.Cells.Item("workNum").Value, Me.ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
        End Select
    End Sub

    Private Sub cmdXLS_Click(sender As System.Object, e As System.EventArgs) Handles cmdXLS.Click
        Call writexls(Me.DataGridView1, Me, True, 0)
    End Sub
End Class
