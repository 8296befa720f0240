Imports System.IO

''' <summary>A hardware order entered on frmOrderH, and the rules it rests on.</summary>
Public Class frmOrderHTests

    ' Routing N100 (item A1) goes into the next assembly A2, whose routing is N200; N300 has no R/C quantity.
    Private Sub WorkData()
        ' Values follow the column list: [שורה] is 3, 4, 5 and [כמ R/C] is 5, 5, -1; the -1 on
        ' N300 is what the routing check refuses.
        Dim ins As String = "INSERT INTO [נתוני עבודה] ([מס ניתוב], [מס עבודה], [מספר פריט], [לקוח], [מס הזמנה], [שורה], [הרכבה הבאה], [כמ R/C]) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Exec(ins, "N100", "W1", "A1", "לקוח א", "PO7", 3, "A2", 5)
        Exec(ins, "N200", "W1", "A2", "לקוח א", "PO7", 4, "", 5)
        Exec(ins, "N300", "W1", "A3", "לקוח א", "PO7", 5, "", -1)
    End Sub

    Private Function NewOrder() As frmOrderH
        Dim f = OpenFromToolbar(Of frmOrderH)("orderh")
        ' The calendar answer is given before cmdCalendar is clicked, so every order here is dated
        ' 2024-03-05.
        OnCalendar(New Date(2024, 3, 5))
        f.cmdCalendar.PerformClick()
        Return f
    End Function

    ' Chooses the supplier (the customer, or IXVIRO with the given name) and the routing.
    Private Sub Routing(ByVal f As frmOrderH, ByVal nituv As String, Optional ByVal ixviro As String = Nothing)
        f.cmdCont3.PerformClick()
        If ixviro Is Nothing Then
            f.RadioSpkCust.PerformClick()
        Else
            ' An IXVIRO supplier is saved in spk as "IXVIRO-" and the name, so "ספק" gives
            ' "IXVIRO-ספק".
            f.RadioSpkIxviro.PerformClick()
            f.txtSpkIxviro.Text = ixviro
        End If
        f.NituvNum.Text = nituv
        f.WorkNum.Text = "W1"
        ' cmdCont2 checks the routing against work data; after a refused routing hardNum stays
        ' disabled.
        f.cmdCont2.PerformClick()
    End Sub

    Private Sub AddPart(ByVal f As frmOrderH, ByVal part As String, ByVal qty As String, Optional ByVal price As String = "")
        f.hardNum.Text = part
        f.Qty.Text = qty
        ' Price is optional; left empty it is saved as 0, as H2's row shows.
        f.price.Text = price
        f.cmdhardNumOk.PerformClick()
    End Sub

    Private Sub Save(ByVal f As frmOrderH)
        OnMsgBox(DialogResult.Yes)
        f.cmdOk.PerformClick()
        ' DoEvents lets the close that follows a confirmed save take effect before the caller
        ' checks the MDI children.
        Application.DoEvents()
    End Sub

    Private Sub OnLine(ByVal f As frmOrderH, ByVal index As Integer, ByVal answer As Func(Of FrmDocLine, Button))
        f.OrderList.FocusedItem = f.OrderList.Items(index)
        OnDialog(Of FrmDocLine)(Sub(d) answer(d).PerformClick())
        ' OnItemActivate is protected, so it is called by reflection on the focused item, as a
        ' double-click would; the FrmDocLine answer must be set before it.
        GetType(ListView).GetMethod("OnItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.OrderList, {EventArgs.Empty})
    End Sub

    Private Function Col(ByVal sql As String) As String()
        ' Each row is joined with "|", so a row of N300 with two empty markers reads "N300||".
        Return Query(sql).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub OrderOfTwoPartsIsSavedWithNoteAndMarkers()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               ' With no saved orders the first number is 900000001.
               Assert.Equal({"2024-03-05", "900000001"}, {f.orderDate.Text, f.orderNum.Text})
               OnDialog(Of frmAddNote)(Sub(n)
                                           n.TextBox1.Text = "דחוף"
                                           n.cmdOk.PerformClick()
                                       End Sub)
               f.cmdNote.PerformClick()
               Routing(f, "N100")
               AddPart(f, "H1", "5", "12.5")
               Routing(f, "N200", "ספק")
               AddPart(f, "H2", "3")
               ' List rows are read as hardNum, column 3 and column 4; the last part entered, H2,
               ' is listed first.
               Assert.Equal({"H2|3|3", "H1|***|", "H1|5|5"}, f.OrderList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(3).Text & "|" & i.SubItems(4).Text).ToArray())
               Dim gb As String = Path.Combine(ProgramDir, "gb", "H900000001.")
               ' The text file under gb has three lines, the same count as the list rows.
               Assert.Equal(3, File.ReadAllLines(gb & "txt").Length)
               f.cmdXLS.PerformClick()
               Assert.Contains("N200", File.ReadAllText(gb & "xls"))
               ' Closing asks to save; saving asks to confirm.
               OnMsgBox(DialogResult.Yes)
               OnMsgBox(DialogResult.Yes)
               f.cmdClose.PerformClick()
               Application.DoEvents()
               Assert.DoesNotContain(f, MainForm.MdiChildren)
               ' The three messages come in this order: the unsaved-data question, the
               ' confirmation, then the saved notice.
               Assert.Equal({"נתונים לא נשמרו" & vbCr & "האם לשמור?", "לא ניתן להוסיף שורות לאחר סגירה" & vbCr & "להמשיך?", "הנתונים נשמרו"}, Messages)
               Assert.Equal({"1|900000001|דחוף"}, Col("SELECT ID, orderNum, headNote FROM YAAF_OrderHHead WHERE orderDate='2024-03-05 00:00:00'"))
               Assert.Equal({"1|H1|W1|N100|5|1|A1|לקוח א|PO7|לקוח|3|12.5", "1|H2|W1|N200|3|2|A2|לקוח א|PO7|IXVIRO-ספק|4|0"},
                            Col("SELECT ID, hardNum, workNum, NituvNum, Qty, countM, itemNum, cust, CustOrder, spk, line, price FROM YAAF_OrderHDet ORDER BY hardNum"))
               ' One note only: N100's next assembly A2 has routing N200, so Av is N200 and Son is
               ' N100, while N200 has no next assembly; rec_note ends with today's date.
               Assert.Equal({"N200|N100|{HARD=H1 FOR N100} " & Format(Today, "yyyy-MM-dd") & "|H1|W1|900000001"}, Col("SELECT Av, Son, rec_note, hardNum, workNum, orderNum FROM YAAF_OrderHNotes"))
               ' Each routing on the order gets its supplier and "900000001," with a trailing
               ' comma; N300 had no line and keeps both markers empty.
               Assert.Equal({"N100|לקוח|900000001,", "N200|IXVIRO-ספק|900000001,", "N300||"}, Col("SELECT [מס ניתוב], [יעף ספק קשיחים], [יעף הז קשיחים] FROM [נתוני עבודה] ORDER BY 1"))
           End Sub)
    End Sub

    <Fact>
    Public Sub UnsavedOrderIsKeptAndAFailedSaveIsNotOfferedAgain()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N200")
               AddPart(f, "H1", "5")
               ' Declining keeps f open with its one line, so the later Save still has something
               ' to write.
               CloseDecliningTheSave(f)
               Assert.Equal(1, f.OrderList.Items.Count)
               ' The header is saved, the lines fail: the screen closes without asking to save again.
               Exec("DROP TABLE YAAF_OrderHDet")
               Save(f)
               Assert.DoesNotContain(f, MainForm.MdiChildren)
               ' Counted once, so the failed save added no second save question.
               Assert.Equal(1, Messages.Where(Function(m) m = "נתונים לא נשמרו" & vbCr & "האם לשמור?").Count())
               Assert.Equal(1, Query("SELECT * FROM YAAF_OrderHHead").Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub RoutingMustBeInWorkDataWithRCQuantity()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N999")
               Routing(f, "N300")
               ' N999 is not in work data and N300 has R/C -1; both get the same refusal.
               Assert.Contains("לא נמצא מס ניתוב N999 עם כמות R/C", Messages)
               Assert.Contains("לא נמצא מס ניתוב N300 עם כמות R/C", Messages)
               Assert.False(f.hardNum.Enabled)
               Routing(f, "N200")
               ' A valid routing afterwards enables hardNum again.
               Assert.True(f.hardNum.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub SamePartTwiceOnARoutingIsRefusedUntilDeleted()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N200")
               AddPart(f, "H1", "5")
               ' The second H1 on N200 is refused whatever its quantity.
               AddPart(f, "H1", "2")
               Assert.Contains("כבר נקלט ניתוב זה", Messages)
               Assert.Equal(1, f.OrderList.Items.Count)
               OnLine(f, 0, Function(d) d.CmdDel)
               Assert.Equal(0, f.OrderList.Items.Count)
               ' After CmdDel removes the line, the same part on the same routing is accepted.
               AddPart(f, "H1", "2")
               Assert.Equal(1, f.OrderList.Items.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub QuantityIsEditedThroughFrmDocLine()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N200")
               AddPart(f, "H1", "5")
               AddPart(f, "H2", "1")
               ' Index 1 is H1, since the last line added is listed first; CmdEdit loads it back
               ' with hardNum locked.
               OnLine(f, 1, Function(d) d.CmdEdit)
               Assert.Equal({"H1", "5", "False"}, {f.hardNum.Text, f.Qty.Text, f.hardNum.Enabled.ToString()})
               f.Qty.Text = "8"
               f.cmdhardNumOk.PerformClick()
               ' The edited line, still at index 1, now shows 8.
               Assert.Equal("8", f.OrderList.Items(1).SubItems(4).Text)
               Save(f)
               Assert.Equal({"H1|8", "H2|1"}, Col("SELECT hardNum, Qty FROM YAAF_OrderHDet ORDER BY hardNum"))
           End Sub)
    End Sub

    <Fact>
    Public Sub SupplierMarkerTurnsMixed()
        Ui(Sub()
               StartProgram()
               WorkData()
               ' N100 starts with supplier IXVIRO-א before the order is entered.
               Exec("UPDATE [נתוני עבודה] SET [יעף ספק קשיחים]='IXVIRO-א' WHERE [מס ניתוב]='N100'")
               Dim f = NewOrder()
               Routing(f, "N200")
               AddPart(f, "H1", "1")
               Routing(f, "N200", "ב")
               AddPart(f, "H2", "1")
               Routing(f, "N100", "ב")
               AddPart(f, "H3", "1")
               Save(f)
               ' Two IXVIRO suppliers on N100 (א and ב) give "IXVIRO מעורב"; the customer and
               ' IXVIRO-ב on N200 give "מעורב".
               Assert.Equal({"N100|IXVIRO מעורב", "N200|מעורב", "N300|"}, Col("SELECT [מס ניתוב], [יעף ספק קשיחים] FROM [נתוני עבודה] ORDER BY 1"))
           End Sub)
    End Sub

    <Fact>
    Public Sub OrderNumberFollowsExistingOrders()
        Ui(Sub()
               StartProgram()
               Exec("INSERT INTO YAAF_OrderHHead (ID, orderNum, orderDate) VALUES (41, '900000041', '2024-01-01 00:00:00')")
               ' The next order number follows the stored 900000041.
               Assert.Equal("900000042", NewOrder().orderNum.Text)
           End Sub)
    End Sub
End Class
