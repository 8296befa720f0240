Imports System.IO

''' <summary>A screen's Excel button exports its grid (writexls) to today's file in XlsPath.</summary>
Public Class ExcelTests

    Private Function OrderLines(ByVal orderNum As String) As FrmOrderHDet
        ' The SQL text and the title are built from orderNum and handed straight to
        ' seeFrmOrderHDet.
        seeFrmOrderHDet("select * from seeOrderH where orderNum='" & orderNum & "'", "שורות להזמנה " & orderNum, Nothing)
        Application.DoEvents()
        Return MainForm.MdiChildren.OfType(Of FrmOrderHDet)().Last()
    End Function

    <Fact>
    Public Sub ExcelButtonWritesTheGridToTodaysFiles()
        Ui(Sub()
               StartProgram()
                              Exec("INSERT INTO YAAF_OrderHHead (orderNum, orderDate) VALUES ('900000001', '2024-03-05 00:00:00')")
               ' The ? placeholders take hardNum and Qty in order; both rows join header ID 1.
               Dim ins As String = "INSERT INTO YAAF_OrderHDet (ID, hardNum, workNum, NituvNum, Qty, itemNum, cust, spk) VALUES (1, ?, 'W1', 'N1', ?, 'A1', 'לקוח', 'לקוח')"
               Exec(ins, "H1", 3)
               Exec(ins, "H2", 5)
               Dim f = OrderLines("900000001")
               f.cmdXLS.PerformClick()
               ' The file is named after today's date as dd_MM_yy inside XlsPath.
               Dim name As String = Path.Combine(XlsPath, Format(Now, "dd_MM_yy"))
               Dim lines = File.ReadAllLines(name & ".xls")
               Assert.Equal(f.Text, lines(0))
               Assert.Equal("שורות להזמנה 900000001", lines(2))
               Assert.Equal(String.Join(vbTab, f.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText)), lines(4))
               Assert.StartsWith("900000001" & vbTab, lines(5))
               Assert.Contains(vbTab & "H1" & vbTab & "W1" & vbTab & "A1", lines(5))
               Assert.Contains(vbTab & "H2" & vbTab, lines(6))
               Assert.Equal("", lines(7))
               Assert.Equal("סה""כ שורות 2", lines(8))

               ' The second export of the day takes the next free name.
               f.cmdXLS.PerformClick()
               ' The repeat export writes the same content to ".1.xls" rather than overwrite.
               Assert.Equal(lines, File.ReadAllLines(name & ".1.xls"))

               ' frmSeeHOpenLines exports with firstCol False: its first column (OHLineID) is left out.
               MainForm.MenuOpenLines_Click(Nothing, EventArgs.Empty)
               Application.DoEvents()
               ' This third export of the day goes to ".2.xls"; its header starts at the order
               ' column because the first column is skipped.
               MainForm.MdiChildren.OfType(Of frmSeeHOpenLines)().Last().cmdXLS.PerformClick()
               lines = File.ReadAllLines(name & ".2.xls")
               Assert.StartsWith("הזמנה" & vbTab & "תאריך" & vbTab, lines(4))
               Assert.StartsWith("900000001" & vbTab, lines(5))
               Assert.Equal("סה""כ שורות 2", lines(8))
           End Sub)
    End Sub

    <Fact>
    Public Sub EmptyGridIsNotExported()
        Ui(Sub()
               StartProgram()
               ' An empty grid gets the no-rows message and leaves XlsPath without any file.
               OrderLines("none").cmdXLS.PerformClick()
               Assert.Contains("אין שורות ליצוא", Messages)
               Assert.Empty(Directory.GetFiles(XlsPath))
           End Sub)
    End Sub
End Class
