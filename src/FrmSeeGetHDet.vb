''' <summary>
''' Shows the rows of an SQL query in a grid as an MDI child of MainForm, with a tab page in a
''' caller-supplied tab control standing for the form. Activating the form selects its tab. Closing
''' it disposes that tab and returns MainForm to ParentTabPage. Double-clicking a row opens a dialog
''' seeded with that row's numbers. The choice comes back through the shared y_n and opens a
''' filtered view built by Module1, after which this form closes.
''' </summary>
Friend Class FrmSeeGetHDet
    ''' <summary>
    ''' tabCtrl, tabPag and ParentTabPage must be assigned before the form is activated or closed,
    ''' since those handlers use them unchecked.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage

    Public Sub tabPagDispose()
        ' The tab is disposed first so that HasChildren then reflects only the pages still left.
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then tabCtrl.Visible = False
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub FrmSeeGetHDet_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        ' Re-shows the tab strip if an earlier close hid it when it emptied.
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then tabCtrl.Visible = True
    End Sub

    Private Sub FrmSeeGetHDet_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub FrmSeeGetHDet_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    Private Sub FrmSeeGetHDet_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.MdiParent = Module1.MainForm
    End Sub

    ''' <summary>
    ''' str is a complete SELECT statement, and only its first result table is bound. With
    ''' AutoGenerateColumns off, only the grid's designed columns appear. On failure the error is
    ''' shown and the grid keeps its old binding.
    ''' </summary>
    Public Sub DataBind(ByVal str As String)
        Try
            Dim myDataAdapter As New OleDb.OleDbDataAdapter(str, cnString)
            Dim DS As New DataSet

            myDataAdapter.Fill(DS)

            Dim dt As DataTable = DS.Tables(0)
            Dim BS As New BindingSource

            BS.DataSource = dt

            BindingNavigator1.BindingSource = BS

            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = BS

        Catch ex As Exception
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)

        End Try
    End Sub


    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub ' a header cell: no row is chosen
        ' Cleared first so that a value left by an earlier dialog cannot trigger navigation; still
        ' empty afterwards means no action was chosen.
        y_n = ""
        Dim objForm As New frmOrderSeeQ
        Dim tb As TabPage
        ' Appending "" turns a DBNull cell into an empty string.
        objForm.nituvnum.Text = DataGridView1.CurrentRow.Cells("nituvNum").Value & ""
        objForm.worknum.Text = DataGridView1.CurrentRow.Cells("workNum").Value & ""
        objForm.ordernum.Text = DataGridView1.CurrentRow.Cells("orderNum").Value & ""
        objForm.ShowDialog()

        If y_n = "" Then
        Else
            Select Case y_n
                Case "GetNituv"

                    ' Doubling quotes keeps the value inside the SQL literal, e.g. ab'c becomes
                    ' ab''c.
                    tb = Module1.seeFrmSeeGetHDet("select * from seeGetHDet where NituvNum='" & _
                                   Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("nituvNum").Value), "'", "''") & "'", "קבלת קשיחים לניתוב " & _
                                   DataGridView1.CurrentRow.Cells("NituvNum").Value, ParentTabPage)
                    ' Closing runs tabPagDispose, which selects ParentTabPage, so the next line
                    ' must follow it for the new tab to end up selected.
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
                Case "GetWork"
                    tb = Module1.seeFrmSeeGetHDet("select * from seeGetHDet where workNum='" & _
                                   Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("workNum").Value), "'", "''") & "'", "קבלת קשיחים למספר עבודה " & _
                                   DataGridView1.CurrentRow.Cells("workNum").Value, ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb
                Case "SeeOrder"
                    tb = Module1.seeFrmOrderHDet("select * from seeOrderh where orderNum='" & _
                                   Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("orderNum").Value), "'", "''") & "'", "שורות להזמנה " & _
                                   DataGridView1.CurrentRow.Cells("orderNum").Value, ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb

                Case "SeeOrdersWork"
                    ' The same order view as SeeOrder, filtered by work number instead of order
                    ' number.
                    tb = Module1.seeFrmOrderHDet("select * from seeOrderh where workNum='" & _
                                   Replace(Convert.ToString(DataGridView1.CurrentRow.Cells("workNum").Value), "'", "''") & "'", "שורות בהזמנות לפי מספר עבודה " & _
                                   DataGridView1.CurrentRow.Cells("workNum").Value, ParentTabPage)
                    Me.Close()
                    MainForm.TabControl1.SelectedTab = tb

            End Select


        End If


    End Sub

    Private Sub cmdXLS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdXLS.Click
        ' Exports the grid's current contents through writexls.
        writexls(DataGridView1, Me, True, 0)
    End Sub
End Class
