''' <summary>
''' Lists rows from an SQL query in a grid on a child form of the main window, tied to a tab page
''' that it removes when the form closes. DataBind fills the grid through an OleDb adapter and keeps
''' the query text so that the refresh button can run it again. Double-clicking a row opens a
''' dialog. The choice it leaves in the shared y_n picks a filtered view to open before this form
''' closes. tabCtrl, tabPag and ParentTabPage must be set before the form is activated or closed.
''' </summary>
Friend Class FrmOrderHDet
    Public lastSql As String = ""
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage
    ''' <summary>
    ''' Disposes this form's tab and hides the tab control once it has no tabs left. It then returns
    ''' the main tabs to the page this form was opened from.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub FrmOrderHDet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activating the form selects its own tab and shows the tab control again if an earlier
        ' close hid it.
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then tabCtrl.Visible = True
    End Sub

    Private Sub FrmOrderHDet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmOrderHDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    Private Sub FrmOrderHDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub
    Sub DataBind(ByVal str As String)
        Dim tableAdapter As OleDb.OleDbDataAdapter
        Dim dataTable As DataTable
        Dim dataSet As DataSet
        Dim bindingSource1 As BindingSource
        Try
            ' The query is stored before it runs, so a query that fails is still the one that
            ' refresh runs again.
            lastSql = str
            tableAdapter = New OleDb.OleDbDataAdapter(str, cnString)

            dataSet = New DataSet()
            tableAdapter.Fill(dataSet)

            ' Only the first table that the query returns is bound.
            dataTable = dataSet.Tables(0)

            bindingSource1 = New BindingSource
            bindingSource1.DataSource = dataTable
            BindingNavigator1.BindingSource = bindingSource1
            ' Grid columns come from the designer, so a query column with no matching grid column
            ' is not shown.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bindingSource1
        Catch ex As Exception
            ' On any failure the cursor is reset and the message is shown. The grid keeps whatever
            ' it was bound to before.
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Function SqlText(ByVal value As Object) As String
        ' Doubling single quotes keeps a value inside its SQL literal, so O'Neil becomes O''Neil.
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        Dim tb As TabPage
        ' y_n is cleared before the dialog opens, so if it is still empty afterwards, no choice
        ' was made.
        y_n = ""
        Dim frm As New frmOrderSeeQ
        frm.nituvnum.Text = CStr(Me.DataGridView1.CurrentRow.Cells("NituvNum").Value)
        frm.worknum.Text = CStr(Me.DataGridView1.CurrentRow.Cells("workNum").Value)
        frm.ordernum.Text = CStr(Me.DataGridView1.CurrentRow.Cells("orderNum").Value)
        frm.ShowDialog()
        If y_n = "" Then
        Else
            Select Case y_n
                Case "GetNituv"
                    tb = seeFrmSeeGetHDet("select * from seeGethDet where NituvNum='" & SqlText(Me.DataGridView1.CurrentRow.Cells("NituvNum").Value) & "'", "קבלת קשיחים לניתוב " & Me.DataGridView1.CurrentRow.Cells("NituvNum").Value, Me.ParentTabPage)
                    ' The new view is built from the current row before Close disposes this tab.
                    ' Close makes tabPagDispose select ParentTabPage, so the next line selects the
                    ' new tab in its place.
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
                Case "GetWork"
                    tb = seeFrmSeeGetHDet("select * from seeGethDet where workNum='" & SqlText(Me.DataGridView1.CurrentRow.Cells("workNum").Value) & "'", "קבלת קשיחים למספר עבודה " & Me.DataGridView1.CurrentRow.Cells("workNum").Value, Me.ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
                Case "SeeOrder"
                    tb = seeFrmOrderHDet("select * from seeOrderh where orderNum='" & SqlText(Me.DataGridView1.CurrentRow.Cells("orderNum").Value) & "'", "שורות להזמנה " & Me.DataGridView1.CurrentRow.Cells("orderNum").Value, Me.ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
                Case "SeeOrdersWork"
                    tb = seeFrmOrderHDet("select * from seeOrderh where workNum='" & SqlText(Me.DataGridView1.CurrentRow.Cells("workNum").Value) & "'", "שורות בהזמנות לפי מספר עבודה " & Me.DataGridView1.CurrentRow.Cells("workNum").Value, Me.ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
            End Select
        End If


    End Sub


    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(Me.DataGridView1, Me, True, 0)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        DataBind(lastSql)
    End Sub
End Class
