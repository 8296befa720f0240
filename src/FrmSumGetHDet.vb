''' <summary>
''' A child form that sits in a tab of the main form lists the rows of an SQL query in a bound grid
''' with a navigator. Double-clicking a row opens a detail tab for that row's nituvNum. The caller
''' must set tabCtrl, tabPag and ParentTabPage before the form is activated or closed. Activated
''' selects tabPag, and closing disposes it and returns the main form to ParentTabPage.
''' </summary>
Friend Class FrmSumGetHDet
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage

    Public Sub tabPagDispose()
        tabPag.Dispose()
        ' Once the last page is disposed, the empty tab strip is hidden; Activated shows it again.
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub
    Private Sub FrmSumGetHDet_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
    End Sub
    Private Sub FrmSumGetHDet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tabPagDispose()
    End Sub
    Private Sub FrmSumGetHDet_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub FrmSumGetHDet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Public Sub DataBind(ByVal str As String)
        Try
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds As DataSet = New DataSet
            da.Fill(ds)
            Dim dt As DataTable = ds.Tables(0)
            Dim bs As BindingSource = New BindingSource
            bs.DataSource = dt
            Me.BindingNavigator1.BindingSource = bs
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = bs
        Catch ex As Exception
            ' Restores the default cursor on failure, in case the caller set a wait cursor.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Dim tp As TabPage
        ' Apostrophes in the value are doubled, so 12'3 becomes 12''3 in the SQL. The caption uses
        ' the raw value.
        tp = seeFrmSeeGetHDet("select * from seeGetHDet where nituvNum='" & Replace(Convert.ToString(Me.DataGridView1.CurrentRow.Cells("nituvNum").Value), "'", "''") & "'", _
        "פירוט שורות - קבלת קשיחים לניתוב " & Me.DataGridView1.CurrentRow.Cells("NituvNum").Value, Me.ParentTabPage)
        ' Closing disposes this tab before the new detail tab is selected.
        Me.Close()
        MainForm.TabControl1.SelectedTab = tp
    End Sub
    Public Sub paintCells()
        Dim ind As Long
        ' Colours the sumqty column pink. Run this after DataBind, since before binding the grid
        ' has no rows.
        For ind = 0 To Me.DataGridView1.RowCount - 1
            Me.DataGridView1.Rows(ind).Cells("sumqty").Style.BackColor = Color.Pink
        Next
    End Sub
    Private Sub cmdXLS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdXLS.Click
        writexls(Me.DataGridView1, Me, True, 0)
    End Sub
End Class
