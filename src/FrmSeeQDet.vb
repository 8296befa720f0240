' Shows the result of an SQL query in a grid inside an MDI child window that is paired with a tab
' page on the main form's tab control. The caller sets tabCtrl, tabPag and ParentTabPage before
' the window is activated, then calls DataBind. Closing the window disposes its tab and returns to
' the parent tab. Double-clicking a row opens a frmSeeOneQ window for that row, with its own new
' tab linked back to this one. Rows whose ans is not 1 are painted pink when the open-questions
' filter is applied and after each sort.
Imports System.Data.OleDb

Friend Class FrmSeeQDet
    Public filertHead As String
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage
    ''' <summary>
    ''' Disposing the page removes it from the tab control. The control is hidden once it has no
    ''' pages left, and the main tab control goes back to the page of the screen that opened this
    ''' one.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub
    ''' <summary>
    ''' Activating this window brings its own tab to the front and shows the tab control again if
    ''' closing the last tab had hidden it.
    ''' </summary>
    Private Sub FrmSeeQDet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub
    Private Sub FrmSeeQDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmSeeQDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub FrmSeeQDet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    ''' <summary>
    ''' str is an SQL query run on cnString, and only its first result table is shown. The
    ''' BindingSource is shared by the navigator and the grid, so a filter set through the navigator
    ''' also filters the grid. With AutoGenerateColumns off, the grid shows only the columns it
    ''' already has. On failure the cursor is reset, the message is shown, and the grid keeps its
    ''' earlier data.
    ''' </summary>
    Public Sub DataBind(ByVal str As String)
        Try
            Dim da As New OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim dt As DataTable = ds.Tables(0)
            Dim bs As New System.Windows.Forms.BindingSource()
            bs.DataSource = dt
            Me.BindingNavigator1.BindingSource = bs
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = bs
        Catch ex As Exception
            Cursor = Cursors.Default
            Call CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Dim q As New frmSeeOneQ
        ' The row must have ID, act and qNum cells. The new window's ParentTabPage is this
        ' window's tab, so closing it brings the user back here.
        q.databind(CLng(DataGridView1.CurrentRow.Cells("ID").Value))
        q.Text = DataGridView1.CurrentRow.Cells("act").Value & " " & DataGridView1.CurrentRow.Cells("qNum").Value
        q.lblHead.Text = q.Text
        q.tabCtrl = MainForm.TabControl1
        Dim newPag As New TabPage
        newPag.Parent = MainForm.TabControl1
        newPag.Text = q.Text
        newPag.Show()
        q.tabPag = newPag
        q.ParentTabPage = tabPag
        ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
        ' behind, when an MDI child gets its parent only after its window is made.
        q.MdiParent = MainForm
        q.Show()
        q.cmdClose.Focus()
        MainForm.TabControl1.SelectedTab = newPag
    End Sub

    ''' <summary>
    ''' Colors cells 1 to 10 of each row whose ans is not 1, so cell 0 is left as is and the grid
    ''' needs at least 11 columns.
    ''' </summary>
    Public Sub paintCells()
        For i As Long = 0 To Me.DataGridView1.RowCount - 1
            If Me.DataGridView1.Rows(i).Cells("ans").Value <> 1 Then
                For j As Int16 = 1 To 10
                    Me.DataGridView1.Rows(i).Cells(j).Style.BackColor = System.Drawing.Color.Pink
                Next
            End If
        Next
    End Sub
    Private Sub cmdNoAns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNoAns.Click
        Try
            ' The filter uses DataView row-filter syntax, so only rows with ans equal to 0 stay.
            ' filertHead is appended to the label text.
            Me.BindingNavigator1.BindingSource.Filter = "ans=0"
            Me.Label1.Text = "שאלות פתוחות" & filertHead

            paintCells()

        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שים לב")
        End Try
    End Sub
    Private Sub DataGridView1_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        ' Sorting reorders the rows, so the pink marks are applied again to match them.
        Call paintCells()
    End Sub
    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, False, 0)
    End Sub
End Class
