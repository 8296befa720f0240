''' <summary>
''' Material order: the twin of frmOrderH. A line holds a material (name, type, description,
''' dimensions) with its quantity on a routing of the work data; item, customer, customer order,
''' line and parent routing (av) come from the work data, and each line gets a new material code.
''' </summary>
Public Class frmOrderM
    Inherits System.Windows.Forms.Form
    Dim note As String = ""
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Dim OList_FocusedItem_Index As Integer = -1

    ''' <summary>
    ''' The tab control is hidden once its last page is gone.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
    End Sub

    Private Sub frmOrderM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    ''' <summary>
    ''' Any rows in the list count as unsaved. Cancel, or a save that did not go through, keeps the
    ''' form open. Every path that lets it close disposes the tab page.
    ''' </summary>
    Private Sub frmOrderM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Question As MsgBoxResult
        If OrderList.Items.Count > 0 Then
            Question = MsgBox("נתונים לא נשמרו" & vbCr & "האם לשמור?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
            If Question = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Question = MsgBoxResult.Yes Then
                cmdOk_Click(Me, e)
                If OrderList.Items.Count > 0 Then e.Cancel = True Else tabPagDispose()
            Else
                tabPagDispose()
            End If
        Else
            tabPagDispose()
        End If
    End Sub

    Private Sub frmOrderM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        cmdCalendar.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dim Question As MsgBoxResult
        If OrderList.Items.Count > 0 Then
            Question = MsgBox("נתונים לא נשמרו" & vbCr & "האם לשמור?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
            If Question = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf Question = MsgBoxResult.Yes Then
                cmdOk_Click(Me, e)
                Close()
            Else
                Close()
            End If
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' The date is kept as yyyy-MM-dd text. Picking it fixes an order number and opens the detail
    ''' panel.
    ''' </summary>
    Private Sub cmdCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalendar.Click
        Dim CalDate As Date = Today()
        If frmCalendar.GetDate(CalDate) Then
            orderDate.Text = Format(CalDate, "yyyy-MM-dd")
            Me.Refresh()
            get_oNum()
            PanelOrderDet.Visible = True
            NituvNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The order number is "9" plus the next ID of YAAF_OrderMHead padded to 8 digits, as
    ''' frmOrderH numbers hardware orders.
    ''' </summary>
    Private Sub get_oNum()
        Try
            If orderDate.Text <> "" Then
                Dim adp As OleDb.OleDbDataAdapter
                Dim set1 As DataSet
                Dim nextID As String = "1"
                adp = New OleDb.OleDbDataAdapter("select max(ID) as maxID from YAAF_OrderMHead", cnString)
                set1 = New DataSet
                adp.Fill(set1)
                If set1.Tables(0).Rows.Count > 0 AndAlso set1.Tables(0).Rows(0).Item("maxID").ToString <> "" Then
                    nextID = CLng(set1.Tables(0).Rows(0).Item("maxID").ToString) + 1
                End If
                set1.Dispose()
                adp.Dispose()
                orderNum.Text = "9" & nextID.PadLeft(8, "0")
                lbloNum.Visible = True
                orderNum.Visible = True
                cmdNote.Visible = True
            Else
                CMsgBox("חסר נתון")
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a supplier choice, a routing and a work number. The routing must exist with an R/C
    ''' quantity of at least 0 before material entry is unlocked.
    ''' </summary>
    Private Sub cmdCont2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCont2.Click
        If Not RadioSpkIxviro.Checked And Not RadioSpkCust.Checked Then
            CMsgBox("בחר ספק")
            Exit Sub
        End If
        If NituvNum.Text = "" Then
            CMsgBox("חסר נתון")
            NituvNum.Focus()
            Exit Sub
        End If
        If WorkNum.Text = "" Then
            CMsgBox("חסר נתון")
            WorkNum.Focus()
            Exit Sub
        End If
        If WorkRow(NituvNum.Text) Is Nothing Then
            CMsgBox("לא נמצא מס ניתוב " & NituvNum.Text & " עם כמות R/C")
            NituvNum.SelectAll()
            Exit Sub
        End If
        NituvNum.Enabled = False
        cmdCont2.Enabled = False
        SetMaterialEntry(True)
        sugName.Focus()
    End Sub

    ''' <summary>
    ''' The first work row of the routing with an R/C quantity of at least 0, or Nothing.
    ''' </summary>
    Private Function WorkRow(ByVal nituv As String) As DataRow
        Dim adp As New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString)
        adp.SelectCommand.Parameters.AddWithValue("@NituvNum", nituv)
        Dim set1 As New DataSet
        adp.Fill(set1)
        adp.Dispose()
        If set1.Tables(0).Rows.Count = 0 Then Return Nothing
        Return set1.Tables(0).Rows(0)
    End Function

    Private Sub SetMaterialEntry(ByVal enable As Boolean)
        sugName.Enabled = enable
        sugName1.Enabled = enable
        sugName2.Enabled = enable
        sugDet.Enabled = enable
        Qty.Enabled = enable
        cmdMOk.Enabled = enable
        cmdCont3.Enabled = enable
    End Sub

    ''' <summary>
    ''' Adds one material line, or in edit mode (material boxes disabled) updates one quantity.
    ''' </summary>
    Private Sub cmdMOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMOk.Click
        Try
            If Qty.Text = "" Then
                CMsgBox("כמות נדרשת חסרה")
                Qty.Focus()
                Exit Sub
            End If
            If Not sugName.Enabled Then
                OrderList.Items(OList_FocusedItem_Index).SubItems(3).Text = Qty.Text
                Qty.Text = ""
                OList_FocusedItem_Index = -1
                SetMaterialEntry(True)
                sugName.Focus()
                Exit Sub
            End If
            If sugName.Text = "" Then
                CMsgBox("חסר חומר")
                sugName.Focus()
                Exit Sub
            End If
            Dim row As DataRow = WorkRow(NituvNum.Text)
            If row Is Nothing Then
                CMsgBox("לא נמצא מס ניתוב " & NituvNum.Text & " עם כמות R/C")
                NituvNum.SelectAll()
                Exit Sub
            End If
            ' When the routing names a next assembly, av holds that assembly's routing: the one
            ' of the same work number with that item.
            Dim av As String = ""
            If row.Item("הרכבה הבאה").ToString <> "" Then
                Dim adp As New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס עבודה]=? AND [נתוני עבודה].[מספר פריט]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString)
                adp.SelectCommand.Parameters.AddWithValue("@wnum", row.Item("מס עבודה").ToString)
                adp.SelectCommand.Parameters.AddWithValue("@av", row.Item("הרכבה הבאה").ToString)
                Dim set2 As New DataSet
                adp.Fill(set2)
                adp.Dispose()
                If set2.Tables(0).Rows.Count > 0 Then av = set2.Tables(0).Rows(0).Item("מס ניתוב").ToString
            End If
            ' Each line is a new material code; 0 means no code was given.
            Dim Mcode As Long = GetNewMcode()
            If Mcode = 0 Then Exit Sub

            Dim item As ListViewItem = OrderList.Items.Insert(0, sugName.Text)
            item.SubItems.Add(WorkNum.Text) '1. work
            item.SubItems.Add(NituvNum.Text) '2. routing
            item.SubItems.Add(Qty.Text) '3. qty
            item.SubItems.Add(CStr(Mcode)) '4. material code
            item.SubItems.Add(sugName1.Text) '5. type
            item.SubItems.Add(sugName2.Text) '6. description
            item.SubItems.Add(sugDet.Text) '7. dimensions
            item.SubItems.Add(av) '8. parent routing
            item.SubItems.Add(row.Item("מספר פריט").ToString) '9. item
            item.SubItems.Add(row.Item("לקוח").ToString) '10. cust
            item.SubItems.Add(DetNote.Text) '11. note
            item.SubItems.Add(row.Item("מס הזמנה").ToString) '12. cust order
            If RadioSpkCust.Checked Then
                item.SubItems.Add("לקוח") '13. supplier
            Else
                item.SubItems.Add("IXVIRO-" & txtSpkIxviro.Text)
            End If
            item.SubItems.Add(row.Item("שורה").ToString) '14. line

            sugName.Text = ""
            sugName1.Text = ""
            sugName2.Text = ""
            sugDet.Text = ""
            Qty.Text = ""
            OList_FocusedItem_Index = -1
            sugName.Focus()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub cmdCont3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCont3.Click
        clearSug()
    End Sub

    ''' <summary>
    ''' Returns to the routing stage, clears every entry field and resets the supplier choice.
    ''' </summary>
    Private Sub clearSug()
        NituvNum.Enabled = True
        WorkNum.Enabled = True
        cmdCont2.Enabled = True
        SetMaterialEntry(False)
        sugName.Text = ""
        sugName1.Text = ""
        sugName2.Text = ""
        sugDet.Text = ""
        Qty.Text = ""
        RadioSpkCust.Checked = False
        RadioSpkIxviro.Checked = False
        txtSpkIxviro.Text = ""
        txtSpkIxviro.Enabled = False
        NituvNum.Text = ""
        WorkNum.Text = ""
        DetNote.Text = ""
        NituvNum.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves through routing, work number, note and then Continue, and through the material
    ''' boxes to the quantity.
    ''' </summary>
    Private Sub NextOnEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NituvNum.KeyPress, WorkNum.KeyPress, DetNote.KeyPress, sugName.KeyPress, sugName1.KeyPress, sugName2.KeyPress, sugDet.KeyPress
        If Microsoft.VisualBasic.Asc(e.KeyChar) <> Keys.Enter Then Exit Sub
        If sender Is NituvNum Then
            WorkNum.Focus()
        ElseIf sender Is WorkNum Then
            DetNote.Focus()
        ElseIf sender Is DetNote Then
            cmdCont2.Focus()
        ElseIf sender Is sugName Then
            sugName1.Focus()
        ElseIf sender Is sugName1 Then
            sugName2.Focus()
        ElseIf sender Is sugName2 Then
            sugDet.Focus()
        Else
            Qty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only digits and control keys reach the box, so the quantity always converts with CLng.
    ''' </summary>
    Private Sub Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then cmdMOk_Click(Me, e)
        If (Keyascii > 47 And Keyascii < 58) = False And Keyascii >= 32 Then e.Handled = True
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim Question As MsgBoxResult
        Question = MsgBox("לא ניתן לשחזר" & vbCr & "האם לבטל הכל?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        If Question = MsgBoxResult.Yes Then
            ' Clearing first makes FormClosing skip its save prompt.
            OrderList.Items.Clear()
            Me.Close()
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A material typed but not yet confirmed, or a quantity being edited, is taken before
        ' saving.
        If Qty.Enabled Then
            If sugName.Text <> "" Or Not sugName.Enabled Then
                If Qty.Text = "" Then
                    CMsgBox("כמות נדרשת חובה")
                    Qty.Focus()
                    Exit Sub
                End If
                cmdMOk_Click(Me, e)
            End If
        End If
        If OrderList.Items.Count = 0 Then
            CMsgBox("לא ניתן לשמור" & vbCr & "ללא נתונים")
            Exit Sub
        End If
        Me.Focus()
        If MsgBox("לא ניתן להוסיף שורות לאחר סגירה" & vbCr & "להמשיך?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Try
            Dim MyConnection As New OleDb.OleDbConnection(cnString)
            MyConnection.Open()
            Dim myCmd As New OleDb.OleDbCommand("", MyConnection)
            Dim headSaved As Boolean = False
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The order number follows the current max ID at save time.
                get_oNum()

                Dim dbConnection As New OleDb.OleDbConnection(cnString)
                Dim myDataSet As New DataSet
                dbConnection.Open()
                Dim adp As New OleDb.OleDbDataAdapter("select * from YAAF_OrderMHead", dbConnection)
                adp.Fill(myDataSet, "YAAF_OrderMHead")
                Dim builder As New OleDb.OleDbCommandBuilder(adp)
                Dim newRow As DataRow = myDataSet.Tables("YAAF_OrderMHead").NewRow()
                newRow("orderNum") = orderNum.Text
                newRow("orderDate") = orderDate.Text
                newRow("headNote") = Replace(note, vbCrLf, " ")
                newRow("ID_DATE") = Format(Today, "yyyy-MM-dd")
                myDataSet.Tables("YAAF_OrderMHead").Rows.Add(newRow)
                adp.Update(myDataSet, "YAAF_OrderMHead")
                headSaved = True
                ' The lines are keyed by the head ID that this connection's insert was given.
                Dim NextID As Long = New OleDb.OleDbCommand("SELECT @@IDENTITY", dbConnection).ExecuteScalar()
                adp.Fill(myDataSet, "YAAF_OrderMHead")
                dbConnection.Close()
                addToLog("upd: done.")

                Dim MyConnection1 As New OleDb.OleDbConnection(cnString)
                MyConnection1.Open()
                Dim myCmd1 As New OleDb.OleDbCommand("select * from yaaf", MyConnection1)
                myCmd1.ExecuteNonQuery()
                MyConnection1.Close()
                addToLog("read after upd: success!!")

                myCmd.CommandText = "INSERT INTO YAAF_OrderMDet (ID, Mcode, sugName, sugName1, sugName2, sugDet, workNum, itemNum, NituvNum, av, qty, cust, CustOrder, spk, line, DetNote, CloseRec) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 0)"
                For i As Integer = 0 To OrderList.Items.Count - 1
                    Dim it As ListViewItem = OrderList.Items(i)
                    myCmd.Parameters.Clear()
                    myCmd.Parameters.AddWithValue("@ID", NextID)
                    myCmd.Parameters.AddWithValue("@Mcode", CLng(it.SubItems(4).Text))
                    myCmd.Parameters.AddWithValue("@sugName", it.SubItems(0).Text)
                    myCmd.Parameters.AddWithValue("@sugName1", it.SubItems(5).Text)
                    myCmd.Parameters.AddWithValue("@sugName2", it.SubItems(6).Text)
                    myCmd.Parameters.AddWithValue("@sugDet", it.SubItems(7).Text)
                    myCmd.Parameters.AddWithValue("@workNum", it.SubItems(1).Text)
                    myCmd.Parameters.AddWithValue("@itemNum", it.SubItems(9).Text)
                    myCmd.Parameters.AddWithValue("@NituvNum", it.SubItems(2).Text)
                    myCmd.Parameters.AddWithValue("@av", it.SubItems(8).Text)
                    myCmd.Parameters.AddWithValue("@qty", CLng(it.SubItems(3).Text))
                    myCmd.Parameters.AddWithValue("@cust", it.SubItems(10).Text)
                    myCmd.Parameters.AddWithValue("@CustOrder", it.SubItems(12).Text)
                    myCmd.Parameters.AddWithValue("@spk", it.SubItems(13).Text)
                    myCmd.Parameters.AddWithValue("@line", CLng(Val(it.SubItems(14).Text)))
                    myCmd.Parameters.AddWithValue("@DetNote", it.SubItems(11).Text)
                    myCmd.ExecuteNonQuery()
                Next
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                MyFlashBox("הנתונים נשמרו", 1000)
                ' Cleared before Close so FormClosing does not ask to save again.
                OrderList.Items.Clear()
                Me.Close()
            Catch ex As Exception
                ' Once the head is saved the list is cleared, so that the closing prompt does not
                ' offer to save the order a second time; before that it still offers to save.
                MyConnection.Close()
                If headSaved Then OrderList.Items.Clear()
                Me.Close()
                Me.Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            End Try
        Catch ex As Exception
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' frmAddNote answers through y_n and getdet(1), both reset first so a stale answer cannot
    ''' apply. The note changes only on "yes".
    ''' </summary>
    Private Sub cmdNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNote.Click
        y_n = ""
        getdet(1) = ""
        Dim f As New frmAddNote
        f.TextBox1.Text = note
        f.TextBox1.Enabled = True
        f.ShowDialog()
        If y_n = "yes" Then
            note = getdet(1)
        End If
    End Sub

    ''' <summary>
    ''' FrmDocLine answers through y_n: "Del" removes the line, "EditQty" loads it for a new
    ''' quantity, "EditNote" edits its note in frmAddNote.
    ''' </summary>
    Private Sub OrderList_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderList.ItemActivate
        If OrderList.FocusedItem Is Nothing Then Exit Sub
        y_n = ""
        Dim lineform As New FrmDocLine
        lineform.ShowDialog()
        If y_n = "Del" Then
            OrderList.FocusedItem.Remove()
            OList_FocusedItem_Index = -1
        ElseIf y_n = "EditQty" Then
            OList_FocusedItem_Index = OrderList.FocusedItem.Index
            WorkNum.Text = OrderList.FocusedItem.SubItems(1).Text
            NituvNum.Text = OrderList.FocusedItem.SubItems(2).Text
            Qty.Text = OrderList.FocusedItem.SubItems(3).Text
            ' cmdCont2_Click re-checks the routing and opens the entry boxes; the material boxes
            ' are then closed again, which is what tells cmdMOk_Click this is an edit.
            cmdCont2_Click(OrderList, New System.EventArgs())
            If Qty.Enabled Then
                sugName.Enabled = False
                sugName1.Enabled = False
                sugName2.Enabled = False
                sugDet.Enabled = False
                Qty.SelectAll()
                Qty.Focus()
            End If
        ElseIf y_n = "EditNote" Then
            Dim item As ListViewItem = OrderList.FocusedItem
            y_n = ""
            getdet(1) = ""
            Dim f As New frmAddNote
            f.TextBox1.Text = item.SubItems(11).Text
            f.TextBox1.Enabled = True
            f.ShowDialog()
            If y_n = "yes" Then item.SubItems(11).Text = Replace(getdet(1), vbCrLf, " ")
        End If
    End Sub

    ''' <summary>
    ''' A IXVIRO supplier needs a name, so its box opens. Choosing the customer clears it.
    ''' </summary>
    Private Sub RadioSpkIxviro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSpkIxviro.Click
        txtSpkIxviro.SelectAll()
        txtSpkIxviro.Enabled = True
        txtSpkIxviro.Focus()
    End Sub

    Private Sub RadioSpkCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSpkCust.Click
        txtSpkIxviro.Enabled = False
        txtSpkIxviro.Text = ""
        cmdCont2.Focus()
    End Sub

End Class
