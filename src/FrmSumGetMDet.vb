' Shows query results in a grid on an MDI child form that is paired with a tab page. The caller
' must set tabCtrl, tabPag and ParentTabPage first, because activating the form selects its tab
' and closing it disposes that tab. A double-click on a row opens a detail view filtered by that
' row's nituvNum and closes this form.
Imports System.Windows.Forms
Imports System.Data.OleDb


Partial Friend Class FrmSumGetMDet
    Inherits System.Windows.Forms.Form

    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage
    Public Sub tabPagDispose()
        tabPag.Dispose()
        ' Hides the tab control once its last page is gone, so an empty strip does not stay on
        ' screen.
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub FrmSumGetMDet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    Private Sub FrmSumGetMDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmSumGetMDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub FrmSumGetMDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Public Sub DataBind(ByVal str As String)
        Try
            ' str is run as a complete query, and only the first table it returns is bound.
            Dim da As New OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            Dim dt As DataTable = ds.Tables(0)
            Dim bind_s As New BindingSource
            bind_s.DataSource = dt
            BindingNavigator1.BindingSource = bind_s
            ' Auto-generation is off, so results show only in grid columns already defined on the
            ' form.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bind_s
        Catch ex As Exception
            ' On failure the cursor is reset and the grid keeps whatever it was bound to before.
            Me.Cursor = Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Dim tp As TabPage
        ' Quotes in the key are doubled so the value stays inside the SQL literal.
        tp = seeFrmSeeGetMDet("select * from seeGetMDet where nituvNum='" & Convert.ToString(DataGridView1.CurrentRow.Cells.Item("nituvNum").Value).Replace("'", "''") & "'", _
                         "פירוט שורות - קבלת חומר לניתוב " & DataGridView1.CurrentRow.Cells.Item("nituvNum").Value, Me.ParentTabPage)
        ' Closing runs tabPagDispose, which selects ParentTabPage, so the next line must reselect
        ' the new tab afterwards.
        Me.Close()
        MainForm.TabControl1.SelectedTab = tp
    End Sub

    Sub paintCells()
        Dim i As Long
        For i = 0 To DataGridView1.RowCount - 1
            ' Needs a column named sumqty and bound rows, so call it after DataBind.
            DataGridView1.Rows(i).Cells("sumqty").Style.BackColor = Color.Pink
        Next
    End Sub

    Private Sub cmdXLS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, True, 0)
    End Sub
End Class
