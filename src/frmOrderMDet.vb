' Shows the rows of an SQL query in a grid with a navigator, as an MDI child of MainForm tied to a
' tab page. tabCtrl, tabPag and ParentTabPage must be set before the form is activated or closed,
' because both handlers use them. Activating the form selects its tab, and closing it disposes
' that tab and returns to ParentTabPage. Double-clicking a row opens a choice dialog, and the
' choice left in y_n picks a follow-up query that opens in a new tab.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports IxraTor.Share_Module

Class FrmOrderMDet
    Public tabCtrl As TabControl, tabPag, ParentTabPage As TabPage
    ''' <summary>
    ''' Disposing the page takes it off tabCtrl; the strip is hidden once no pages remain, and
    ''' MainForm goes back to the parent tab.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub FrmOrderMDet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Keeps the selected tab in step with the focused form, and shows the strip again if an
        ' earlier close hid it.
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    Private Sub FrmOrderMDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmOrderMDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub FrmOrderMDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Public Sub DataBind(ByVal str As String)
        Try
            Dim dad1 As New OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet
            dad1.Fill(ds)
            Dim tb As DataTable
            tb = ds.Tables(0)

            ' Set up the Binding Source
            Dim bs As New BindingSource()
            bs.DataSource = tb
            ' Bind the Binding Source object to the Navigator.
            BindingNavigator1.BindingSource = bs

            DataGridView1.AutoGenerateColumns = False
            ' Bind the Binding Source object to your DataGrid.
            DataGridView1.DataSource = bs
        Catch ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Function SqlQuote(ByVal value As Object) As String
        ' Doubles each single quote so a cell value can sit inside a quoted SQL literal.
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        ' y_n is cleared first, so if it is still empty after the dialog closes, nothing was
        ' chosen.
        y_n = ""
        Dim frm As New frmOrderSeeQ
        frm.nituvnum.Text = DataGridView1.CurrentRow.Cells("nituvnum").Value
        frm.worknum.Text = DataGridView1.CurrentRow.Cells("worknum").Value
        frm.ordernum.Text = DataGridView1.CurrentRow.Cells("ordernum").Value
        frm.ShowDialog()
        If y_n = "" Then Exit Sub
        Dim tb As TabPage
        Select Case y_n
            Case "GetNituv"
                ' The new tab opens before this form closes. The close handler selects
                ' ParentTabPage, and selecting tb afterwards makes sure the new tab is the one
                ' shown.
                tb = seeFrmSeeGetMDet("select * from seeGetMDet where NituvNum='" & SqlQuote(DataGridView1.CurrentRow.Cells("NituvNum").Value) & "'", "קבלת חומר לניתוב " & DataGridView1.CurrentRow.Cells("NituvNum").Value, ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "GetWork"
                tb = seeFrmSeeGetMDet("select * from seeGetMDet where workNum='" & SqlQuote(DataGridView1.CurrentRow.Cells("workNum").Value) & "'", "קבלת חומר למספר עבודה " & DataGridView1.CurrentRow.Cells("workNum").Value, ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "SeeOrder"
                tb = seeFrmOrderMDet("select * from seeOrderM where orderNum='" & SqlQuote(DataGridView1.CurrentRow.Cells("orderNum").Value) & "'", "שורות להזמנה " & DataGridView1.CurrentRow.Cells("orderNum").Value, ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
            Case "SeeOrdersWork"
                tb = seeFrmOrderMDet("select * from seeOrderM where workNum='" & SqlQuote(DataGridView1.CurrentRow.Cells("workNum").Value) & "'", "שורות בהזמנות לפי מספר עבודה " & DataGridView1.CurrentRow.Cells("workNum").Value, ParentTabPage)
                Me.Close()
                MainForm.TabControl1.SelectedTab = tb
        End Select

    End Sub

    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, True, 0)
    End Sub
End Class
