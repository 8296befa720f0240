''' <summary>A material order entered on frmOrderM, and the rules it rests on.</summary>
Public Class frmOrderMTests

    ' Routing N100 (item A1) goes into the next assembly A2, whose routing is N200.
    Private Sub WorkData()
        ' Same work data as frmOrderHTests: N300 has R/C -1, so the routing check refuses it.
        Dim ins As String = "INSERT INTO [נתוני עבודה] ([מס ניתוב], [מס עבודה], [מספר פריט], [לקוח], [מס הזמנה], [שורה], [הרכבה הבאה], [כמ R/C]) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Exec(ins, "N100", "W1", "A1", "לקוח א", "PO7", 3, "A2", 5)
        Exec(ins, "N200", "W1", "A2", "לקוח א", "PO7", 4, "", 5)
        Exec(ins, "N300", "W1", "A3", "לקוח א", "PO7", 5, "", -1)
    End Sub

    Private Function NewOrder() As frmOrderM
        Dim f = OpenFromToolbar(Of frmOrderM)("orderm")
        ' Dated 2024-03-05, the date seeOrderM is filtered on below.
        OnCalendar(New Date(2024, 3, 5))
        f.cmdCalendar.PerformClick()
        Return f
    End Function

    Private Sub Routing(ByVal f As frmOrderM, ByVal nituv As String)
        ' Checked is set directly; only a customer supplier is used here, and it is saved as spk
        ' "לקוח".
        f.RadioSpkCust.Checked = True
        f.NituvNum.Text = nituv
        f.WorkNum.Text = "W1"
        ' cmdCont2 checks the routing against work data; sugName stays disabled after a refused
        ' routing.
        f.cmdCont2.PerformClick()
    End Sub

    Private Sub AddLine(ByVal f As frmOrderM, ByVal name As String, ByVal type As String, ByVal qty As String)
        f.sugName.Text = name
        f.sugName1.Text = type
        ' The description is built from the type, so "מוט" gives "תאור מוט", which frmSeeM lists
        ' back.
        f.sugName2.Text = "תאור " & type
        f.sugDet.Text = "10x20"
        f.Qty.Text = qty
        f.cmdMOk.PerformClick()
    End Sub

    Private Sub Save(ByVal f As frmOrderM)
        OnMsgBox(DialogResult.Yes)
        f.cmdOk.PerformClick()
        Application.DoEvents()
    End Sub

    ' Activates a list line as a double-click does; FrmDocLine's button gives the answer.
    Private Sub OnLine(ByVal f As frmOrderM, ByVal index As Integer, ByVal answer As Func(Of FrmDocLine, Button))
        f.OrderList.FocusedItem = f.OrderList.Items(index)
        OnDialog(Of FrmDocLine)(Sub(d) answer(d).PerformClick())
        ' OnItemActivate is protected, so reflection calls it; the FrmDocLine answer is set just
        ' before.
        GetType(ListView).GetMethod("OnItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.OrderList, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub UnsavedOrderIsKeptAndAFailedSaveIsNotOfferedAgain()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N200")
               AddLine(f, "פלדה", "מוט", "2")
               ' Declining keeps f open with its line, so the later Save still has it to write.
               CloseDecliningTheSave(f)
               Assert.Equal(1, f.OrderList.Items.Count)
               ' The head is saved, the lines fail: the screen closes without asking to save again.
               Exec("DROP TABLE YAAF_OrderMDet")
               Save(f)
               Assert.DoesNotContain(f, MainForm.MdiChildren)
               ' The one save question is the one declined before the table was dropped.
               Assert.Equal(1, Messages.Where(Function(m) m = "נתונים לא נשמרו" & vbCr & "האם לשמור?").Count())
               Assert.Equal(1, Query("SELECT * FROM YAAF_OrderMHead").Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub OrderOfTwoMaterialLinesIsSavedAndBrowsed()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Assert.Equal("900000001", f.orderNum.Text)
               OnDialog(Of frmAddNote)(Sub(n)
                                           n.TextBox1.Text = "דחוף"
                                           n.cmdOk.PerformClick()
                                       End Sub)
               f.cmdNote.PerformClick()
               Routing(f, "N100")
               AddLine(f, "אלומיניום", "פח", "7")
               ' cmdCont3 comes before choosing the second routing on the same order.
               f.cmdCont3.PerformClick()
               Routing(f, "N200")
               AddLine(f, "פלדה", "מוט", "2")
               Save(f)
               Assert.DoesNotContain(f, MainForm.MdiChildren)

               Dim head = Query("SELECT * FROM YAAF_OrderMHead")
               ' The note from frmAddNote is saved on the head row as headNote.
               Assert.Equal("דחוף", head.Rows(0)("headNote").ToString())
               Dim rows = Query("SELECT * FROM seeOrderM WHERE orderDate='2024-03-05 00:00:00' ORDER BY NituvNum")
               Assert.Equal(2, rows.Rows.Count)
               Dim r = rows.Rows(0)
               ' For N100, av is N200, the routing of its next assembly A2; cust and CustOrder
               ' come from work data and spk is "לקוח".
               Assert.Equal({"900000001", "אלומיניום", "פח", "תאור פח", "10x20", "W1", "A1", "N100", "N200", "לקוח א", "PO7", "לקוח"},
                            {r("orderNum"), r("sugName"), r("sugName1"), r("sugName2"), r("sugDet"), r("workNum"), r("itemNum"), r("NituvNum"), r("av"), r("cust"), r("CustOrder"), r("spk")}.Select(Function(v) v.ToString()).ToArray())
               Assert.Equal({7.0, 3, 0}, {CDbl(r("qty")), CDbl(r("line")), CDbl(r("CloseRec"))})
               ' N200 has no next assembly, so its av is empty.
               Assert.Equal("", rows.Rows(1)("av").ToString())

               Dim seeM = OpenFromToolbar(Of frmSeeM)("seem")
               ' Both lists come back as מוט then פח, the reverse of the order the lines were
               ' entered in.
               Assert.Equal({"מוט", "פח"}, DirectCast(seeM.sugName1.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString()).ToArray())
               Assert.Equal({"תאור מוט", "תאור פח"}, DirectCast(seeM.sugName2.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString()).ToArray())
               ' MenuMOpenRec_Click is public and called directly; both saved lines are open, so
               ' two rows are bound.
               MainForm.MenuMOpenRec_Click(Nothing, EventArgs.Empty)
               Dim openLines = MainForm.MdiChildren.OfType(Of frmSeeMopenLines)().Last()
               Assert.Equal(2, openLines.BindingNavigator1.BindingSource.Count)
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
               Assert.Contains("לא נמצא מס ניתוב N999 עם כמות R/C", Messages)
               Assert.Contains("לא נמצא מס ניתוב N300 עם כמות R/C", Messages)
               Assert.False(f.sugName.Enabled)
               Routing(f, "N200")
               Assert.True(f.sugName.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub LineNoteAndQuantityAreEditedThroughFrmDocLine()
        Ui(Sub()
               StartProgram()
               WorkData()
               Dim f = NewOrder()
               Routing(f, "N200")
               AddLine(f, "פלדה", "מוט", "2")
               AddLine(f, "נחושת", "צינור", "1")
               ' The last line added is listed first, so index 0 is נחושת; deleting it leaves פלדה
               ' at index 0.
               OnLine(f, 0, Function(d) d.CmdDel)
               ' The note answer is set before cmdNotes opens frmAddNote; the note is saved as
               ' DetNote.
               OnDialog(Of frmAddNote)(Sub(n)
                                           n.TextBox1.Text = "לחתוך"
                                           n.cmdOk.PerformClick()
                                       End Sub)
               OnLine(f, 0, Function(d) d.cmdNotes)
               OnLine(f, 0, Function(d) d.CmdEdit)
               ' CmdEdit loads the line back with sugName locked, so only the quantity changes.
               Assert.False(f.sugName.Enabled)
               f.Qty.Text = "9"
               ' cmdMOk replaces the edited line's quantity: one row with 9 is saved, not a second
               ' line.
               f.cmdMOk.PerformClick()
               Save(f)
               Dim r = Query("SELECT * FROM seeOrderM").Rows
               Assert.Equal(1, r.Count)
               Assert.Equal({"פלדה", "9", "לחתוך"}, {r(0)("sugName").ToString(), r(0)("qty").ToString(), r(0)("DetNote").ToString()})
           End Sub)
    End Sub

    <Fact>
    Public Sub OrderNumberFollowsExistingOrders()
        Ui(Sub()
               StartProgram()
               WorkData()
               ' The next order number follows the stored 900000041.
               Exec("INSERT INTO YAAF_OrderMHead (ID, orderNum, orderDate) VALUES (41, '900000041', '2024-01-01 00:00:00')")
               Dim f = NewOrder()
               Assert.Equal("900000042", f.orderNum.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub EachLineGetsANewMaterialCode()
        Ui(Sub()
               StartProgram()
               WorkData()
               ' With the code index at 500, the two saved lines take codes 501 and 502.
               Exec("INSERT INTO OBTANO_COUNTM_INDEX (ID, DateTimeKey) VALUES (500, 'x')")
               Dim f = NewOrder()
               Routing(f, "N200")
               AddLine(f, "פלדה", "מוט", "2")
               AddLine(f, "נחושת", "צינור", "1")
               Save(f)
               Assert.Equal({"501", "502"}, Query("SELECT Mcode FROM YAAF_OrderMDet ORDER BY Mcode").Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString()).ToArray())
           End Sub)
    End Sub
End Class
