''' <summary>Browse and open-line screens, their result screens and the views they read.</summary>
Public Class BrowseTests
    Implements IDisposable

    ' Screens left open are finalized at exit after the display is gone, which fails the run.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit builds a new instance for each test and disposes it afterwards, so every screen a
        ' test opened is closed here; the call goes through Ui because the forms belong to the UI
        ' thread.
        Ui(Sub() MainForm.menuCloseAllWindows_Click(Nothing, EventArgs.Empty))
    End Sub

    ' Hardware: order 900000001 (5 Mar) N100 (H1, 5), N200 (H2, 3); order 900000002 (6 Mar) N300 (H1, 4).
    ' Receipts: doc 1 (10 Mar) N100 2, N200 3; doc 2 (11 Mar) N100 1: N100 partial, N200 full, N300 none.
    ' Material order 900000001: RECID 1 N100 qty 10 (LOT L1 4 + L2 6: full), 2 N200 qty 4 (L3 1), 3 N300 closed.
    Private Sub Start()
        ' StartProgram rebuilds the database from its scripts, so the inserts below land in empty
        ' tables.
        StartProgram()
        Exec("INSERT INTO YAAF_OrderHHead (ID, orderNum, orderDate) VALUES (1,'900000001','2024-03-05 00:00:00'),(2,'900000002','2024-03-06 00:00:00')")
        ' Detail rows join their header by ID. Order 1 (900000001) gets two lines and order 2 gets
        ' one, so H1 and W1 appear in both orders.
        Exec("INSERT INTO YAAF_OrderHDet (ID, hardNum, workNum, NituvNum, Qty, cust, spk) VALUES (1,'H1','W1','N100',5,'Alpha','Beta'),(1,'H2','W2','N200',3,'Gamma','IXVIRO-Dan'),(2,'H1','W1','N300',4,'Alpha','Delta')")
        Exec("INSERT INTO YAAF_GethDocHead (ID, GetDocDate) VALUES (1,'2024-03-10 00:00:00'),(2,'2024-03-11 00:00:00')")
        ' Receipt lines name their order by orderNum, hardNum and nituvNum, not by ID. N100
        ' receives 2+1=3 of its 5, N200 receives 3 of 3, and N300 receives nothing.
        Exec("INSERT INTO YAAF_GethDocDet (ID, orderNum, hardNum, nituvNum, qty) VALUES (1,'900000001','H1','N100',2),(1,'900000001','H2','N200',3),(2,'900000001','H1','N100',1)")
        Exec("INSERT INTO YAAF_OrderMHead (ID, orderNum, orderDate) VALUES (1,'900000001','2024-03-05 00:00:00')")
        ' CloseRec 1 marks N300's material line as closed. Mcode 502 belongs to the N200 line,
        ' which the Gcode search below relies on.
        Exec("INSERT INTO YAAF_OrderMDet (ID, Mcode, sugName1, NituvNum, workNum, qty, cust, CloseRec) VALUES (1,501,'sheet','N100','W1',10,'Alpha',0),(1,502,'bar','N200','W2',4,'Gamma',0),(1,503,'tube','N300','W1',2,'Alpha',1)")
        Exec("INSERT INTO YAAF_GetMDocHead (ID, GetDocDate) VALUES (1,'2024-03-10 00:00:00')")
        ' RECID points at the material order line. N100 gets 4+6=10 of its 10, N200 gets 1 of its
        ' 4, and lots L1 to L3 are the ones the lot searches look for.
        Exec("INSERT INTO YAAF_GetMDocDet (ID, RECID, nituvNum, lotNum, qty) VALUES (1,1,'N100','L1',4),(1,1,'N100','L2',6),(1,2,'N200','L3',1)")
    End Sub

    ''' <summary>
    ''' Opens the screen through the main toolbar item whose Tag is tag, and returns the last T
    ''' among the MDI children.
    ''' </summary>
    Private Function Open(Of T As Form)(ByVal tag As String) As T
        Return OpenFromToolbar(Of T)(tag)
    End Function

    Private Function Click(Of T As Form)(ByVal b As Button) As T
        ' Pressing the button opens a result screen. DoEvents lets it load before the lookup, and
        ' the last T in MdiChildren is taken as the screen just opened.
        b.PerformClick()
        Application.DoEvents()
        Return MainForm.MdiChildren.OfType(Of T)().Last()
    End Function

    ' A grid column's values as the screen shows them.
    Private Function Col(ByVal f As Form, ByVal name As String) As String()
        ' Reads the first grid among the form's direct controls. FormattedValue gives text as
        ' displayed, so dates compare as "11/03/2024" and an empty cell as "".
        Dim g = f.Controls.OfType(Of DataGridView)().First()
        Return g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).FormattedValue)).ToArray()
    End Function

    ' Double-clicks a row; when a choice is given, frmOrderSeeQ is answered with that button.
    Private Function DoubleClick(Of T As Form)(ByVal f As Form, ByVal row As Integer, Optional ByVal choice As Func(Of frmOrderSeeQ, Button) = Nothing) As T
        Dim g = f.Controls.OfType(Of DataGridView)().First()
        ' The answer must be queued before the double-click, because the handler shows
        ' frmOrderSeeQ modally and the polling timer answers it from that dialog's loop.
        If choice IsNot Nothing Then OnDialog(Of frmOrderSeeQ)(Sub(d) choice(d).PerformClick())
        Try
            ' Selecting the row's last visible cell moves CurrentCell onto the row; the assert
            ' below checks that the move took effect.
            g.CurrentCell = g.Rows(row).Cells(g.Columns.Cast(Of DataGridViewColumn)().Last(Function(c) c.Visible).Index)
        Catch ex As ArgumentOutOfRangeException ' Mono's grid with frozen columns, after the cell has moved
        End Try
        Assert.Equal(row, g.CurrentCell.RowIndex)
        ' OnCellDoubleClick is protected, so it is called by reflection. This raises
        ' CellDoubleClick for column 0 of the row, as a real double-click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, row)})
        Application.DoEvents()
        ' LastOrDefault lets a caller that expects no new screen pass Of Form and ignore the
        ' result without a failure.
        Return MainForm.MdiChildren.OfType(Of T)().LastOrDefault()
    End Function

    Private Sub OnInput(ByVal text As String)
        ' Queues the answer for the next frmInputBox, so it has to be called before the click that
        ' shows the box.
        OnDialog(Of frmInputBox)(Sub(b)
                                     b.TextBox1.Text = text
                                     b.cmdOk.PerformClick()
                                 End Sub)
    End Sub

    <Fact>
    Public Sub HardwareOrdersByDateNumberAndList()
        Ui(Sub()
               Start()
               Dim s = Open(Of frmSeeH)("seeh")
               ' With the date radio checked, the search asks for a date through frmCalendar; 5
               ' Mar matches order 900000001 only, whose countLines is 2 (N100, N200).
               OnCalendar(New Date(2024, 3, 5))
               s.OrderDateRadio.Checked = True
               Dim heads = Click(Of FrmOrderHead)(s.cmdFinfOrderHead)
               Assert.Equal({"900000001"}, Col(heads, "orderNum"))
               Assert.Equal({"2"}, Col(heads, "countLines"))
               ' A row added behind the screen's back shows only after Refresh reruns its query;
               ' the higher number comes first.
               Exec("INSERT INTO YAAF_OrderHHead (ID, orderNum, orderDate) VALUES (3,'900000003','2024-03-05 00:00:00')")
               heads.cmdRefresh.PerformClick()
               Assert.Equal({"900000003", "900000001"}, Col(heads, "orderNum"))
               ' After the refresh, row 1 is 900000001, so its lines are N100 and N200.
               Dim lines = DoubleClick(Of FrmOrderHDet)(heads, 1)
               Assert.Equal({"N100", "N200"}, Col(lines, "nituvNum"))
               ' A search by number skips the header screen and opens the order's lines directly.
               s.OrderNumRadio.Checked = True
               s.orderHead.Text = "900000002"
               Assert.Equal({"N300"}, Col(Click(Of FrmOrderHDet)(s.cmdFinfOrderHead), "nituvNum"))
               ' The list ignores the date and shows all three orders, highest number first.
               Assert.Equal({"900000003", "900000002", "900000001"}, Col(Click(Of FrmOrderHead)(s.cmdListOrderH), "orderNum"))
           End Sub)
    End Sub

    <Fact>
    Public Sub OrderLinesByKeyAndByContainedText()
        Ui(Sub()
               Start()
               Dim s = Open(Of frmSeeH)("seeh")
               ' H1 is on N100 in order 1 and on N300 in order 2; totalQty shows their Qty values,
               ' 5 and 4.
               s.HardRadio.Checked = True
               s.orderDet.Text = "H1"
               Dim lines = Click(Of FrmOrderHDet)(s.cmdFindOrderDet)
               Assert.Equal({"N100", "N300"}, Col(lines, "nituvNum"))
               Assert.Equal({"5", "4"}, Col(lines, "totalQty"))
               ' spk is matched by contained text: "IXVIRO" is part of N200's spk value only.
               s.spkRadio.Checked = True
               s.orderDet.Text = "IXVIRO"
               Assert.Equal({"N200"}, Col(Click(Of FrmOrderHDet)(s.cmdFindOrderDet), "nituvNum"))
               Dim m = Open(Of frmSeeM)("seem")
               ' The combo lists the distinct sugName1 values sorted, so index 1 below is "sheet",
               ' which is on N100.
               Assert.Equal({"bar", "sheet", "tube"}, DirectCast(m.sugName1.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToArray())
               m.Sug1Radio.Checked = True
               m.sugName1.SelectedIndex = 1
               Assert.Equal({"N100"}, Col(Click(Of FrmOrderMDet)(m.cmdFindOrderDet), "nituvNum"))
               m.custRadio.Checked = True
               ' "lph" is inside "Alpha", so closed N300 is found too: this search does not skip
               ' closed lines.
               m.orderDet.Text = "lph"
               Assert.Equal({"N100", "N300"}, Col(Click(Of FrmOrderMDet)(m.cmdFindOrderDet), "nituvNum"))
           End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptsByDateAndListAndTheirSums()
        Ui(Sub()
               Start()
               Dim s = Open(Of frmSeeH)("seeh")
               ' Only doc 1 has 10 Mar. The orderNum column holds the receipt doc ID here, and
               ' countLines is its 2 lines.
               OnCalendar(New Date(2024, 3, 10))
               s.cmdGetCalendar.PerformClick()
               Dim docs = Click(Of FrmOrderHead)(s.cmdFinfGetHead)
               Assert.Equal({"1"}, Col(docs, "orderNum"))
               Assert.Equal({"2"}, Col(docs, "countLines"))
               ' Refreshing a receipt list keeps its rows and must not show any message.
               docs.cmdRefresh.PerformClick()
               Assert.Equal({"1"}, Col(docs, "orderNum"))
               Assert.Empty(Messages)
               Dim lines = DoubleClick(Of FrmSeeGetHDet)(docs, 0)
               Assert.Equal({"N100", "N200"}, Col(lines, "nituvNum"))
               ' Each value pair is the received quantity on this doc over the ordered quantity:
               ' N100 has 2 of 5 and N200 has 3 of 3.
               Assert.Equal({"2/5", "3/3"}, Col(lines, "qty").Zip(Col(lines, "orderqty"), Function(a, b) a & "/" & b).ToArray())
               ' The receipt list holds every doc, highest ID first.
               Assert.Equal({"2", "1"}, Col(Click(Of FrmOrderHead)(s.cmdlistGetH), "orderNum"))
               s.GetNituvRadio.Checked = True
               s.GetDet.Text = "N100"
               ' N100's sum is 2+1=3 across both docs. Being short of its 5 ordered, the sum cell
               ' is painted pink.
               Dim sums = Click(Of FrmSumGetHDet)(s.cmdFindGetDet)
               Assert.Equal({"3"}, Col(sums, "sumqty"))
               Assert.Equal(Drawing.Color.Pink, sums.DataGridView1.Rows(0).Cells("sumqty").Style.BackColor)
               ' The drill-down shows N100's receipt lines from both docs; the dates are sorted
               ' before comparing, since their row order is not checked.
               Assert.Equal({"11/03/2024", "10/03/2024"}, Col(DoubleClick(Of FrmSeeGetHDet)(sums, 0), "GetDocDate").OrderByDescending(Function(x) x).ToArray())

               Dim m = Open(Of frmSeeM)("seem")
               OnCalendar(New Date(2024, 3, 10))
               m.cmdGetMCalendar.PerformClick()
               ' The material search on 10 Mar finds doc 1; double-clicking it shows all three lot
               ' lines.
               Assert.Equal({"L1", "L2", "L3"}, Col(DoubleClick(Of FrmSeeGetMDet)(Click(Of FrmOrderHead)(m.cmdFinfGetHead), 0), "lotNum"))
               m.LotRadio.Checked = True
               m.GetMDet.Text = "L2"
               ' The lot search sums the received qty for L2, giving 6.
               Dim msum = Click(Of FrmSumGetMDet)(m.cmdFindGetMDet)
               Assert.Equal({"6"}, Col(msum, "sumqty"))
               m.GcodeMRadio.Checked = True
               ' 502 is the Mcode of order line RECID 2 (N200), whose only lot is L3.
               m.GetMDet.Text = "502"
               Assert.Equal({"L3"}, Col(Click(Of FrmSumGetMDet)(m.cmdFindGetMDet), "lotNum"))
           End Sub)
    End Sub

    <Fact>
    Public Sub DrillDownOpensReceiptsAndTheOrdersLines()
        Ui(Sub()
               Start()
               Dim s = Open(Of frmSeeH)("seeh")
               s.orderHead.Text = "900000001"
               ' With neither radio set, the text in orderHead is searched as an order number.
               Dim lines = Click(Of FrmOrderHDet)(s.cmdFinfOrderHead)
               ' cmdGetNituv lists receipts of the row's N100, one line from each doc.
               Dim got = DoubleClick(Of FrmSeeGetHDet)(lines, 0, Function(d) d.cmdGetNituv)
               Assert.Equal({"N100", "N100"}, Col(got, "nituvNum"))
               ' cmdSeeOrder goes from a receipt line back to all lines of its order.
               Dim order = DoubleClick(Of FrmOrderHDet)(got, 0, Function(d) d.cmdSeeOrder)
               Assert.Equal({"N100", "N200"}, Col(order, "nituvNum"))
               ' cmdSeeOrdersWork lists lines sharing work W1 across orders: N100 and N300.
               Dim work = DoubleClick(Of FrmOrderHDet)(order, 0, Function(d) d.cmdSeeOrdersWork)
               Assert.Equal({"N100", "N300"}, Col(work, "nituvNum"))
               ' Receipts for W1 are only N100's two lines, because N300 has none.
               Assert.Equal({"N100", "N100"}, Col(DoubleClick(Of FrmSeeGetHDet)(work, 0, Function(d) d.cmdGetWork), "nituvNum"))

               Dim m = Open(Of frmSeeM)("seem")
               m.orderHead.Text = "900000001"
               Dim mlines = Click(Of FrmOrderMDet)(m.cmdFinfOrderHead)
               ' Row 1 is N200, whose one receipt carries lot L3.
               Dim mgot = DoubleClick(Of FrmSeeGetMDet)(mlines, 1, Function(d) d.cmdGetNituv)
               Assert.Equal({"L3"}, Col(mgot, "lotNum"))
               ' From that receipt, cmdSeeOrdersWork finds the W2 material lines, which are N200
               ' only.
               Assert.Equal({"N200"}, Col(DoubleClick(Of FrmOrderMDet)(mgot, 0, Function(d) d.cmdSeeOrdersWork), "nituvNum"))

               ' A receipt line whose order line is gone has no work or order number; it still opens the choice.
               Exec("INSERT INTO YAAF_GetMDocHead (ID, GetDocDate) VALUES (3,'2024-03-12 00:00:00')")
               ' RECID 9 matches no material order line.
               Exec("INSERT INTO YAAF_GetMDocDet (ID, RECID, nituvNum, lotNum, qty) VALUES (3,9,'N900','L9',1)")
               OnCalendar(New Date(2024, 3, 12))
               m.cmdGetMCalendar.PerformClick()
               Dim lost = DoubleClick(Of FrmSeeGetMDet)(Click(Of FrmOrderHead)(m.cmdFinfGetHead), 0)
               Assert.Equal({"L9"}, Col(lost, "lotNum"))
               Dim shown As String = Nothing
               ' This answer is queued separately from DoubleClick so that it can read the
               ' dialog's fields before cancelling. Cancel opens no screen.
               OnDialog(Of frmOrderSeeQ)(Sub(d)
                                             shown = d.nituvnum.Text & "|" & d.worknum.Text & "|" & d.ordernum.Text
                                             d.cmdcancel.PerformClick()
                                         End Sub)
               DoubleClick(Of Form)(lost, 0)
               Assert.Equal("N900||", shown)
           End Sub)
    End Sub

    <Fact>
    Public Sub OpenHardwareLinesFilterAndEditOneLine()
        Ui(Sub()
               Start()
               ' The menu handler is called directly; the screen opens without a toolbar tag.
               MainForm.MenuOpenLines_Click(Nothing, EventArgs.Empty)
               Dim f = MainForm.MdiChildren.OfType(Of frmSeeHOpenLines)().Last()
               ' Open lines are N100 (partial) and N300 (none); full N200 is left out. sumQty is
               ' the received total, 3 for N100 and empty where nothing arrived.
               Assert.Equal({"N100", "N300"}, Col(f, "NituvNumCol"))
               Assert.Equal({"3", ""}, Col(f, "sumQty"))
               ' "02" matches inside 900000002, leaving N300.
               OnInput("02")
               f.CmdByOrderNum.PerformClick()
               Assert.Equal({"N300"}, Col(f, "NituvNumCol"))
               ' Each filter starts again from all open lines: after the order filter left only
               ' N300, "lph" (in "Alpha") brings both back.
               OnInput("lph")
               f.cmdByCust.PerformClick()
               Assert.Equal({"N100", "N300"}, Col(f, "NituvNumCol"))

               ' A line with a partial receipt is refused and its edit dialog does not open.
               DoubleClick(Of Form)(f, 0)
               Assert.Contains("לא ניתן לעדכן" & vbCrLf & "התקבלה כמות חלקית", Messages)
               ' The harness logs "unanswered: " for a modal form left open, so this message's
               ' absence shows no edit dialog was left waiting.
               Assert.DoesNotContain("unanswered: frmEditOneOH", Messages)

               ' First OK with an empty Qty, then OK with Qty 6; each DialogResult is recorded
               ' after its click.
               Dim results As New List(Of DialogResult)
               OnDialog(Of frmEditOneOH)(Sub(d)
                                             Assert.Equal({"900000002", "N300", "H1", "4"}, {d.orderNum.Text, d.NituvNum.Text, d.HardNum.Text, d.Qty.Text})
                                             d.HardNum.Text = "H9"
                                             d.Qty.Text = ""
                                             d.cmqOk.PerformClick()
                                             results.Add(d.DialogResult)
                                             d.Qty.Text = "6"
                                             d.cmqOk.PerformClick()
                                             results.Add(d.DialogResult)
                                         End Sub)
               ' Row 1 is N300, the line with no receipt, so its edit dialog opens.
               DoubleClick(Of Form)(f, 1)
               Dim r = Query("SELECT hardNum, Qty FROM YAAF_OrderHDet WHERE NituvNum='N300'").Rows(0)
               Assert.Equal({"H9", "6"}, {r(0).ToString(), r(1).ToString()})
               ' A missing field keeps the dialog open; the save closes it with OK.
               Assert.Equal("None OK", String.Join(" ", results))
               ' The screen reloads after the save, so row 1 now shows H9.
               Assert.Equal({"H1", "H9"}, Col(f, "hardNum"))
           End Sub)
    End Sub

    <Fact>
    Public Sub HeaderDoubleClickChoosesNoRow()
        Ui(Sub()
               Start()
               Dim s = Open(Of frmSeeH)("seeh")
               Dim heads = Click(Of FrmOrderHead)(s.cmdListOrderH)
               ' A header double-click arrives with row -1 and must open no screen.
               Dim screens As Integer = MainForm.MdiChildren.Length
               HeaderDoubleClick(heads.DataGridView1)
               Assert.Equal(screens, MainForm.MdiChildren.Length)
               ' Result screens whose query found no rows.
               s.orderHead.Text = "999"
               Dim lines = Click(Of FrmOrderHDet)(s.cmdFinfOrderHead)
               Assert.Empty(Col(lines, "nituvNum"))
               HeaderDoubleClick(lines.DataGridView1)
               Dim m = Open(Of frmSeeM)("seem")
               m.orderHead.Text = "999"
               HeaderDoubleClick(Click(Of FrmOrderMDet)(m.cmdFinfOrderHead).DataGridView1)
               Assert.Equal(screens + 3, MainForm.MdiChildren.Length)
           End Sub)
    End Sub

    <Fact>
    Public Sub OpenMaterialLinesAndOpenHardwareOrders()
        Ui(Sub()
               Start()
               ' N300 is closed by CloseRec and left out. N100 stays even though its lots cover
               ' its full 10.
               MainForm.MenuMOpenRec_Click(Nothing, EventArgs.Empty)
               Dim f = MainForm.MdiChildren.OfType(Of frmSeeMopenLines)().Last()
               Assert.Equal({"N100", "N200"}, Col(f, "nituvNum"))
               ' "amm" lies inside "Gamma", which is N200's customer.
               OnInput("amm")
               f.cmdByCust.PerformClick()
               Assert.Equal({"N200"}, Col(f, "nituvNum"))
               ' Each filter starts from all open lines, so the order filter brings N100 back.
               OnInput("900000001")
               f.CmdByOrderNum.PerformClick()
               Assert.Equal({"N100", "N200"}, Col(f, "nituvNum"))

               MainForm.MenuSeeHOpenHead_Click(Nothing, EventArgs.Empty)
               Dim heads = MainForm.MdiChildren.OfType(Of FrmOrderHead)().Last()
               ' Each order counts one open line: N100 for 900000001 (N200 is full) and N300 for
               ' 900000002. Row 0 is 900000002.
               Assert.Equal({"900000002", "900000001"}, Col(heads, "orderNum"))
               Assert.Equal({"1", "1"}, Col(heads, "countLines"))
               Assert.Equal({"N300"}, Col(DoubleClick(Of FrmOrderHDet)(heads, 0), "nituvNum"))
           End Sub)
    End Sub
End Class
