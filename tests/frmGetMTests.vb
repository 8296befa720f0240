''' <summary>Receive material (frmGetM) against a saved material order.</summary>
Public Class frmGetMTests
    ''' <summary>Work data and a material order of one line (routing N1, qty ordered); its RECID.</summary>
    Private Function SeedOrder(ByVal qty As Double) As Long
        ' Work data for routing N1 with an R/C quantity of 1; the order line below reuses its
        ' routing, work number, item and customer.
        Exec("INSERT INTO [נתוני עבודה] ([מס ניתוב], [מס עבודה], [מספר פריט], [לקוח], [כמ R/C]) VALUES (?, ?, ?, ?, ?)", "N1", "W1", "P1", "CUST", 1)
        Exec("INSERT INTO YAAF_OrderMHead (orderNum, orderDate, ID_DATE) VALUES (?, ?, ?)", "900000001", "2024-05-01 00:00:00", "2024-05-01 00:00:00")
        ' The single order line starts open (CloseRec 0) with the quantity asked for: of 10, a
        ' receipt of 4 leaves it open and a further 6 reaches 10.
        Exec("INSERT INTO YAAF_OrderMDet (ID, Mcode, sugName, NituvNum, workNum, itemNum, qty, cust, CloseRec) VALUES (1, 7, ?, 'N1', 'W1', 'P1', ?, 'CUST', 0)", "אלומיניום", qty)
        ' max(RECID) gives the highest RECID in the table, taken here as the line just inserted;
        ' the lot test compares it with the RECID stored on the receipt line.
        Return CLng(Query("select max(RECID) as r from YAAF_OrderMDet").Rows(0)("r"))
    End Function

    ''' <summary>A receipt of one line of routing N1 on day d, entered as a user would.</summary>
    Private Function Entered(ByVal d As Date, ByVal qty As String, ByVal lot As String) As frmGetM
        Dim f = OpenFromToolbar(Of frmGetM)("getm")
        ' The calendar answer is given before cmdCalendar is clicked, so the receipt takes date d.
        OnCalendar(d)
        f.cmdCalendar.PerformClick()
        f.NituvNum.Text = "N1"
        Dim headerChose As DialogResult = DialogResult.None
        OnDialog(Of frmGetMorderByNituv)(Sub(p)
                                             ' With no order line listed for N1, the picker is
                                             ' closed without a choice instead of reading Rows(0)
                                             ' of an empty grid.
                                             If p.DataGridView1.Rows.Count = 0 Then p.Close() : Return
                                             ' A header cell (row -1) chooses no order line.
                                             HeaderDoubleClick(p.DataGridView1)
                                             headerChose = p.DialogResult
                                             p.DataGridView1.CurrentCell = p.DataGridView1.Rows(0).Cells("qty")
                                             ' OnCellDoubleClick is protected, so it is reached by
                                             ' reflection; the arguments name column 0, row 0, the
                                             ' first listed order line.
                                             GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.DataGridView1, {New DataGridViewCellEventArgs(0, 0)})
                                         End Sub)
        f.cmdFindLine.PerformClick()
        Assert.Equal(DialogResult.None, headerChose)
        f.Qty.Text = qty
        f.lotNum.Text = lot
        ' The note is built from the lot, so L77 reads back as "note L77" in seeGetMDet.
        f.RecNote.Text = "note " & lot
        f.cmdLineOk.PerformClick()
        Return f
    End Function

    ''' <summary>The receipt entered as Entered does, saved.</summary>
    Private Sub Receive(ByVal d As Date, ByVal qty As String, ByVal lot As String)
        Dim f = Entered(d, qty, lot)
        OnMsgBox(DialogResult.Yes)
        f.cmdOk.PerformClick()
        ' DoEvents handles pending window messages, so the closing of f after the save has taken
        ' effect before f is looked for among the MDI children.
        Application.DoEvents()
        Assert.DoesNotContain(f, MainForm.MdiChildren)
    End Sub

    <Fact>
    Public Sub ReceiptWithLotReadsBackThroughSeeGetMDetAndSumGetM()
        Ui(Sub()
               StartProgram()
               Dim recId = SeedOrder(10)
               Receive(#5/2/2024#, "4", "L77")
               Dim det = Query("select * from seeGetMDet")
               Assert.Equal(1, det.Rows.Count)
               Assert.Equal("L77", det.Rows(0)("lotNum"))
               Assert.Equal(4.0, CDbl(det.Rows(0)("qty")))
               ' orderqty is the 10 ordered in SeedOrder, beside the 4 received.
               Assert.Equal(10.0, CDbl(det.Rows(0)("orderqty")))
               Assert.Equal("900000001", det.Rows(0)("orderNum"))
               Assert.Equal("note L77", det.Rows(0)("RecNote"))
               ' The receipt line keeps the RECID of the order line it was received against.
               Assert.Equal(recId, CLng(Query("select RECID from YAAF_GetMDocDet").Rows(0)(0)))
               ' Material > עיון, receipt sums by LOT.
               Dim seeM = OpenFromToolbar(Of frmSeeM)("seem")
               ' With LotRadio checked, L77 in GetMDet is searched as a lot; one sums window with
               ' one row of 4 is expected.
               seeM.LotRadio.Checked = True
               seeM.GetMDet.Text = "L77"
               seeM.cmdFindGetMDet.PerformClick()
               Dim sums = MainForm.MdiChildren.OfType(Of FrmSumGetMDet)().Single()
               Assert.Equal(1, sums.DataGridView1.Rows.Count)
               Assert.Equal(4.0, CDbl(sums.DataGridView1.Rows(0).Cells("sumqty").Value))
               Assert.DoesNotContain(Messages, Function(m) m.Contains("התקלה"))
           End Sub)
    End Sub

    <Fact>
    Public Sub UnsavedReceiptIsKeptAndAFailedSaveIsNotRepeated()
        Ui(Sub()
               StartProgram()
               SeedOrder(10)
               Dim f = Entered(#5/2/2024#, "4", "L1")
               ' Declining the save leaves f open with its entered line, so cmdOk can still save
               ' it below.
               CloseDecliningTheSave(f)
               ' The head is saved, the lines fail: the list is cleared, so the document is not saved again.
               Exec("DROP TABLE YAAF_GetMDocDet")
               OnMsgBox(DialogResult.Yes)
               f.cmdOk.PerformClick()
               Assert.Equal(0, f.GetList.Items.Count)
               Assert.Equal(1, Query("SELECT * FROM YAAF_GetMDocHead").Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub PartialReceiptKeepsTheLineOpenAndAFullOneClosesIt()
        Ui(Sub()
               StartProgram()
               SeedOrder(10)
               Receive(#5/2/2024#, "4", "L1")
               ' After 4 of 10 the line stays open and SeeOrderM still lists it.
               Assert.Equal(0L, CLng(Query("select CloseRec from YAAF_OrderMDet").Rows(0)(0)))
               Assert.Equal(1, Query("select * from SeeOrderM where CloseRec=0 And qty>0").Rows.Count)
               Receive(#5/3/2024#, "6", "L2")
               ' 4 + 6 = 10 meets the ordered quantity, so CloseRec becomes 1 and SeeOrderM no
               ' longer lists the line as open.
               Assert.Equal(1L, CLng(Query("select CloseRec from YAAF_OrderMDet").Rows(0)(0)))
               Assert.Equal(0, Query("select * from SeeOrderM where CloseRec=0 And qty>0").Rows.Count)
           End Sub)
    End Sub
End Class
