' Shows query results in a grid inside a tab page of MainForm's TabControl and opens detail views
' from double-clicked rows. DataBind and GetDataBind fill the grid from an OLE DB query and keep
' that SQL in lblPrevSql so Refresh can run it again. The caller must set tabCtrl, tabPag and
' ParentTabPage before the form is activated or closed. Every close, whether by button, Escape or
' double-click, goes through FormClosing, which disposes the tab page and returns MainForm to
' ParentTabPage.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Friend Class FrmOrderHead
    ''' <summary>
    ''' When set to "seeOrderh", row details open through seeFrmOrderHDet; any other value uses
    ''' seeFrmOrderMDet.
    ''' </summary>
    Public tblSeeOrder As String
    Public lblheadStr As String
    ''' <summary>
    ''' When set to "seeGetMDet", row details open through seeFrmSeeGetMDet; any other value uses
    ''' seeFrmSeeGetHDet.
    ''' </summary>
    Public tblSeeGetDet As String
    Public lblPrevSql As String
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage

    ''' <summary>
    ''' When no pages remain, the TabControl is hidden; the Activated handler shows it again.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub FrmOrderHead_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Brings this form's tab forward and shows the TabControl again if tabPagDispose hid it.
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then
            tabCtrl.Visible = True
        End If
    End Sub

    Private Sub FrmOrderHead_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmOrderHead_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub FrmOrderHead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen

        Dim str As String
        Dim tabpage1 As TabPage

        ' GetDataBind binds column 1 to "ID", so grids filled that way open details by ID; other
        ' grids use orderNum.
        str = DataGridView1.Columns(1).DataPropertyName
        Select Case str
            Case "ID"
                If tblSeeGetDet = "seeGetMDet" Then
                    ' Me.Close runs tabPagDispose, which selects ParentTabPage, so tabpage1 must
                    ' be selected after the close to stay in front.
                    tabpage1 = seeFrmSeeGetMDet("select * from " & tblSeeGetDet & " where ID=" & DataGridView1.CurrentRow.Cells("ID").Value, "קבלת " & lblheadStr, ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tabpage1
                Else
                    tabpage1 = seeFrmSeeGetHDet("select * from " & tblSeeGetDet & " where ID=" & DataGridView1.CurrentRow.Cells("ID").Value, "קבלת " & lblheadStr, ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tabpage1
                End If

            Case Else

                If tblSeeOrder = "seeOrderh" Then
                    ' Single quotes are doubled, so orderNum A'1 becomes 'A''1'. Passing tabPag as
                    ' the parent returns the detail view here, and this form stays open.
                    seeFrmOrderHDet("select * from " & tblSeeOrder & " where orderNum='" & Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("orderNum").Value), "'", "''") & "'", "שורות להזמנה " & DataGridView1.CurrentRow.Cells("orderNum").Value, tabPag)

                Else
                    seeFrmOrderMDet("select * from " & tblSeeOrder & " where orderNum='" & Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("orderNum").Value), "'", "''") & "'", "שורות להזמנה " & DataGridView1.CurrentRow.Cells("orderNum").Value, tabPag)

                End If
        End Select

    End Sub


    ''' <summary>
    ''' Works like DataBind, then rebinds column 1 to ID, fixed at 100 wide and not resizable, and
    ''' column 2 to GetDocDate. The grid needs at least three columns. These changes stay on the
    ''' grid, so Refresh keeps them.
    ''' </summary>
    Sub GetDataBind(ByVal str As String)
        Try
            lblPrevSql = str
            Dim da1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1)
            ' Only the first result set is bound.
            Dim table1 As DataTable = ds1.Tables(0)

            Dim BindingSource1 As BindingSource = New BindingSource()
            BindingSource1.DataSource = table1
            Me.BindingNavigator1.BindingSource = BindingSource1
            ' Only the designer's columns are shown, each filled by its DataPropertyName. Query
            ' columns with no matching grid column are hidden.
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = BindingSource1

            DataGridView1.Columns(1).DataPropertyName = "ID"
            DataGridView1.Columns(1).HeaderText = "ID"
            DataGridView1.Columns(1).MinimumWidth = 100
            DataGridView1.Columns(1).Width = 100
            DataGridView1.Columns(1).Resizable = DataGridViewTriState.False
            DataGridView1.Columns(2).DataPropertyName = "GetDocDate"

        Catch ex As Exception
            ' On a failed query the grid keeps its earlier binding, and only the message is shown.
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr + ex.Message)
        End Try

    End Sub

    Sub DataBind(ByVal str As String)
        Try
            ' Stored before the query runs, so Refresh repeats it even if it failed.
            lblPrevSql = str
            Dim da1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds1 As DataSet = New DataSet
            da1.Fill(ds1)
            Dim table1 As DataTable = ds1.Tables(0)

            Dim BindingSource1 As BindingSource = New BindingSource()
            BindingSource1.DataSource = table1
            Me.BindingNavigator1.BindingSource = BindingSource1
            Me.DataGridView1.AutoGenerateColumns = False
            Me.DataGridView1.DataSource = BindingSource1

        Catch ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr + ex.Message)
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Always reruns through DataBind, even when the last query came from GetDataBind.
        Call DataBind(lblPrevSql)
    End Sub
End Class
