''' <summary>
''' Receipt document for hardware ordered with frmOrderH: a date, then lines picked from the open
''' order lines (frmGetHorderByNituv) with the quantity received and a note.
''' </summary>
Public Class frmGetH
    Inherits System.Windows.Forms.Form
    Public tabCtrl As TabControl
    Public tabPag As TabPage

    ''' <summary>
    ''' The tab control is hidden once its last page is gone.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
    End Sub

    Private Sub frmGetH_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    ''' <summary>
    ''' Any rows in the list count as unsaved. Cancel, or a save that did not go through, keeps the
    ''' form open.
    ''' </summary>
    Private Sub frmGetH_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Question As MsgBoxResult
        If GetList.Items.Count > 0 Then
            Question = MsgBox("נתונים לא נשמרו" & vbCr & "האם לשמור?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
            If Question = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Question = MsgBoxResult.Yes Then
                cmdOk_Click(Me, e)
                If GetList.Items.Count > 0 Then e.Cancel = True Else tabPagDispose()
            Else
                tabPagDispose()
            End If
        Else
            tabPagDispose()
        End If
    End Sub

    Private Sub frmGetH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        cmdCalendar.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The date is kept as yyyy-MM-dd text; picking it opens the line panel.
    ''' </summary>
    Private Sub cmdCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalendar.Click
        Dim CalDate As Date = Today()
        If frmCalendar.GetDate(CalDate) Then
            GetDocDate.Text = Format(CalDate, "yyyy-MM-dd")
            PanelGetDet.Visible = True
            NituvNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lists the open order lines of the routing typed, or all of them when it is empty.
    ''' </summary>
    Private Sub cmdFindLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindLine.Click
        Dim f As New frmGetHorderByNituv
        f.NituvNum.Text = NituvNum.Text
        f.DataBind()
        If f.ShowDialog() = DialogResult.Yes Then
            orderNum.Text = getdet(0)
            hardNum.Text = getdet(1)
            NituvNum.Text = getdet(2)
            Qty.Enabled = True
            RecNote.Enabled = True
            cmdLineOk.Enabled = True
            Qty.Focus()
        End If
        f.Dispose()
    End Sub

    Private Sub cmdLineOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineOk.Click
        If Qty.Text = "" Then
            CMsgBox("חסרה כמות שהתקבלה")
            Qty.Focus()
            Exit Sub
        End If
        GetList.Items.Insert(0, hardNum.Text)
        GetList.Items(0).SubItems.Add(NituvNum.Text)
        GetList.Items(0).SubItems.Add(orderNum.Text)
        GetList.Items(0).SubItems.Add(Qty.Text)
        GetList.Items(0).SubItems.Add(RecNote.Text)
        hardNum.Text = ""
        orderNum.Text = ""
        Qty.Text = ""
        RecNote.Text = ""
        Qty.Enabled = False
        RecNote.Enabled = False
        cmdLineOk.Enabled = False
        NituvNum.Focus()
    End Sub

    Private Sub NituvNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NituvNum.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then cmdFindLine_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Digits and control keys only; Enter moves to the note.
    ''' </summary>
    Private Sub Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress
        Dim Keyascii As Integer = Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then RecNote.Focus()
        If (Keyascii > 47 And Keyascii < 58) = False And Keyascii >= 32 Then e.Handled = True
    End Sub

    Private Sub RecNote_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RecNote.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then cmdLineOk_Click(Me, e)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If MsgBox("לא ניתן לשחזר" & vbCr & "האם לבטל הכל?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") = MsgBoxResult.Yes Then
            ' Clearing first makes FormClosing skip its save prompt.
            GetList.Items.Clear()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the head through OleDbCommandBuilder, its ID read back as frmOrderH does, then the
    ''' lines, then the work-data markers.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A line picked and given a quantity but not yet confirmed is added first.
        If Qty.Enabled AndAlso Qty.Text <> "" Then cmdLineOk_Click(Me, e)
        If GetList.Items.Count = 0 Then
            CMsgBox("לא ניתן לשמור" & vbCr & "ללא נתונים")
            Exit Sub
        End If
        Me.Focus()
        If MsgBox("לא ניתן להוסיף שורות לאחר סגירה" & vbCr & "להמשיך?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim headSaved As Boolean = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dbConnection As New OleDb.OleDbConnection(cnString)
            dbConnection.Open()
            Dim myDataSet As New DataSet
            Dim adp As New OleDb.OleDbDataAdapter("select * from YAAF_GethDocHead", dbConnection)
            adp.Fill(myDataSet, "YAAF_GethDocHead")
            Dim builder As New OleDb.OleDbCommandBuilder(adp)
            Dim newRow As DataRow = myDataSet.Tables("YAAF_GethDocHead").NewRow()
            newRow("GetDocDate") = GetDocDate.Text
            ' ID_DATE records the day of saving.
            newRow("ID_DATE") = Format(Today, "yyyy-MM-dd")
            myDataSet.Tables("YAAF_GethDocHead").Rows.Add(newRow)
            adp.Update(myDataSet, "YAAF_GethDocHead")
            headSaved = True
            adp.Fill(myDataSet, "YAAF_GethDocHead")
            Dim NextID As Long = New OleDb.OleDbCommand("SELECT @@IDENTITY", dbConnection).ExecuteScalar()

            Dim myCmd As New OleDb.OleDbCommand("INSERT INTO YAAF_GethDocDet (ID, nituvNum, hardNum, qty, orderNum, RecNote) VALUES (?, ?, ?, ?, ?, ?)", dbConnection)
            For i As Integer = 0 To GetList.Items.Count - 1
                myCmd.Parameters.Clear()
                myCmd.Parameters.AddWithValue("@ID", NextID)
                myCmd.Parameters.AddWithValue("@nituvNum", GetList.Items(i).SubItems(1).Text)
                myCmd.Parameters.AddWithValue("@hardNum", GetList.Items(i).Text)
                myCmd.Parameters.AddWithValue("@qty", CLng(GetList.Items(i).SubItems(3).Text))
                myCmd.Parameters.AddWithValue("@orderNum", GetList.Items(i).SubItems(2).Text)
                myCmd.Parameters.AddWithValue("@RecNote", GetList.Items(i).SubItems(4).Text)
                myCmd.ExecuteNonQuery()
            Next
            dbConnection.Close()

            UpdObtanoOrderH()
            updAvMarkers()
            Me.Cursor = Cursors.Default
            MyFlashBox("הנתונים נשמרו", 1000)
            ' Cleared before Close so FormClosing does not ask to save again.
            GetList.Items.Clear()
            Me.Close()
        Catch ex As Exception
            ' Once the head is saved the list is cleared, so that the document is not saved twice.
            If headSaved Then GetList.Items.Clear()
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For a line ordered for a parent assembly (its YAAF_OrderHNotes row), the parent's
    ''' [יעף קב קשיחים] gets "*orderNum" once hardware of that order is received. When none of
    ''' the routing's lines in that order is still open, DeleteFromAv drops its notes rows, with
    ''' starStr "" for the entry of the order once no row is left for the parent.
    ''' </summary>
    Private Sub updAvMarkers()
        For i As Integer = 0 To GetList.Items.Count - 1
            Dim nituv As String = GetList.Items(i).SubItems(1).Text
            Dim oNum As String = GetList.Items(i).SubItems(2).Text
            UpdateAvGETHstr("YAAF_OrderHNotes", nituv, oNum, "*")
            Dim da As New OleDb.OleDbDataAdapter("select * from SeeOrderHNullGetQty where orderNum=? AND NituvNum=?", cnString)
            da.SelectCommand.Parameters.AddWithValue("@orderNum", oNum)
            da.SelectCommand.Parameters.AddWithValue("@NituvNum", nituv)
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count = 0 Then DeleteFromAv("YAAF_OrderHNotes", nituv, "יעף קב קשיחים", "", oNum, "")
            ds.Dispose()
            da.Dispose()
        Next
    End Sub
End Class
