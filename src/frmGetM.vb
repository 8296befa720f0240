''' <summary>
''' Builds a receipt document for material order lines and saves it, as frmGetH does for hardware.
''' After a date is picked, cmdFindLine_Click picks an open order line through frmGetMorderByNituv
''' and reads its order number, material code, name and ordered quantity from seeOrderM by RECID,
''' keeping them in the form fields until cmdLineOk_Click copies them into a new GetList row.
''' FrmDocLine, through y_n, can delete a row or load it back for editing, and
''' OList_FocusedItem_Index tells cmdLineOk_Click whether to add or update. cmdOk_Click writes one
''' head row and one detail row a line, then calls Upd_CloseRec; FormClosing treats any rows left in
''' GetList as unsaved.
''' </summary>
Public Class frmGetM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the caller before the form is shown: Activated and tabPagDispose use both without a
    ''' Nothing check.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    ''' <summary>
    ''' -1 means a line is being added; 0 or more is the GetList index of the row loaded for
    ''' editing.
    ''' </summary>
    Dim OList_FocusedItem_Index As Integer = -1
    Dim RecId As String = ""
    ''' <summary>
    ''' These four hold the order line picked in cmdFindLine_Click until cmdLineOk_Click copies them
    ''' into columns 1 to 4 of the new row.
    ''' </summary>
    Dim orderNumStr As String
    Dim McodeStr As String
    Dim sugNameStr As String
    Dim orderQtyStr As String

    ''' <summary>
    ''' The tab control is hidden once its last page is gone.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
    End Sub

    Private Sub frmGetM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation brings this form's tab forward and shows the strip again if it was
        ' hidden.
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    ''' <summary>
    ''' Any rows in the list count as unsaved. Cancel, or a save that did not go through, keeps the
    ''' form open.
    ''' </summary>
    Private Sub frmGetM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Question As MsgBoxResult
        If GetList.Items.Count > 0 Then
            Question = MsgBox("נתונים לא נשמרו" & vbCr & "האם לשמור?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
            If Question = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Question = MsgBoxResult.Yes Then
                cmdOk_Click(Me, e)
                ' cmdOk_Click empties the list only once the head is saved, so rows still there
                ' mean the save was declined or failed, and closing is called off.
                If GetList.Items.Count > 0 Then e.Cancel = True Else tabPagDispose()
            Else
                tabPagDispose()
            End If
        Else
            tabPagDispose()
        End If
    End Sub

    Private Sub frmGetM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        cmdCalendar.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The document date is kept as yyyy-MM-dd text; picking it opens the line panel.
    ''' </summary>
    Private Sub cmdCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalendar.Click
        Dim CalDate As Date = Today()
        If frmCalendar.GetDate(CalDate) Then
            GetDocDate.Text = Format(CalDate, "yyyy-MM-dd")
            ' The line panel stays hidden until a date is chosen, so no line can be entered
            ' without one.
            PanelGetDet.Visible = True
            NituvNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picks an open material order line (of the routing typed, or any when empty).
    ''' </summary>
    Private Sub cmdFindLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindLine.Click
        Try
            ' Cleared first so only an answer from this dialog can be read back: getdet(0) brings
            ' the routing and getdet(1) the order line's RECID.
            y_n = ""
            getdet(0) = ""
            getdet(1) = ""
            Dim f As New frmGetMorderByNituv
            f.NituvNum.Text = NituvNum.Text
            f.DataBind()
            ' Cancel or Escape leaves the line boxes and any line being entered as they were.
            If f.ShowDialog() <> DialogResult.Yes Then Exit Sub
            Dim adp As New OleDb.OleDbDataAdapter("select * from seeOrderM where RECID=?", cnString)
            ' An empty or non-numeric answer makes CLng throw, and the Catch below shows the
            ' error.
            adp.SelectCommand.Parameters.AddWithValue("@RECID", CLng(getdet(1)))
            Dim set1 As New DataSet
            adp.Fill(set1)
            ' No matching row leaves the form silently unchanged.
            If set1.Tables(0).Rows.Count = 0 Then Exit Sub
            With set1.Tables(0).Rows(0)
                orderNumStr = .Item("orderNum").ToString
                McodeStr = .Item("Mcode").ToString
                sugNameStr = .Item("sugName").ToString
                orderQtyStr = .Item("qty").ToString
            End With
            RecId = getdet(1)
            NituvNum.Text = getdet(0)
            lblLine.Text = "הזמנה " & orderNumStr & "   " & sugNameStr & "   כמות " & orderQtyStr
            ' A fresh pick ends any edit in progress, so the next confirm adds a row.
            OList_FocusedItem_Index = -1
            EnableLine(True)
            Qty.Focus()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub EnableLine(ByVal enable As Boolean)
        Qty.Enabled = enable
        lotNum.Enabled = enable
        RecNote.Enabled = enable
        cmdLineOk.Enabled = enable
    End Sub

    ''' <summary>
    ''' Adds the picked line with its received qty, LOT and note, or in edit mode updates them.
    ''' </summary>
    Private Sub cmdLineOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineOk.Click
        If Qty.Text = "" Then
            CMsgBox("כמות חסרה")
            Qty.Focus()
            Exit Sub
        End If
        ' An edit changes only received quantity, LOT and note; routing, order data and RECID keep
        ' the values the row was added with.
        If OList_FocusedItem_Index >= 0 Then
            With GetList.Items(OList_FocusedItem_Index)
                .SubItems(5).Text = Qty.Text
                .SubItems(6).Text = lotNum.Text
                .SubItems(7).Text = RecNote.Text
            End With
        Else
            ' New rows go to the top of the list, and cmdOk_Click reads them by these column
            ' numbers.
            GetList.Items.Insert(0, NituvNum.Text)
            GetList.Items(0).SubItems.Add(orderNumStr) '1
            GetList.Items(0).SubItems.Add(McodeStr) '2
            GetList.Items(0).SubItems.Add(sugNameStr) '3
            GetList.Items(0).SubItems.Add(orderQtyStr) '4. ordered
            GetList.Items(0).SubItems.Add(Qty.Text) '5. received
            GetList.Items(0).SubItems.Add(lotNum.Text) '6
            GetList.Items(0).SubItems.Add(RecNote.Text) '7
            GetList.Items(0).SubItems.Add(RecId) '8
        End If
        ' Back to add mode; the boxes are closed until the next pick or edit.
        OList_FocusedItem_Index = -1
        RecId = ""
        lblLine.Text = ""
        Qty.Text = ""
        lotNum.Text = ""
        RecNote.Text = ""
        EnableLine(False)
        NituvNum.Focus()
    End Sub

    Private Sub NituvNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NituvNum.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then cmdFindLine_Click(Me, e)
    End Sub

    ''' <summary>
    ''' Digits and one decimal point only; Enter moves on to the LOT number.
    ''' </summary>
    Private Sub Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress
        Dim Keyascii As Integer = Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then lotNum.Focus()
        ' Key 46 is the decimal point: with "12" typed, "." gives "12.", and a second "." is
        ' refused because the text already holds one.
        If Keyascii = 46 Then
            If InStr(Qty.Text, ".") > 0 Then e.Handled = True
        ElseIf (Keyascii > 47 And Keyascii < 58) = False And Keyascii >= 32 Then
            e.Handled = True
        End If
    End Sub

    Private Sub lotNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lotNum.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then RecNote.Focus()
    End Sub

    Private Sub RecNote_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RecNote.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then cmdLineOk_Click(Me, e)
    End Sub

    ''' <summary>
    ''' FrmDocLine answers Del, EditQty or EditNote; an edit brings the line back into the boxes.
    ''' </summary>
    Private Sub GetList_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetList.ItemActivate
        ' Activation can fire with no focused item, and the code below reads it.
        If GetList.FocusedItem Is Nothing Then Exit Sub
        ' Reset so that closing FrmDocLine without a choice leaves the row untouched.
        y_n = ""
        Dim lineform As New FrmDocLine
        lineform.ShowDialog()
        If y_n = "Del" Then
            GetList.FocusedItem.Remove()
            OList_FocusedItem_Index = -1
        ElseIf y_n = "EditQty" Or y_n = "EditNote" Then
            ' RecId is cleared because an edited row keeps the RECID already in its column 8.
            OList_FocusedItem_Index = GetList.FocusedItem.Index
            RecId = ""
            lblLine.Text = ""
            NituvNum.Text = GetList.FocusedItem.SubItems(0).Text
            Qty.Text = GetList.FocusedItem.SubItems(5).Text
            lotNum.Text = GetList.FocusedItem.SubItems(6).Text
            RecNote.Text = GetList.FocusedItem.SubItems(7).Text
            EnableLine(True)
            If y_n = "EditQty" Then Qty.Focus() Else RecNote.Focus()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If MsgBox("לא ניתן לשחזר" & vbCr & "האם לבטל הכל?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") = MsgBoxResult.Yes Then
            ' Clearing first makes FormClosing skip its save prompt.
            GetList.Items.Clear()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the head (its ID read back), one row a line, then closes the order lines that are
    ''' fully received (Upd_CloseRec).
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A line picked but not yet confirmed is added before saving.
        If Qty.Enabled Then
            ' Qty.Enabled means a line is open, picked or under edit; an empty quantity stops the
            ' save instead of dropping the line.
            If Qty.Text = "" Then
                CMsgBox("כמות חובה")
                Qty.Focus()
                Exit Sub
            End If
            cmdLineOk_Click(Me, e)
        End If
        If GetList.Items.Count = 0 Then
            CMsgBox("לא ניתן לשמור" & vbCr & "ללא נתונים")
            Exit Sub
        End If
        Me.Focus()
        ' Cancelling here returns to the form with every row kept.
        If MsgBox("לא ניתן להוסיף שורות לאחר סגירה" & vbCr & "להמשיך?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' Tells the Catch whether the head row already reached the database, which decides whether
        ' the list is kept for another save attempt.
        Dim headSaved As Boolean = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dbConnection As New OleDb.OleDbConnection(cnString)
            dbConnection.Open()
            Dim myDataSet As DataSet = New DataSet
            Dim adp As New OleDb.OleDbDataAdapter("select * from YAAF_GetMDocHead", dbConnection)
            adp.Fill(myDataSet, "YAAF_GetMDocHead")
            Dim builder As New OleDb.OleDbCommandBuilder(adp)
            Dim newRow As DataRow = myDataSet.Tables("YAAF_GetMDocHead").NewRow()
            newRow("GetDocDate") = GetDocDate.Text
            newRow("ID_DATE") = Format(Today, "yyyy-MM-dd")
            myDataSet.Tables("YAAF_GetMDocHead").Rows.Add(newRow)
            adp.Update(myDataSet, "YAAF_GetMDocHead")
            headSaved = True
            adp.Fill(myDataSet, "YAAF_GetMDocHead")
            ' The lines are keyed by the head ID that this connection's insert was given.
            Dim NextID As Long = New OleDb.OleDbCommand("SELECT @@IDENTITY", dbConnection).ExecuteScalar()

            Dim myCmd As New OleDb.OleDbCommand("INSERT INTO YAAF_GetMDocDet (ID, RECID, nituvNum, lotNum, qty, RecNote) VALUES (?, ?, ?, ?, ?, ?)", dbConnection)
            For i As Integer = 0 To GetList.Items.Count - 1
                With GetList.Items(i)
                    myCmd.Parameters.Clear()
                    myCmd.Parameters.AddWithValue("@ID", NextID)
                    ' Column 8 holds the RECID from seeOrderM; CLng throws if it is empty, which
                    ' ends the save after the head is written.
                    myCmd.Parameters.AddWithValue("@RECID", CLng(.SubItems(8).Text))
                    myCmd.Parameters.AddWithValue("@nituvNum", .SubItems(0).Text)
                    myCmd.Parameters.AddWithValue("@lotNum", .SubItems(6).Text)
                    ' Val keeps the decimal quantity the key filter allows: "2.5" gives 2.5 and
                    ' "3." gives 3.
                    myCmd.Parameters.AddWithValue("@qty", Val(.SubItems(5).Text))
                    myCmd.Parameters.AddWithValue("@RecNote", .SubItems(7).Text)
                    myCmd.ExecuteNonQuery()
                End With
            Next
            dbConnection.Close()
            Me.Cursor = Cursors.Default
            ' Shows the confirmation for 1000 milliseconds and closes it without a click.
            MyFlashBox("הנתונים נשמרו", 1000)
            ' Cleared before Close so FormClosing does not ask to save again.
            GetList.Items.Clear()
            ' If this call throws, the Catch clears the list again and shows the error, and the
            ' form stays open with nothing left to save.
            Upd_CloseRec()
            Me.Close()
        Catch ex As Exception
            ' Once the head is saved the list is cleared, so that the document is not saved twice.
            If headSaved Then GetList.Items.Clear()
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub
End Class
