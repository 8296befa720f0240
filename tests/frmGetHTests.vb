Imports System.Reflection

''' <summary>Receive hardware (frmGetH) against a saved hardware order.</summary>
Public Class frmGetHTests
    Const Order As String = "900000001"

    ''' <summary>
    ''' Work data (N1's next assembly PA is routing NA) and a saved order, as frmOrderH writes it:
    ''' H1 x10 on N1 with its parent row, H2 x5 on N2.
    ''' </summary>
    Private Sub SavedOrder()
        Exec("INSERT INTO [נתוני עבודה] ([מס ניתוב], [מס עבודה], [מספר פריט], [הרכבה הבאה], [כמ R/C]) VALUES ('N1','W1','P1','PA',1), ('NA','W1','PA','',1), ('N2','W1','P2','',1)")
        Exec("INSERT INTO YAAF_OrderHHead (orderNum, orderDate, ID_DATE) VALUES (?, '2024-05-01 00:00:00', '2024-05-01 00:00:00')", Order)
        Exec("INSERT INTO YAAF_OrderHDet (ID, hardNum, workNum, NituvNum, Qty, cust) VALUES (1,'H1','W1','N1',10,'C'), (1,'H2','W1','N2',5,'C')")
        Exec("INSERT INTO YAAF_OrderHNotes (Av, Son, hardNum, workNum, orderNum) VALUES ('NA','N1','H1','W1',?)", Order)
        UpdObtanoOrderH()
    End Sub

    ''' <summary>A receipt dated d, each line {routing, part, qty} picked in frmGetHorderByNituv.</summary>
    Private Function Entered(ByVal d As Date, ByVal ParamArray lines()() As String) As frmGetH
        Dim f = OpenFromToolbar(Of frmGetH)("geth")
        OnCalendar(d)
        f.cmdCalendar.PerformClick()
        For Each l In lines
            f.NituvNum.Text = l(0)
            Dim headerChose As DialogResult = DialogResult.None
            OnDialog(Of frmGetHorderByNituv)(Sub(p)
                                                 Dim g = p.DataGridView1
                                                 ' A header cell (row -1) chooses no order line.
                                                 HeaderDoubleClick(g)
                                                 headerChose = p.DialogResult
                                                 g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("hardNum").Value) = l(1)).Cells("hardNum")
                                                 GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, g.CurrentCell.RowIndex)})
                                             End Sub)
            f.cmdFindLine.PerformClick()
            Assert.Equal(DialogResult.None, headerChose)
            f.Qty.Text = l(2)
            f.RecNote.Text = "note " & l(1)
            f.cmdLineOk.PerformClick()
        Next
        Return f
    End Function

    ''' <summary>The receipt entered as Entered does, saved.</summary>
    Private Sub Receive(ByVal d As Date, ByVal ParamArray lines()() As String)
        Dim f = Entered(d, lines)
        OnMsgBox(DialogResult.Yes)
        f.cmdOk.PerformClick()
        Assert.False(Messages.Any(Function(m) m.StartsWith("התקלה")), String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub ReceiptOfTwoLinesIsSavedAndShown()
        Ui(Sub()
               StartProgram()
               SavedOrder()
               Receive(#5/2/2024#, {"N1", "H1", "4"}, {"N2", "H2", "5"})
               Dim det = Query("select * from seeGetHDet order by hardNum")
               Assert.Equal(2, det.Rows.Count)
               Assert.Equal(#5/2/2024#, CDate(det.Rows(0)("GetDocDate")))
               Assert.Equal({"N1", "H1", "4", "10", "W1", Order, "note H1"}, {"nituvNum", "hardNum", "qty", "orderqty", "workNum", "orderNum", "RecNote"}.Select(Function(c) det.Rows(0)(c).ToString))
               Assert.Equal({"N2", "H2", "5", "5"}, {"nituvNum", "hardNum", "qty", "orderqty"}.Select(Function(c) det.Rows(1)(c).ToString))
               Dim sums = Query("select hardNum, sumqty, qty from SumGetH order by hardNum")
               Assert.Equal({"H1 4 10", "H2 5 5"}, sums.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1) & " " & r(2)))
               ' The order markers are rebuilt: N1's line is still open, N2's is full.
               Assert.Equal(Order & ",", Marker("יעף הז קשיחים", "N1"))
               Assert.Equal("", Marker("יעף הז קשיחים", "N2"))
           End Sub)
    End Sub

    <Fact>
    Public Sub UnsavedReceiptIsKeptAndAFailedSaveIsNotRepeated()
        Ui(Sub()
               StartProgram()
               SavedOrder()
               Dim f = Entered(#5/2/2024#, {"N2", "H2", "5"})
               CloseDecliningTheSave(f)
               ' The head is saved, the lines fail: the list is cleared, so the document is not saved again.
               Exec("DROP TABLE YAAF_GethDocDet")
               OnMsgBox(DialogResult.Yes)
               f.cmdOk.PerformClick()
               Assert.Equal(0, f.GetList.Items.Count)
               Assert.Equal(1, Query("SELECT * FROM YAAF_GethDocHead").Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub ParentAssemblyMarkerFollowsItsPart()
        Ui(Sub()
               StartProgram()
               SavedOrder()
               ' A second order, H3 x2 on N1, with its parent row on the same parent NA.
               Exec("INSERT INTO YAAF_OrderHHead (orderNum, orderDate, ID_DATE) VALUES ('900000002', '2024-05-01 00:00:00', '2024-05-01 00:00:00')")
               Exec("INSERT INTO YAAF_OrderHDet (ID, hardNum, workNum, NituvNum, Qty, cust) VALUES (2,'H3','W1','N1',2,'C')")
               Exec("INSERT INTO YAAF_OrderHNotes (Av, Son, hardNum, workNum, orderNum) VALUES ('NA','N1','H3','W1','900000002')")
               Receive(#5/2/2024#, {"N1", "H1", "4"})
               Assert.Equal("*" & Order, Marker("יעף קב קשיחים", "NA"))
               Receive(#5/2/2024#, {"N1", "H3", "1"})
               Assert.Equal("*900000001,*900000002", Marker("יעף קב קשיחים", "NA"))
               Assert.Equal(2, Query("select * from YAAF_OrderHNotes").Rows.Count)
               Receive(#5/3/2024#, {"N1", "H1", "6"})
               Assert.Equal(1, Query("select * from YAAF_OrderHNotes").Rows.Count)
               Assert.Equal("*900000002,900000001", Marker("יעף קב קשיחים", "NA"))
               Receive(#5/3/2024#, {"N1", "H3", "1"})
               Assert.Equal(0, Query("select * from YAAF_OrderHNotes").Rows.Count)
               Assert.Equal("900000001,900000002", Marker("יעף קב קשיחים", "NA"))
               ' An entry is removed whole, never from a longer order number that begins the same.
               Exec("UPDATE [נתוני עבודה] SET [יעף קב קשיחים]='*123,*12' WHERE [מס ניתוב]='NA'")
               Exec("INSERT INTO YAAF_OrderHNotes (Av, Son, hardNum, workNum, orderNum) VALUES ('NA','N1','H1','W1','12')")
               UpdateAvGETHstr("YAAF_OrderHNotes", "N1", "12", "")
               Assert.Equal("*123,12", Marker("יעף קב קשיחים", "NA"))
           End Sub)
    End Sub
End Class
