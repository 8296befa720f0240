' Builds an order of parts against routing numbers in a child MDI form, then saves it as one
' YAAF_OrderHHead header with detail and note rows. Choosing a date starts the order: get_oNum
' derives the order number and the export file name from the header table's highest ID, and the
' detail panel opens. Each entry is checked against the work-data table and added to OrderList as
' one row. When the routing has a next assembly, a second row marked "***" is added. The fourteen
' columns of these rows are the shared state that sumWork, the export calls and the save loop read
' by index. cmdOk_Click fixes the number again, inserts the header, writes each list row and
' updates the routing's supplier field, while FormClosing prompts while rows remain and disposes
' the form's tab page.
Imports System.IO
Public Class frmOrderH
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Header note taken from cmdNote_Click's dialog; the save writes it with each CRLF turned into
    ''' a space.
    ''' </summary>
    Dim note As String = ""
    ''' <summary>
    ''' Export path built by get_oNum from the order number. It is empty until a date is chosen, and
    ''' it is passed to WriteTxtList after each entry and to WriteXlsList by cmdXLS.
    ''' </summary>
    Dim xlsName As String = ""
    ''' <summary>
    ''' tabCtrl and tabPag are dereferenced on activation and on disposal, so both must be assigned
    ''' before the form is shown or closed.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    ''' <summary>
    ''' Entry counter: it starts at 1 on load, goes into column 5 of both rows of one entry, and
    ''' rises by one per accepted entry, not per row.
    ''' </summary>
    Dim countM As Integer
    ''' <summary>
    ''' Index of the row whose quantity is being edited; -1 when no edit is in progress.
    ''' </summary>
    Dim OList_FocusedItem_Index As Integer = -1
    ''' <summary>
    ''' itemNum, CustOrderStr, cust and lineStr hold fields of the routing last looked up in
    ''' cmdhardNumOk_Click, and they are copied into both rows of that entry.
    ''' </summary>
    Dim itemNum As String
    Dim CustOrderStr As String
    Dim cust As String
    Dim lineStr As String

    Public Sub tabPagDispose()
        ' Disposing the page removes it from tabCtrl; when no page is left, the empty tab strip is
        ' hidden until an Activated handler shows it again.
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
    End Sub

    Private Sub frmOrderH_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Keeps the tab strip in step with the active MDI child by selecting this form's own page.
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub

    ''' <summary>
    ''' Any rows in the list count as unsaved. Cancel, or a save that did not go through, keeps the
    ''' form open. Every path that lets it close disposes the tab page.
    ''' </summary>
    Private Sub frmOrderH_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Question As MsgBoxResult
        If OrderList.Items.Count > 0 Then
            Question = MsgBox("נתונים לא נשמרו" & vbCr & "האם לשמור?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
            If Question = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Question = MsgBoxResult.Yes Then
                cmdOk_Click(Me, e)
                ' A successful save clears the list, so rows still present after cmdOk_Click mean
                ' the save was declined, refused or failed.
                If OrderList.Items.Count > 0 Then e.Cancel = True Else tabPagDispose()
            Else
                tabPagDispose()
            End If
        Else
            tabPagDispose()
        End If
    End Sub

    Private Sub frmOrderH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        ' countM restarts for each new form, so entry numbers count from 1 within one order.
        countM = 1
        ' Focus starts on the calendar button, since a confirmed date is what draws the order
        ' number.
        cmdCalendar.Focus()
    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dim Question As MsgBoxResult
        ' Same three-way prompt as FormClosing. On Yes the save runs first; if rows remain
        ' afterwards, Close raises FormClosing, which asks again.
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


    Private Sub cmdCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalendar.Click
        Dim CalDate As Date = Today()
        ' Only a confirmed date moves on: the order number is drawn and the detail panel opens,
        ' while cancelling the calendar leaves the form as it was.
        If frmCalendar.GetDate(CalDate) Then
            orderDate.Text = Format(CalDate, "yyyy-MM-dd")
            Me.Refresh()
            get_oNum()
            PanelOrderDet.Visible = True
            NituvNum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Derives the next order number from the highest header ID and points xlsName at its export
    ''' file. It runs on date choice and again at save time; an error is only shown in a message box
    ''' and not raised, so a caller carries on with whatever orderNum holds.
    ''' </summary>
    Private Sub get_oNum()
        Try
            If orderDate.Text <> "" Then
                Dim adp As OleDb.OleDbDataAdapter
                Dim set1 As DataSet
                Dim nextID As String = ""
                adp = New OleDb.OleDbDataAdapter("select max(ID) as maxID from YAAF_OrderHHead", cnString)
                set1 = New DataSet
                adp.Fill(set1)
                ' An empty table, or a MAX that comes back as null (ToString gives an empty text),
                ' both start the numbering at 1.
                If set1.Tables(0).Rows.Count = 0 Then
                    nextID = "1"
                Else
                    If set1.Tables(0).Rows(0).Item("maxID").ToString = "" Then
                        nextID = "1"
                    Else
                        ' The ID is read as Long, incremented, and stored back as text through
                        ' implicit conversion.
                        nextID = CLng(set1.Tables(0).Rows(0).Item("maxID").ToString) + 1
                        If nextID = "" Then nextID = "1"
                    End If
                End If

                set1.Dispose()
                adp.Dispose()
                ' The number is "9" plus the ID left-padded with zeros to eight digits: max ID 41
                ' gives "42" and "900000042", and an empty table gives "900000001". PadLeft never
                ' shortens, so an ID of 123456789 gives the ten-character "9123456789".
                orderNum.Text = "9" & nextID.PadLeft(8, "0")
                ' Remembered so that a rerun at save time can tell this order's own file from one
                ' left under the same name by another order.
                Dim ownXlsName As String = xlsName
                xlsName = My.Application.Info.DirectoryPath & "\gb\H" & orderNum.Text & ".xls"
                ' An existing export with the same name is renamed with a ddMMyyhhmmss suffix, so
                ' the new order starts a fresh file and the old one is kept. This order's own
                ' file, when the number is fixed again at save time, stays as it is.
                If System.IO.File.Exists(xlsName) And xlsName <> ownXlsName Then
                    System.IO.File.Move(xlsName, My.Application.Info.DirectoryPath & "\gb\H" & orderNum.Text & Format(Now, "ddMMyyhhmmss") & ".xls")
                End If
                If System.IO.File.Exists(Replace(xlsName, ".xls", ".txt")) And xlsName <> ownXlsName Then
                    System.IO.File.Move(Replace(xlsName, ".xls", ".txt"), My.Application.Info.DirectoryPath & "\gb\H" & orderNum.Text & Format(Now, "ddMMyyhhmmss") & ".txt")
                End If
                ' The number label and the note button are shown only once a number has been
                ' derived.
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

 
    Private Sub cmdCont2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCont2.Click
        ' First entry step: a supplier choice, a routing number and a work number are all
        ' required. The routing must also have a work-data row with an R/C quantity of 0 or more.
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
        Dim adp As OleDb.OleDbDataAdapter
        Dim set1 As DataSet
        adp = New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString) 'OPEN dataBase
        ' OleDb binds the ? markers by position, so the parameter name is only a label and the
        ' order of AddWithValue calls is what matters.
        adp.SelectCommand.Parameters.AddWithValue("@NituvNum", NituvNum.Text)
        set1 = New DataSet
        adp.Fill(set1)
        If set1.Tables(0).Rows.Count = 0 Then
            set1.Dispose()
            adp.Dispose()
            CMsgBox("לא נמצא מס ניתוב " & NituvNum.Text & " עם כמות R/C")
            NituvNum.SelectAll()
            Exit Sub
        End If
        ' On success the routing is locked and the part, quantity and price fields open; the work
        ' number box stays editable.
        NituvNum.Enabled = False
        cmdCont2.Enabled = False
        hardNum.Enabled = True
        cmdhardNumOk.Enabled = True
        Qty.Enabled = True
        price.Enabled = True
        cmdCont3.Enabled = True
        cmdhardNumOk.Enabled = True
        hardNum.Focus()

    End Sub


    ''' <summary>
    ''' Adds one entry, or in edit mode changes one quantity. The same routing query can run three
    ''' times: to check the routing, to read its item, customer, order and line fields, and to find
    ''' its next assembly.
    ''' </summary>
    Private Sub cmdhardNumOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhardNumOk.Click
        Try
            If hardNum.Text = "" Then
                CMsgBox("חסר מספר קשיח")
                hardNum.Focus()
                Exit Sub
            ElseIf Qty.Text = "" Then
                CMsgBox("כמות נדרשת חסרה")
                Qty.Focus()
                Exit Sub
            End If
            ' Price falls back to "0" so that the save has a numeric value to write into its
            ' unquoted price field.
            If price.Text = "" Or Not IsNumeric(price.Text) Then
                price.Text = "0"
            End If
            ' Edit mode is set only by ItemActivate's "EditQty" path. Only the quantity column of the
            ' stored row changes. Part number, routing, price and note in the row stay as they
            ' were.
            If Not hardNum.Enabled Then
                ' Only column 3 changes; column 4 is then recomputed by sumWork for the part in
                ' hardNum, which ItemActivate filled from this row.
                OrderList.Items(OList_FocusedItem_Index).SubItems(3).Text = Qty.Text
                sumWork()
                hardNum.Text = ""
                Qty.Text = ""
                price.Text = ""
                OList_FocusedItem_Index = -1
                hardNum.Enabled = True
                hardNum.Focus()
                Exit Sub
            End If
            Dim adp As OleDb.OleDbDataAdapter
            Dim set1 As DataSet
            For i As Integer = 0 To OrderList.Items.Count - 1

                ' An entry is refused when a row already has this routing in column 2 and this
                ' part in column 0; the same part under another routing is accepted.
                If OrderList.Items(i).SubItems(2).Text = NituvNum.Text AndAlso OrderList.Items(i).SubItems(0).Text = hardNum.Text Then
                    CMsgBox("כבר נקלט ניתוב זה")
                    hardNum.SelectAll()
                    hardNum.Focus()
                    Exit Sub
                End If
            Next

            adp = New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString) 'OPEN dataBase
            adp.SelectCommand.Parameters.AddWithValue("@NituvNum", NituvNum.Text)
            set1 = New DataSet
            adp.Fill(set1)
            If set1.Tables(0).Rows.Count = 0 Then
                set1.Dispose()
                adp.Dispose()
                CMsgBox("לא נמצא מס ניתוב " & NituvNum.Text & " עם כמות R/C")
                NituvNum.SelectAll()
                Exit Sub
            End If
            ' When several work-data rows match the routing, only the first one is read.
            itemNum = set1.Tables(0).Rows(0).Item("מספר פריט").ToString
            cust = set1.Tables(0).Rows(0).Item("לקוח").ToString
            CustOrderStr = set1.Tables(0).Rows(0).Item("מס הזמנה").ToString
            lineStr = set1.Tables(0).Rows(0).Item("שורה").ToString
            set1.Dispose()
            adp.Dispose()

            Try
                ''''''''''''1st item''''''''''''''''
                OrderList.Items.Insert(0, hardNum.Text)
                OrderList.Items(0).SubItems.Add(WorkNum.Text) '1. מס עבודה
                OrderList.Items(0).SubItems.Add(NituvNum.Text)
                OrderList.Items(0).SubItems.Add(Qty.Text)
                ' Column 4 is left blank here and filled with the part's running total by sumWork.
                OrderList.Items(0).SubItems.Add("") '4. qty
                OrderList.Items(0).SubItems.Add(CStr(countM)) '5. count
                OrderList.Items(0).SubItems.Add("") '6. nituv av
                OrderList.Items(0).SubItems.Add(itemNum)
                OrderList.Items(0).SubItems.Add(cust) '8. cust
                OrderList.Items(0).SubItems.Add(DetNote.Text) '9. note
                OrderList.Items(0).SubItems.Add(CustOrderStr) '10. Cust Order
                ' Column 11 holds the supplier: either the fixed customer value or the IXVIRO
                ' prefix followed by the typed name.
                If RadioSpkCust.Checked Then
                    OrderList.Items(0).SubItems.Add("לקוח")
                Else
                    ' The "IXVIRO-" prefix is what the save loop searches for with InStr when it
                    ' compares suppliers.
                    OrderList.Items(0).SubItems.Add("IXVIRO-" & txtSpkIxviro.Text)
                End If
                OrderList.Items(0).SubItems.Add(lineStr) '12. line
                ' Column 13 is the price; in this first row, column 3 carries the typed quantity.
                OrderList.Items(0).SubItems.Add(price.Text)

                '2nd item''''''''''''''''''

                adp = New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString)
                adp.SelectCommand.Parameters.AddWithValue("@NituvNum", NituvNum.Text)
                set1 = New DataSet
                adp.Fill(set1)
                Dim AvrnituvNum As String = ""
                Dim wnum As String = ""
                Dim av As String = ""
                ' The assembly row is added only when the routing's av field is set and a
                ' work-data row with the same wnum and the item number av exists. That row's
                ' routing goes to column 6 and av goes to column 7.
                wnum = set1.Tables(0).Rows(0).Item("מס עבודה").ToString
                av = set1.Tables(0).Rows(0).Item("הרכבה הבאה").ToString
                adp.Dispose()
                set1.Dispose()
                If av <> "" Then
                    Dim adp1 As OleDb.OleDbDataAdapter
                    Dim set2 As DataSet
                    adp1 = New OleDb.OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס עבודה]=? AND [נתוני עבודה].[מספר פריט]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString)
                    adp1.SelectCommand.Parameters.AddWithValue("@wnum", wnum)
                    adp1.SelectCommand.Parameters.AddWithValue("@av", av)
                    set2 = New DataSet
                    adp1.Fill(set2)
                    If set2.Tables(0).Rows.Count > 0 Then
                        AvrnituvNum = set2.Tables(0).Rows(0).Item("מס ניתוב").ToString
                        ' Inserted after the first row, so the assembly row sits directly above
                        ' its entry.
                        OrderList.Items.Insert(0, hardNum.Text)
                        OrderList.Items(0).SubItems.Add(WorkNum.Text) '1. מס עבודה
                        OrderList.Items(0).SubItems.Add(NituvNum.Text)
                        ' "***" in the quantity column marks the assembly row: sumWork skips it as
                        ' non-numeric, and the save sends it to YAAF_OrderHNotes instead of the
                        ' detail table.
                        OrderList.Items(0).SubItems.Add("***")
                        OrderList.Items(0).SubItems.Add("") '4. qty
                        OrderList.Items(0).SubItems.Add(CStr(countM)) '5. count
                        OrderList.Items(0).SubItems.Add(AvrnituvNum) '6. nituv av
                        OrderList.Items(0).SubItems.Add(av)
                        OrderList.Items(0).SubItems.Add(cust) '8. cust
                        OrderList.Items(0).SubItems.Add(DetNote.Text) '9. note
                        OrderList.Items(0).SubItems.Add(CustOrderStr) '10. Cust Order
                        If RadioSpkCust.Checked Then
                            OrderList.Items(0).SubItems.Add("לקוח")
                        Else
                            OrderList.Items(0).SubItems.Add("IXVIRO-" & txtSpkIxviro.Text)
                        End If
                        OrderList.Items(0).SubItems.Add(lineStr)
                        OrderList.Items(0).SubItems.Add(price.Text)
                    End If
                End If
                ' Counted once per entry, whether one row or two were added.
                countM += 1
                ''''''''''''end 2nd item''''''''''''''''

                sumWork()
                ' The whole list is handed to WriteTxtList after each entry, together with the
                ' current export path.
                WriteTxtList(OrderList, Me, True, xlsName)
                hardNum.Text = ""
                Qty.Text = ""
                price.Text = ""
                OList_FocusedItem_Index = -1
                hardNum.Focus()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            End Try
            NituvNum.Focus()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Totals the column-3 quantities of every row whose part (column 0) equals hardNum.Text, then
    ''' writes the total as "#,##0" into column 4 of each such row with a numeric quantity. Two rows
    ''' of part P with 1200 and 300 both show "1,500", and P's "***" row is skipped in both loops.
    ''' Callers must set hardNum first.
    ''' </summary>
    Private Sub sumWork()
        '//sum line
        Dim qtyWork As Long = 0
        For j As Integer = 0 To OrderList.Items.Count - 1
            If OrderList.Items(j).SubItems(0).Text = hardNum.Text Then _
            If IsNumeric(OrderList.Items(j).SubItems(3).Text) Then qtyWork += CLng(OrderList.Items(j).SubItems(3).Text)
        Next
        For j As Integer = 0 To OrderList.Items.Count - 1
            If OrderList.Items(j).SubItems(0).Text = hardNum.Text Then
                If IsNumeric(OrderList.Items(j).SubItems(3).Text) Then
                    OrderList.Items(j).SubItems(4).Text = Format(qtyWork, "#,##0")
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' With a IXVIRO supplier, Enter moves to price; otherwise Enter confirms the entry.
    ''' </summary>
    Private Sub Qty_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress
        ' Asc of the typed character: Enter is 13, and the digits are 48 to 57.
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then
            If RadioSpkIxviro.Checked Then
                price.Focus()
            Else
                Call cmdhardNumOk_Click(Me, e)
            End If
        End If
        ' Printable characters other than digits are dropped; control characters below 32, such as
        ' Backspace and Enter, pass through.
        If (Keyascii > 47 And Keyascii < 58) = False And Keyascii >= 32 Then e.Handled = True
    End Sub
    Private Sub cmdCont3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCont3.Click

        clearSug()
    End Sub

    ''' <summary>
    ''' Returns the entry panel to the routing step: the part fields are locked, routing and work
    ''' number reopen, and the supplier choice and note are cleared. The list and countM are left
    ''' untouched.
    ''' </summary>
    Public Sub clearSug()
        NituvNum.Enabled = True
        WorkNum.Enabled = True
        cmdCont2.Enabled = True
        hardNum.Enabled = False
        Qty.Enabled = False
        price.Enabled = False
        cmdCont3.Enabled = False
        cmdhardNumOk.Enabled = False
        Qty.Text = ""
        price.Text = ""
        hardNum.Text = ""
        RadioSpkCust.Checked = False
        RadioSpkIxviro.Checked = False
        txtSpkIxviro.Text = ""
        txtSpkIxviro.Enabled = False
        NituvNum.Text = ""
        WorkNum.Text = ""
        DetNote.Text = ""
        NituvNum.Focus()
    End Sub

    Private Sub NituvNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NituvNum.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        ' Enter walks the fields in entry order: routing, then work number, then note, then the
        ' continue button.
        If Keyascii = Keys.Enter Then
            WorkNum.Focus()
        End If
    End Sub
    Private Sub WorkNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WorkNum.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then
            DetNote.Focus()
        End If
    End Sub
    Private Sub DetNote_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DetNote.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then
            cmdCont2.Focus()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim Question As MsgBoxResult
        Question = MsgBox("לא ניתן לשחזר" & vbCr & "האם לבטל הכל?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        If Question = MsgBoxResult.Yes Then
            ' Clearing the list first means FormClosing finds no rows, skips its prompt and
            ' disposes the tab page.
            OrderList.Items.Clear()
            Me.Close()
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A part still typed in the open entry fields is added before saving and needs a quantity.
        ' With no part typed, only the rows already listed are saved.
        If Qty.Enabled Then
            If hardNum.Text <> "" Then
                If Qty.Text = "" Then
                    CMsgBox("כמות נדרשת חובה")
                    Qty.Focus()
                    Exit Sub
                End If
                cmdhardNumOk_Click(Me, e)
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
            ' MyConnection carries the detail, note and supplier writes; the header goes through a
            ' second connection, dbConnection, on which @@IDENTITY is then read.
            Dim MyConnection As New OleDb.OleDbConnection(cnString)
            MyConnection.Open()
            Dim myCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("", MyConnection)
            Dim headSaved As Boolean = False
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim NextID As Long
                ' The number is fixed again from the current highest ID, so it can differ from the
                ' one shown when the date was chosen; the header and the note rows both carry this
                ' value.
                get_oNum()

                Dim dbConnection As New OleDb.OleDbConnection
                Dim myDataSet As DataSet = New DataSet
                Dim adp As OleDb.OleDbDataAdapter
                Dim builder As OleDb.OleDbCommandBuilder
                Dim str As String
                dbConnection.ConnectionString = cnString
                dbConnection.Open()
                str = "select * from YAAF_OrderHHead"
                adp = New OleDb.OleDbDataAdapter(str, dbConnection)
                adp.Fill(myDataSet, "YAAF_OrderHHead")
                builder = New OleDb.OleDbCommandBuilder(adp)
                ' The new row is added to the filled table, and adp.Update sends it through the
                ' INSERT that the command builder generates.
                Dim newRow As DataRow = myDataSet.Tables("YAAF_OrderHHead").NewRow()
                newRow("orderNum") = orderNum.Text
                newRow("orderDate") = orderDate.Text

                newRow("headNote") = Replace(note, vbCrLf, " ")
                ' ID_DATE records the day of saving, while orderDate keeps the date chosen in the
                ' calendar.
                newRow("ID_DATE") = Format(Today, "yyyy-MM-dd")
                myDataSet.Tables("YAAF_OrderHHead").Rows.Add(newRow)
                adp.Update(myDataSet, "YAAF_OrderHHead")
                headSaved = True
                ' Detail rows are keyed by the header ID that this connection's insert was given.
                NextID = New OleDb.OleDbCommand("SELECT @@IDENTITY", dbConnection).ExecuteScalar()
                adp.Fill(myDataSet, "YAAF_OrderHHead")
                dbConnection.Close()

                addToLog("upd: done.")

                Dim MyConnection1 As New OleDb.OleDbConnection(cnString)
                MyConnection1.Open()
                Dim myCmd1 As OleDb.OleDbCommand = New OleDb.OleDbCommand("select * from yaaf", MyConnection1)
                myCmd1.ExecuteNonQuery()
                MyConnection1.Close()
                addToLog("read after upd: success!!")

                ' Each row is routed by its column 3: "***" rows go to YAAF_OrderHNotes, and all
                ' other rows go to YAAF_OrderHDet under NextID.
                For i As Integer = 0 To OrderList.Items.Count - 1
                    If OrderList.Items(i).SubItems(3).Text = "***" Then
                        ' Text values are quoted with single quotes doubled. rec_note is
                        ' "{HARD=part FOR routing} " followed by today's date; Av is the assembly
                        ' routing from column 6, and Son is the entry's routing.
                        str = "INSERT INTO YAAF_OrderHNotes (Av, Son, rec_note, hardNum, workNum, orderNum, DetNote) VALUES ('" & Replace(OrderList.Items(i).SubItems(6).Text, "'", "''") & "',  '" & Replace(OrderList.Items(i).SubItems(2).Text, "'", "''") & "', '{HARD=" & Replace(OrderList.Items(i).Text, "'", "''") & " FOR " & Replace(OrderList.Items(i).SubItems(2).Text, "'", "''") & "} " & Format(Today, "yyyy-MM-dd") & "',  '" & Replace(OrderList.Items(i).SubItems(0).Text, "'", "''") & "',  '" & Replace(OrderList.Items(i).SubItems(1).Text, "'", "''") & "', '" & orderNum.Text & "', '" & Replace(OrderList.Items(i).SubItems(9).Text, "'", "''") & "')"
                        myCmd.CommandText = str
                        myCmd.ExecuteNonQuery()
                    Else
                        ' line and price are written without quotes, so an empty line becomes "0".
                        ' CLng on columns 3 and 5 relies on digits there, which Qty's key filter
                        ' and countM supply.
                        If OrderList.Items(i).SubItems(12).Text = "" Then OrderList.Items(i).SubItems(12).Text = "0"
                        str = "INSERT INTO YAAF_OrderHDet (ID, hardNum, workNum, NituvNum, Qty, countM, itemNum, cust, DetNote, CustOrder, spk, line, price) VALUES (" & NextID & ", '" & Replace(OrderList.Items(i).SubItems(0).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(1).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(2).Text, "'", "''") & "', " & CLng(OrderList.Items(i).SubItems(3).Text) & ", " & CLng(OrderList.Items(i).SubItems(5).Text) & ", '" & Replace(OrderList.Items(i).SubItems(7).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(8).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(9).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(10).Text, "'", "''") & "', '" & Replace(OrderList.Items(i).SubItems(11).Text, "'", "''") & "', " & OrderList.Items(i).SubItems(12).Text & ", " & OrderList.Items(i).SubItems(13).Text & ")"
                        myCmd.CommandText = str
                        myCmd.ExecuteNonQuery()

                        '''''''''''''''''''''
                        Dim spkg As String = GetObtanoSpkHstr(OrderList.Items(i).SubItems(2).Text)
                        If spkg = "" Or OrderList.Items(i).SubItems(11).Text = spkg Then
                            spkg = OrderList.Items(i).SubItems(11).Text
                        ElseIf (InStr(OrderList.Items(i).SubItems(11).Text, "IXVIRO") > 0 And InStr(spkg, "לקוח") > 0) Then
                            spkg = "מעורב"
                        ElseIf (InStr(OrderList.Items(i).SubItems(11).Text, "לקוח") > 0 And InStr(spkg, "IXVIRO") > 0) Then
                            spkg = "מעורב"
                        ElseIf InStr(OrderList.Items(i).SubItems(11).Text, "IXVIRO") > 0 And InStr(spkg, "IXVIRO") > 0 And spkg <> OrderList.Items(i).SubItems(11).Text Then
                            spkg = "IXVIRO מעורב"
                        Else
                            spkg = OrderList.Items(i).SubItems(11).Text
                        End If
                        ' The merged value goes to every work-data row of this routing whose R/C
                        ' quantity is 0 or more.
                        Dim updSpk As New OleDb.OleDbCommand("UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף ספק קשיחים]=? WHERE [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0", MyConnection)
                        updSpk.Parameters.AddWithValue("@spkg", spkg)
                        updSpk.Parameters.AddWithValue("@NituvNum", OrderList.Items(i).SubItems(2).Text)
                        updSpk.ExecuteNonQuery()
                        '''''''''''''''''''''
                    End If
                Next
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                MyFlashBox("הנתונים נשמרו", 1000)
                ' The list is cleared before UpdObtanoOrderH and Close, so the closing handler
                ' finds nothing unsaved.
                OrderList.Items.Clear()
                UpdObtanoOrderH()
                Me.Close()
            Catch ex As Exception
                ' Once the header is saved the list is cleared, so that the closing prompt does not
                ' offer to save the order a second time; before that it still offers to save.
                MyConnection.Close()
                If headSaved Then OrderList.Items.Clear()
                Me.Close()
                Me.Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            End Try
        Catch ex As Exception
            ' When MyConnection cannot open, the error is logged and shown, and the list and form
            ' stay as they were.
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub hardNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hardNum.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Enter Then
            Qty.Focus()
        End If
    End Sub

    Private Sub cmdNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNote.Click
        ' y_n and getdet(1) are shared with the note dialog and are reset first, so a value left
        ' by an earlier dialog is not taken; the note changes only on "yes".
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
    ''' FrmDocLine reports its choice through y_n as "Del" or "EditQty".
    ''' </summary>
    Private Sub OrderList_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderList.ItemActivate
        If OrderList.FocusedItem Is Nothing Then Exit Sub
        y_n = ""

        Dim lineform As New FrmDocLine
        ' Shown modally, so y_n is read only after the dialog has closed.
        lineform.ShowDialog()
        If y_n = "Del" Then
            ' The totals are recomputed for the deleted row's part number, which sumWork reads
            ' from hardNum; the text typed there is put back after.
            Dim typedPart As String = hardNum.Text
            hardNum.Text = OrderList.FocusedItem.Text
            OrderList.FocusedItem.Remove()
            OList_FocusedItem_Index = -1
            sumWork()
            hardNum.Text = typedPart
        ElseIf y_n = "EditQty" Then
            ' Edit mode: the row's fields are loaded back and cmdCont2_Click runs the continue
            ' step's checks and opens the part fields. Locking hardNum afterwards is the flag that
            ' cmdhardNumOk_Click reads.
            OList_FocusedItem_Index = OrderList.FocusedItem.Index
            hardNum.Text = OrderList.FocusedItem.SubItems(0).Text
            WorkNum.Text = OrderList.FocusedItem.SubItems(1).Text
            NituvNum.Text = OrderList.FocusedItem.SubItems(2).Text
            Qty.Text = OrderList.FocusedItem.SubItems(3).Text
            DetNote.Text = OrderList.FocusedItem.SubItems(9).Text
            cmdCont2_Click(OrderList, New System.EventArgs())
            hardNum.Enabled = False
            Qty.SelectAll()
            Qty.Focus()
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

    ''' <summary>
    ''' With rows present, this writes the list afresh to the order's Excel file.
    ''' </summary>
    Private Sub cmdXLS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        Try
            If OrderList.Items.Count = 0 Then
                CMsgBox("אין שורות לשמירה")
                Exit Sub
            End If
            If System.IO.File.Exists(xlsName) Then System.IO.File.Delete(xlsName)
            WriteXlsList(OrderList, Me, True, xlsName)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub


    Private Sub price_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles price.KeyPress
        Dim Keyascii As Integer = Microsoft.VisualBasic.Asc(e.KeyChar)
        If Keyascii = Keys.Back Then
        ElseIf Keyascii = Keys.Enter Then
            ' Enter is turned into a Tab, so focus moves to the next control in tab order.
            System.Windows.Forms.SendKeys.Send("{TAB}")
        Else
            Dim pnt As Integer
            ' pnt is the 1-based position of a '.' already in the price, or 0 when there is none.
            pnt = InStr(1, price.Text, ".")
            If Keyascii = 46 Then
                ' A second decimal point is refused.
                If pnt > 0 Then e.Handled = True
            Else
                ' Printable characters other than digits and the point are dropped; Backspace was
                ' let through above.
                If (Keyascii > 47 And Keyascii < 58) = False And Keyascii >= 32 And Keyascii <> 46 Then
                    e.Handled = True
                End If
                If pnt > 0 Then
                    If price.Text.Length > 0 Then
                    ElseIf (price.Text.Length + 1) > pnt + 2 Then
                        e.Handled = True
                    End If
                ElseIf (price.Text.Length > 0) Then
                ElseIf (price.Text.Length > 4) Then
                    e.Handled = True
                End If
            End If
        End If


    End Sub

End Class
