' Starts the application and holds the shared helpers its screens call. Main checks two marker
' files in the Windows folder, reads two paths from Conf.DAT, then calls GeConf, which reads
' server settings from a local Access file and builds cnString. Most data helpers here open their
' OleDb connections from cnString, so GeConf has to run before any of them. The see* functions
' open detail screens as tabs of MainForm, and the Write* routines export a grid or list to Excel
' or to text. The remaining routines query and update order and work rows, several through
' ExecuteDataLog, which writes each step to the log through addToLog.
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Module Module1
    Public UserAllowUpd As Boolean = True
    ''' <summary>
    ''' Created and shown modally by Main; the see* functions add their tabs and MDI children to it,
    ''' so it must be set before they run.
    ''' </summary>
    Public MainForm As frmMainNew
    ''' <summary>
    ''' docpath and XlsPath come from Conf.DAT, with defaults when they are missing; writexls saves
    ''' its workbooks into XlsPath.
    ''' </summary>
    Public docpath As String
    Public XlsPath As String
    ''' <summary>
    ''' Filled by GeConf from the first Configurations row; Uid and Pwd are also read directly by
    ''' CheckDatabaseExists.
    ''' </summary>
    Public ServerName As String
    Public dbSqlName As String
    Public Uid As String
    Public Pwd As String
    Sub Main()
        Dim tx, tmpStr As String
        ' Main skips get_pass and goes straight to Start only when both marker files exist and the
        ' first item read from conv1.sys equals the fixed text. A mismatch shows a message and
        ' then falls through to get_pass, and so does a missing file.
        If FileExists(Environ("WINDIR") & "\dyfs.sys") = True And FileExists(Environ("WINDIR") & "\conv1.sys") = True Then
            FileOpen(1, Environ("WINDIR") & "\conv1.sys", OpenMode.Input)
            Input(1, tmpStr)
            FileClose(1)
            If tmpStr <> "_ _jyj_ 8986 ddrt ____ּbjhcj8768r7jh   jyd  _" Then
                frmMsgbox.msg.Text = "עותק לא חוקי"
                frmMsgbox.ShowDialog()
            Else
                GoTo Start
            End If

        End If
        ' End stops the whole process when get_pass returns False, so no form is shown.
        If Not (get_pass()) Then
            End
        End If
        ' After a passed check both marker files are rewritten, and conv1.sys gets the exact text
        ' compared above, so the next start takes the shortcut at the top.
        FileOpen(1, Environ("WINDIR") & "\dyfs.sys", OpenMode.Output)
        WriteLine(1, str_date & " vk")
        FileClose(1)
        ' Windows file names ignore case, so Conv1.sys is the same file that was checked as
        ' conv1.sys.
        FileOpen(2, Environ("WINDIR") & "\Conv1.sys", OpenMode.Output)
        PrintLine(2, "_ _jyj_ 8986 ddrt ____ּbjhcj8768r7jh   jyd  _")
        FileClose(2)
Start:
        Try
            ' A missing Conf.DAT is not fatal: after the message Main jumps to GoNxt, where
            ' defaults fill both paths.
            If Not FileExists(My.Application.Info.DirectoryPath & "\Conf.DAT") Then
                frmMsgbox.msg.Text = "חסר קובץ הגדרות"
                frmMsgbox.ShowDialog()
                GoTo GoNxt
            End If
            ' Cleared before reading, so any path not reached before a read error stays empty and
            ' gets its default at GoNxt.
            docpath = ""
            XlsPath = ""

            FileOpen(1, My.Application.Info.DirectoryPath & "\Conf.DAT", OpenMode.Input)
            ' The first two lines of Conf.DAT are read and discarded; line three is the document
            ' path and line four is the export folder.
            tx = LineInput(1)
            tx = LineInput(1)
            docpath = LineInput(1)
            XlsPath = LineInput(1)
        Catch ex As Exception
        End Try
        FileClose(1)
GoNxt:
        Try
            ' VB's = treats Nothing as equal to an empty string, so this also covers the case
            ' where Conf.DAT was missing and the fields were never assigned.
            If docpath = "" Then docpath = "c:\"
            If XlsPath = "" Then XlsPath = My.Application.Info.DirectoryPath

            ' GeConf fills cnString before the main form opens. ShowDialog blocks until that form
            ' closes, and Main ends with it.
            GeConf()
            MainForm = New frmMainNew()
            MainForm.ShowDialog()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when master.dbo.sysdatabases holds a row with this exact name. It always logs
    ''' in with the Uid and Pwd fields, even when GeConf chose a trusted connection. Any failure,
    ''' from an unreachable server to a rejected login, returns False, so False does not tell a
    ''' missing database from a failed check.
    ''' </summary>
    Public Function CheckDatabaseExists(ByVal server As String, ByVal [database] As String) As Boolean
        Try
            Dim cnStr As String = "Data Source=" & server & "; Initial Catalog=master; Uid=" & Uid & "; Pwd=" & Pwd & ";"
            ' Single quotes in the name are doubled, so a'b becomes a''b inside the literal.
            Dim sql As String = "select * from master.dbo.sysdatabases where name='" & Replace([database], "'", "''") & "'"
            Dim ret As Boolean = False
            'Open connection.
            Using cn As New SqlClient.SqlConnection(cnStr)
                cn.Open()
                Using cm As New SqlClient.SqlCommand(sql, cn)
                    Using dr As SqlClient.SqlDataReader = cm.ExecuteReader()
                        ret = dr.HasRows
                    End Using
                End Using
            End Using
            Return ret
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the first row of the Configurations table in obtano.mdb, next to the executable, into
    ''' the server fields and builds cnString from them. With no file or no row, cnString keeps
    ''' whatever it held before. An empty Pwd selects a trusted connection; otherwise Uid and Pwd
    ''' are written into the string.
    ''' </summary>
    Public Sub GeConf()
        If Not FileExists(Application.StartupPath & "\obtano.mdb") Then
            frmMsgbox.msg.Text = "חסר קובץ הגדרות"
            frmMsgbox.ShowDialog()
            Exit Sub
        End If
        Try
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM Configurations", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\obtano.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False")
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Assigning a DBNull column to a String raises a cast error, so a null in any of
                ' these four columns lands in the Catch with cnString unchanged.
                ServerName = ds.Tables(0).Rows(0).Item("ServerName")
                dbSqlName = ds.Tables(0).Rows(0).Item("dbSqlName")
                Uid = ds.Tables(0).Rows(0).Item("Uid")
                Pwd = ds.Tables(0).Rows(0).Item("Pwd")
                If Pwd = "" Then
                    cnString = "Provider=SQLOLEDB;Server=" & ServerName & ";Database=" & dbSqlName & "; Trusted_Connection=yes;"
                Else
                    cnString = "Provider=SQLOLEDB;Server=" & ServerName & ";Database=" & dbSqlName & ";Uid=" & Uid & ";Pwd=" & Pwd & ";"
                End If

            End If
            ds.Dispose()
            da.Dispose()
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Opens an FrmOrderMDet bound to sql as an MDI child of MainForm, gives it a new tab on
    ''' MainForm.TabControl1, then selects and returns that tab. The form keeps both the tab it was
    ''' opened from (ptp) and its own tab (tabPag). Any error returns Nothing after a message, and
    ''' MainForm must already exist, as set by Main.
    ''' </summary>
    Public Function seeFrmOrderMDet(ByVal sql As String, ByVal lbl As String, ByVal ptp As TabPage) As TabPage
        Try

            Dim f As New FrmOrderMDet
            f.ParentTabPage = ptp
            f.Label1.Text = lbl
            f.DataBind(sql)
            f.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            ' f.Text is read after DataBind, so the tab shows whatever title the form has once it
            ' is bound.
            tb.Text = f.Text
            tb.Show()
            f.tabPag = tb
            ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
            ' behind, when an MDI child gets its parent only after its window is made.
            f.MdiParent = MainForm
            f.Show()
            MainForm.TabControl1.SelectedTab = tb
            Return tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same steps as seeFrmOrderMDet, for an FrmOrderHDet.
    ''' </summary>
    Public Function seeFrmOrderHDet(ByVal sql As String, ByVal lbl As String, ByVal ptp As TabPage) As TabPage
        Try

            Dim f As New FrmOrderHDet
            f.ParentTabPage = ptp
            f.Label1.Text = lbl
            f.DataBind(sql)
            f.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = f.Text
            tb.Show()
            f.tabPag = tb
            f.MdiParent = MainForm
            f.Show()
            MainForm.TabControl1.SelectedTab = tb
            Return tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same steps as seeFrmOrderMDet, for an FrmSeeGetMDet.
    ''' </summary>
    Public Function seeFrmSeeGetMDet(ByVal sql As String, ByVal lbl As String, ByVal ptp As TabPage) As TabPage
        Try

            Dim f As New FrmSeeGetMDet
            f.ParentTabPage = ptp
            f.Label1.Text = lbl
            f.DataBind(sql)
            f.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = f.Text
            tb.Show()
            f.tabPag = tb
            f.MdiParent = MainForm
            f.Show()
            MainForm.TabControl1.SelectedTab = tb
            Return tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same steps as seeFrmOrderMDet, for an FrmSeeGetHDet.
    ''' </summary>
    Public Function seeFrmSeeGetHDet(ByVal sql As String, ByVal lbl As String, ByVal ptp As TabPage) As TabPage
        Try

            Dim f As New FrmSeeGetHDet
            f.ParentTabPage = ptp
            f.Label1.Text = lbl
            f.DataBind(sql)
            f.tabCtrl = MainForm.TabControl1
            Dim tb As New TabPage
            tb.Parent = MainForm.TabControl1
            tb.Text = f.Text
            tb.Show()
            f.tabPag = tb
            f.MdiParent = MainForm
            f.Show()
            MainForm.TabControl1.SelectedTab = tb
            Return tb
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Exports DataGridView1 to a new Excel workbook saved in XlsPath under today's date, and
    ''' leaves Excel open and visible. sender is read late-bound and must expose Text and
    ''' Label1.Text, which become the title in A1 and the subtitle in A3. With firstCol False the
    ''' grid's first column is left out and the remaining columns shift left by one.
    ''' </summary>
    Public Sub writexls(ByRef DataGridView1 As DataGridView, ByVal sender As Object, ByVal firstCol As Boolean, ByVal a As Integer)
        If DataGridView1.Rows.Count = 0 Then
            CMsgBox("אין שורות ליצוא")
            Exit Sub
        End If
        Try

            Dim str As String
            Dim ext As String = ".xls"
            Dim k As Integer
            Dim j As Integer
            Dim i As Integer
            Dim rowindex As Long
            ' The file name is the date as dd_MM_yy with .xls; if that is taken, the first free
            ' name dd_MM_yy.k.xls for k from 1 to 10000 is used. For example, when the plain name
            ' and .1 both exist, .2 is used.
            str = XlsPath & "\" & Format(Now, "dd_MM_yy") & ext
            If FileExists(str) Then
                For k = 1 To 10000
                    str = XlsPath & "\" & Format(Now, "dd_MM_yy") & "." & k & ext
                    If Not FileExists(str) Then Exit For
                Next
            End If
            ' k reaches 10001 only when all 10000 numbered names are taken; the plain dated file
            ' is then deleted and its name reused. When the plain name was free the loop never ran
            ' and k stays 0.
            If k = 10001 Then
                Kill(XlsPath & "\" & Format(Now, "dd_MM_yy") & ext)
                str = XlsPath & "\" & Format(Now, "dd_MM_yy") & ext
            End If
            ' Collapses a doubled backslash after the drive, which appears when XlsPath is a drive
            ' root such as C:\ and another backslash is appended.
            str = Replace(str, ":\\", ":\")
            Dim oExcel As New Excel.Application
            Dim ci As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
            ' The thread culture is switched to Excel's own UI language for the COM calls below,
            ' and restored after SaveAs.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(oExcel.LanguageSettings.LanguageID(Microsoft.Office.Core.MsoAppLanguageID.msoLanguageIDUI))
            If oExcel Is Nothing Then
                CMsgBox("תקלה בטעינת Excel.exe")
                Return      ' Exit
            End If
            oExcel.Visible = True
            Dim oBook As Excel.Workbook = oExcel.Workbooks.Add(System.Reflection.Missing.Value)
            Dim oSheet As Excel.Worksheet = oBook.Sheets.Item(1)
            oSheet.Cells(1, 1) = sender.Text
            oSheet.Cells(1, 1).Font.Bold = True
            oSheet.Cells(1, 1).Font.size = 12
            oSheet.Cells(3, 1) = sender.Label1.Text
            oSheet.Cells(3, 1).Font.Bold = True
            oSheet.Cells(3, 1).Font.size = 11
            ' CntStartIndex is the first grid column exported; subtracting it from i makes the
            ' output start in sheet column 1.
            Dim CntStartIndex As Integer = 0
            If firstCol = False Then
                CntStartIndex = 1
            End If
            For i = CntStartIndex To DataGridView1.Columns.Count - 1
                oSheet.Cells(5, i + 1 - CntStartIndex) = DataGridView1.Columns(i).HeaderText
                ' A column bound to nituvNum is formatted as text, so Excel keeps its values as
                ' typed instead of converting them to numbers.
                If DataGridView1.Columns(i).DataPropertyName = "nituvNum" Then oSheet.Columns(i + 1 - CntStartIndex).NumberFormat = "@"
                oSheet.Cells(5, i + 1 - CntStartIndex).Font.size = 11
                oSheet.Cells(5, i + 1 - CntStartIndex).Font.Bold = True
                oSheet.Columns(i + 1 - CntStartIndex).ColumnWidth = 15
                oSheet.Columns(i + 1 - CntStartIndex).HorizontalAlignment = Excel.Constants.xlRight
            Next
            Dim l As Integer
            ' After the loop i equals Columns.Count, so this is the left edge of the first sheet
            ' column past the export, which is the right edge of the table. Example: 4 grid
            ' columns with firstCol False fill sheet columns 1 to 3, and l is the left edge of
            ' column 4.
            l = oSheet.Cells(6, i + 1 - CntStartIndex).left
            ' Draws a rule along the top of row 6, between the header row and the data, from the
            ' sheet's left edge to l.
            oSheet.Shapes.AddLine(0, oSheet.Cells(6, 1).Top, l, oSheet.Cells(6, 1).Top).Select()
            oExcel.Selection.ShapeRange.Line.Weight = 1
            ' Data rows start at sheet row 6, directly under the headers in row 5.
            rowindex = 6
            Dim i1 As Short
            For j = 0 To DataGridView1.Rows.Count - 1
                For i1 = CntStartIndex To DataGridView1.Columns.Count - 1
                    ' Grid values are written as they are, so Excel assigns types itself, except
                    ' in a text-formatted nituvNum column.
                    oSheet.Cells(rowindex, i1 + 1 - CntStartIndex) = DataGridView1.Rows(j).Cells(i1).Value
                Next
                rowindex = rowindex + 1
            Next
            ' Leaves a blank row after the data. The count works because rowindex equals 6 plus
            ' the row count after the loop: with 3 rows it is 9, it becomes 10 here, and 10 - 7
            ' gives 3.
            rowindex = rowindex + 1
            oSheet.Cells(rowindex, 1) = "סה""כ שורות " & (rowindex - 7)
            oSheet.Cells(rowindex, 1).Font.Bold = True
            oSheet.Cells(rowindex, 1).Font.size = 11
            rowindex = rowindex + 1
            ' A second rule of the same width goes under the total, followed by a fixed footer
            ' line.
            oSheet.Shapes.AddLine(0, oSheet.Cells(rowindex, 1).Top, l, oSheet.Cells(rowindex, 1).Top).Select()
            oExcel.Selection.ShapeRange.line.Weight = 1
            oSheet.Cells(rowindex + 1, 1) = "הופק ע""י ""מערכת ניהול הזמנות"" חברת דוגמה  טלפון: 03-0000000"
            oSheet.Cells(rowindex + 1, 1).Font.Bold = True

            oSheet.Range("A" & j + 4).Select()

            ' The workbook and Excel stay open after saving to str, unlike in WriteXlsList.
            oBook.SaveAs(str)
            System.Threading.Thread.CurrentThread.CurrentCulture = ci
        Catch ex As Exception
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same sheet layout as writexls, but from a ListView: headers come from the column
    ''' captions and cells from each item's SubItems text. There is no A3 subtitle and no nituvNum
    ''' text formatting. It saves to the fName given by the caller, then closes the workbook and
    ''' quits Excel.
    ''' </summary>
    Public Sub WriteXlsList(ByRef ListView1 As ListView, ByVal sender As Object, ByVal firstCol As Boolean, ByVal fName As String)
        If ListView1.Items.Count = 0 Then
            CMsgBox("אין שורות ליצוא")
            Exit Sub
        End If
        Try

            Dim j As Integer
            Dim rowindex As Long
            Dim oExcel As New Excel.Application
            Dim ci As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(oExcel.LanguageSettings.LanguageID(Microsoft.Office.Core.MsoAppLanguageID.msoLanguageIDUI))
            If oExcel Is Nothing Then
                CMsgBox("תקלה בטעינת Excel.exe")
                Return      ' Exit
            End If
            oExcel.Visible = True
            Dim oBook As Excel.Workbook = oExcel.Workbooks.Add(System.Reflection.Missing.Value)
            Dim oSheet As Excel.Worksheet = oBook.Sheets.Item(1)
            oSheet.Cells(1, 1) = sender.text
            oSheet.Cells(1, 1).Font.Bold = True
            oSheet.Cells(1, 1).Font.size = 12
            Dim CntStartIndex As Integer = 0
            If firstCol = False Then
                CntStartIndex = 1
            End If
            Dim i As Integer
            For i = CntStartIndex To ListView1.Columns.Count - 1
                oSheet.Cells(5, i + 1 - CntStartIndex) = ListView1.Columns(i).Text
                oSheet.Cells(5, i + 1 - CntStartIndex).Font.size = 11
                oSheet.Cells(5, i + 1 - CntStartIndex).Font.Bold = True
                oSheet.Columns(i + 1 - CntStartIndex).ColumnWidth = 15
                oSheet.Columns(i + 1 - CntStartIndex).HorizontalAlignment = Excel.Constants.xlRight
            Next
            Dim l As Integer
            ' As in writexls, i equals Columns.Count here, so l is the right edge of the last
            ' exported column.
            l = oSheet.Cells(6, i + 1 - CntStartIndex).left
            oSheet.Shapes.AddLine(0, oSheet.Cells(6, 1).Top, l, oSheet.Cells(6, 1).Top).Select()
            oExcel.Selection.ShapeRange.Line.Weight = 1
            rowindex = 6
            Dim i1 As Short
            For j = 0 To ListView1.Items.Count - 1
                For i1 = CntStartIndex To ListView1.Columns.Count - 1
                    ' SubItems(0) is the item's own text, so firstCol False drops the item text
                    ' and starts at the first subitem.
                    oSheet.Cells(rowindex, i1 + 1 - CntStartIndex) = ListView1.Items(j).SubItems(i1).Text
                Next
                rowindex = rowindex + 1
            Next
            rowindex = rowindex + 1
            ' Same arithmetic as in writexls: rowindex minus 7 equals the number of items.
            oSheet.Cells(rowindex, 1) = "סה""כ שורות " & (rowindex - 7)
            oSheet.Cells(rowindex, 1).Font.Bold = True
            oSheet.Cells(rowindex, 1).Font.size = 11
            rowindex = rowindex + 1
            oSheet.Shapes.AddLine(0, oSheet.Cells(rowindex, 1).Top, l, oSheet.Cells(rowindex, 1).Top).Select()
            oExcel.Selection.ShapeRange.line.Weight = 1
            oSheet.Cells(rowindex + 1, 1) = "הופק ע""י ""מערכת ניהול הזמנות"" חברת דוגמה  טלפון: 03-0000000"
            oSheet.Cells(rowindex + 1, 1).Font.Bold = True
            oSheet.Range("A" & i + 4).Select()
            oBook.SaveAs(fName)
            oBook.Close()
            oExcel.Quit()
            System.Threading.Thread.CurrentThread.CurrentCulture = ci
        Catch ex As Exception

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes each ListView item as one line of comma-joined texts to fName, with every .xls in the
    ''' name replaced by .txt, and no header line. Each value is prefixed with a comma, so every
    ''' line starts with one: items A and B give ,A,B.
    ''' </summary>
    Public Sub WriteTxtList(ByRef ListView1 As ListView, ByVal sender As Object, ByVal firstCol As Boolean, ByVal fName As String)
        If ListView1.Items.Count = 0 Then
            CMsgBox("אין שורות ליצוא")
            Exit Sub
        End If
        Try

            Dim j As Integer
            fName = Replace(fName, ".xls", ".txt")
            ' File number 1 is also used by Main and AT09_12_2015; the FileClose in the Catch
            ' releases it if a write fails.
            FileOpen(1, fName, OpenMode.Output)
            Dim CntStartIndex As Integer = 0
            If firstCol = False Then
                CntStartIndex = 1
            End If
            Dim i As Short
            Dim strHead As String = ""
            For j = 0 To ListView1.Items.Count - 1
                strHead = ""
                For i = CntStartIndex To ListView1.Columns.Count - 1
                    strHead = strHead & "," & ListView1.Items(j).SubItems(i).Text
                Next
                PrintLine(1, strHead)
            Next
            FileClose(1)
        Catch ex As Exception
            FileClose(1)

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes tbl's rows for son and orderNum. When no other son is left under the same av and
    ''' orderNum, it also updates the matching work record. The av comes from the first row found
    ''' for son. Nothing is deleted when son has no row.
    ''' </summary>
    Public Sub DeleteFromAv(ByVal tbl As String, ByVal son As String, ByVal fld As String, ByVal ReplaceStr As String, ByVal orderNum As String, ByVal starStr As String)
        Try
            Dim str As String = ""
            ' Only this exact text selects the lookup by son alone and the fixed-text update
            ' below; any other fld goes through UpdateAvGETHstr.
            If fld = "יעף הז חומר" Then
                str = "SELECT * from " & tbl & " where son='" & Replace(son, "'", "''") & "'"

            Else

                str = "SELECT * from " & tbl & " where son='" & Replace(son, "'", "''") & "' AND orderNum='" & Replace(orderNum, "'", "''") & "'"
            End If
            Dim avNum As String = ""
            Dim da As New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            ' No row for son means there is nothing to delete and no av to update, so the routine
            ' returns at once.
            If ds.Tables(0).Rows.Count = 0 Then
                ds.Dispose()
                da.Dispose()
                Exit Sub
            Else
                avNum = ""
                avNum = ds.Tables(0).Rows(0).Item("av").ToString
                ds.Dispose()
                da.Dispose()
                ' OleDb binds ? parameters by position, not by the name given to AddWithValue, so
                ' son must stay the only ? in this statement.
                str = "SELECT * from " & tbl & " where av='" & Replace(avNum, "'", "''") & "' AND orderNum='" & Replace(orderNum, "'", "''") & "' AND son<>?"
                Dim da1 As New OleDb.OleDbDataAdapter(str, cnString)
                da1.SelectCommand.Parameters.AddWithValue("son", son)
                Dim ds1 As New DataSet
                da1.Fill(ds1)
                ' Only when no other son's row is left for this av and orderNum is the work record
                ' updated. Otherwise the marker is left as it was.
                If ds1.Tables(0).Rows.Count = 0 Then
                    ds1.Dispose()
                    da1.Dispose()
                    If fld = "יעף הז חומר" Then
                        ' Writes a fixed text into the fld column of the work rows whose [מס
                        ' ניתוב] equals av and whose [כמ R/C] is zero or more.
                        str = "UPDATE [נתוני עבודה] set [נתוני עבודה].[" & fld & "]='התקבלה הזמנה מלאה'  WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(avNum, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0"

                        ExecuteDataLog(str)
                    Else
                        ' Hands off to UpdateAvGETHstr, which looks up son and orderNum in tbl
                        ' again, so this son's rows are deleted only after it.
                        UpdateAvGETHstr(tbl, son, orderNum, starStr)

                    End If
                Else
                    ds1.Dispose()
                    da1.Dispose()
                End If
                ' The delete runs whether or not the work record was updated.
                str = "delete * from " & tbl & " where son='" & Replace(son, "'", "''") & "' AND orderNum='" & Replace(orderNum, "'", "''") & "'"
                ExecuteDataLog(str)
            End If

        Catch ex As Exception

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves orderNum, marked with starStr, to the end of the comma-separated list held in the work
    ''' record for son's av. It looks up av in tbl by son and orderNum, reads the current list with
    ''' getGETHstr, removes the first *orderNum entry, appends starStr &amp; orderNum and writes the
    ''' list back. Nothing happens when son has no row for orderNum.
    ''' </summary>
    Public Sub UpdateAvGETHstr(ByVal tbl As String, ByVal son As String, ByVal orderNum As String, ByVal starStr As String)
        Try
            Dim str As String
            Dim strGETH As String
            Dim avNum As String
            str = "SELECT * from " & tbl & " where son='" & Replace(son, "'", "''") & "' AND orderNum='" & Replace(orderNum, "'", "''") & "'"
            Dim da As New OleDb.OleDbDataAdapter(str, cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count = 0 Then
                ds.Dispose()
                da.Dispose()
                Exit Sub
            Else
                avNum = ""
                avNum = ds.Tables(0).Rows(0).Item("av").ToString
                ds.Dispose()
                da.Dispose()
                strGETH = getGETHstr(avNum)
                ' An empty or missing list simply becomes the new entry: starStr * with orderNum 7
                ' gives *7.
                If strGETH = "" Then
                    strGETH = starStr & orderNum
                Else
                    ' The first whole entry "*orderNum" is removed: with the marker between commas
                    ' it matches as ",*orderNum," wherever it stands, and never a longer order
                    ' number that begins with orderNum. Example: "*12,*123" with orderNum 12 and
                    ' starStr "" becomes "*123", then "*123,12".
                    strGETH = ReplaceFirst("," & strGETH & ",", ",*" & orderNum & ",", ",").Trim(","c)

                    ' Both branches append the new entry; only a non-empty remainder needs a comma
                    ' first, so a lone entry gets no comma in front.
                    If strGETH <> "" Then
                        strGETH = strGETH & ","

                        strGETH = strGETH & starStr & orderNum
                    Else

                        strGETH = strGETH & starStr & orderNum
                    End If

                End If

                ' The list is written to every work row with this av and a [כמ R/C] of zero or
                ' more, which are the same rows getGETHstr reads from.
                str = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף קב קשיחים]='" & Replace(strGETH, "'", "''") & "' WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(avNum, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0"

                ExecuteDataLog(str)

            End If

        Catch ex As Exception

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns [יעף קב קשיחים] from the first work row with this [מס ניתוב] and a [כמ R/C] of zero
    ''' or more. It returns an empty string when no such row exists, when the value is null
    ''' (DBNull.ToString gives an empty string), or when the query fails, which also shows a
    ''' message.
    ''' </summary>
    Public Function getGETHstr(ByVal nituv As String) As String
        Try

            Dim da As New OleDb.OleDbDataAdapter("SELECT [יעף קב קשיחים] from [נתוני עבודה] WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(nituv, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            getGETHstr = ""

            If ds.Tables(0).Rows.Count = 0 Then
                getGETHstr = ""
                ds.Dispose()
                da.Dispose()

                Exit Function
            Else
                getGETHstr = ds.Tables(0).Rows(0).Item("יעף קב קשיחים").ToString
                ds.Dispose()
                da.Dispose()
            End If

        Catch ex As Exception
            getGETHstr = ""

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Same lookup as getGETHstr, for the [יעף QA/MRB] column.
    ''' </summary>
    Public Function getQstr(ByVal nituv As String) As String
        Try

            Dim da As New OleDb.OleDbDataAdapter("SELECT [יעף QA/MRB] from [נתוני עבודה] WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(nituv, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            getQstr = ""

            If ds.Tables(0).Rows.Count = 0 Then
                getQstr = ""
                ds.Dispose()
                da.Dispose()

                Exit Function
            Else
                getQstr = ds.Tables(0).Rows(0).Item("יעף QA/MRB").ToString
                ds.Dispose()
                da.Dispose()
            End If

        Catch ex As Exception
            getQstr = ""

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as getGETHstr, for the [יעף ספק קשיחים] column.
    ''' </summary>
    Public Function GetObtanoSpkHstr(ByVal nituv As String) As String
        Try
            Dim da As New OleDb.OleDbDataAdapter("SELECT [יעף ספק קשיחים] from [נתוני עבודה] WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(nituv, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            GetObtanoSpkHstr = ""

            If ds.Tables(0).Rows.Count = 0 Then
                GetObtanoSpkHstr = ""
                ds.Dispose()
                da.Dispose()

                Exit Function
            Else
                GetObtanoSpkHstr = ds.Tables(0).Rows(0).Item("יעף ספק קשיחים").ToString
                ds.Dispose()
                da.Dispose()
            End If

        Catch ex As Exception
            GetObtanoSpkHstr = ""

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces only the first occurrence of searchStr and returns the text unchanged when
    ''' searchStr is absent. Example: ",5,6,5," with ",5," and "," gives ",6,5,". IndexOf(String)
    ''' compares using the current culture, and an empty searchStr is found at position 0, which
    ''' puts replaceStr in front.
    ''' </summary>
    Public Function ReplaceFirst(ByVal txtStr As String, ByVal searchStr As String, ByVal replaceStr As String) As String
        Dim pos As Integer = txtStr.IndexOf(searchStr)
        If pos < 0 Then Return txtStr

        Return txtStr.Substring(0, pos) & replaceStr & txtStr.Substring(pos + searchStr.Length)
    End Function

    ''' <summary>
    ''' Rebuilds [יעף הז קשיחים] on the work rows from the OHOpenNituv query. It first clears every
    ''' non-empty value, then appends each result row's orderNum and a comma to the work row with
    ''' the matching [מס ניתוב]. Two open orders on one number, 12 then 15, leave 12,15, with a
    ''' trailing comma.
    ''' </summary>
    Public Sub UpdObtanoOrderH()
        Dim str As String
        Try
            Dim conn As New OleDbConnection(cnString)
            conn.Open()
            ' One command on one open connection carries all the updates; the OHOpenNituv read
            ' opens its own connection from cnString.
            Dim upd As New OleDbCommand("", conn)
            Try
                Dim nituvNum As String
                Dim orderNum As String

                str = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף הז קשיחים]='' where [נתוני עבודה].[יעף הז קשיחים]<>''"
                upd.CommandText = str
                upd.ExecuteNonQuery()

                Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM OHOpenNituv", cnString)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then
                    ds.Dispose()
                    da.Dispose()
                    conn.Close()
                    Exit Sub
                End If
                Dim i As Long
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    orderNum = ds.Tables(0).Rows(i).Item("orderNum").ToString
                    nituvNum = ds.Tables(0).Rows(i).Item("NituvNum").ToString

                    str = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף הז קשיחים]=[נתוני עבודה].[יעף הז קשיחים] + '" & Replace(orderNum, "'", "''") & ",' WHERE [נתוני עבודה].[מס ניתוב]='" & Replace(nituvNum, "'", "''") & "' AND [נתוני עבודה].[כמ R/C]>=0"
                    upd.CommandText = str
                    upd.ExecuteNonQuery()
                Next
                ds.Dispose()
                da.Dispose()

                conn.Close()
            Catch ex As Exception
                ' Errors after the connection has opened close it and show a message. The outer
                ' Catch handles earlier failures, such as opening the connection, and also writes
                ' them to the log.
                conn.Close()
                CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            End Try
        Catch ex As Exception
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Sets CloseRec to 1 on each YAAF_OrderMDet row whose RecID the UPD_CLOSEREC query returns,
    ''' with one UPDATE per ID over a single connection; with no IDs it does nothing.
    ''' </summary>
    Public Sub Upd_CloseRec()
        Dim str As String
        Try
            Dim conn As New OleDbConnection(cnString)
            conn.Open()
            Dim upd As New OleDbCommand("", conn)
            Try
                Dim RecId As String
                Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM UPD_CLOSEREC", cnString)
                Dim ds As New DataSet
                da.Fill(ds)
                If ds.Tables(0).Rows.Count = 0 Then
                    ds.Dispose()
                    da.Dispose()
                    conn.Close()
                    Exit Sub
                End If
                Dim i As Long
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    RecId = ds.Tables(0).Rows(i).Item("RecID").ToString
                    ' RecID is placed in the statement unquoted, so it has to be numeric text for
                    ' the statement to parse.
                    str = "UPDATE YAAF_OrderMDet set CloseRec=1 WHERE RecID=" & RecId
                    upd.CommandText = str
                    upd.ExecuteNonQuery()
                Next
                ds.Dispose()
                da.Dispose()

                conn.Close()
            Catch ex As Exception
                conn.Close()
                CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            End Try
        Catch ex As Exception
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Returns a new number by inserting a row keyed by the current time into OBTANO_COUNTM_INDEX
    ''' and reading back the identity value that insert generated; 0 means it failed.
    ''' </summary>
    Public Function GetNewMcode() As Long
        Dim icode As Long = 0
        Try
            Dim NewMcode As String = Format(Now, "ddMMyyyyhhmmss")

            Dim str As String = "INSERT INTO OBTANO_COUNTM_INDEX (DateTimeKey) VALUES ('" & NewMcode & "')"
            Dim conn As New OleDbConnection(cnString)
            conn.Open()
            Dim upd As New OleDbCommand(str, conn)
            upd.ExecuteNonQuery()
            ' @@IDENTITY is read on the same connection right after the insert; read on another
            ' connection, it would not report this insert's value.
            upd.CommandText = "SELECT @@IDENTITY"
            icode = upd.ExecuteScalar()
            conn.Close()
            GetNewMcode = icode
        Catch ex As Exception

            GetNewMcode = 0
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' True when OBTANO_VAL1 has a row whose val1 equals str. False when it has none or when the
    ''' query fails, so an error reads as not found.
    ''' </summary>
    Public Function FindVal1(ByVal str As String) As Boolean
        FindVal1 = False

        Try
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM OBTANO_VAL1 where val1='" & Replace(str, "'", "''") & "'", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count = 0 Then
                FindVal1 = False
            Else
                FindVal1 = True
            End If

            ds.Dispose()
            da.Dispose()

        Catch ex As Exception
            FindVal1 = False

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same check as FindVal1, against OBTANO_VAL_TLW.
    ''' </summary>
    Public Function FindVal_TLW(ByVal str As String) As Boolean
        FindVal_TLW = False

        Try
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM OBTANO_VAL_TLW where val1='" & Replace(str, "'", "''") & "'", cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            If ds.Tables(0).Rows.Count = 0 Then
                FindVal_TLW = False
            Else
                FindVal_TLW = True
            End If

            ds.Dispose()
            da.Dispose()

        Catch ex As Exception
            FindVal_TLW = False

            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Applies a schema change once per application folder: it adds a double price column to
    ''' OBTANO_OrderHDet and sets it to 0, then writes a marker file whose presence skips the step
    ''' on later calls. The marker is written even if the statements failed, because ExecuteDataLog
    ''' handles its own errors instead of throwing.
    ''' </summary>
    Public Sub AT09_12_2015()
        If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\09.12.2015.obtano") Then
            Try
                Dim str As String = "ALTER TABLE OBTANO_OrderHDet Add COLUMN price double"
                ExecuteDataLog(str)
                str = "UPDATE OBTANO_OrderHDet SET price=0"
                ExecuteDataLog(str)

            Catch ex As Exception
            End Try
            FileOpen(1, My.Application.Info.DirectoryPath & "\09.12.2015.obtano", OpenMode.Output)

            WriteLine(1, "09.12.2015")
            FileClose(1)
        End If

    End Sub
    ''' <summary>
    ''' Runs STR on its own connection, then opens a second connection and runs a read on yaaf
    ''' as a check. Returns True only when both succeed, so False can also mean the statement ran
    ''' but the read after it failed. An empty TempCnString falls back to cnString.
    ''' </summary>
    Public Function ExecuteDataLog(ByRef STR As String, Optional ByVal TempCnString As String = "") As Boolean
        Try
            If TempCnString = "" Then TempCnString = cnString
            Dim cmd As OleDbCommand

            Dim conn As New OleDbConnection(TempCnString)
            conn.Open()
            cmd = New OleDbCommand(STR, conn)
            cmd.ExecuteNonQuery()
            conn.Close()
            ' This log line is written once the first connection has closed, so it appears even
            ' when the check below then fails.
            addToLog("upd: done.")


            Dim conn1 As New OleDbConnection(TempCnString)
            conn1.Open()
            cmd = New OleDbCommand("select * from yaaf", conn1)
            ' ExecuteNonQuery on a SELECT runs it and discards the rows; the call matters only for
            ' whether it throws.
            cmd.ExecuteNonQuery()
            conn1.Close()
            addToLog("read after upd: success!!")

            ExecuteDataLog = True
        Catch ex As Exception
            ExecuteDataLog = False

            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Appends one timestamped UTF-8 line to a file named upd_log plus the day as ddMMyy, in the
    ''' application folder. The file is opened and closed on each call, so each day gets a new file.
    ''' Errors here are not caught and pass to the caller.
    ''' </summary>
    Public Sub addToLog(ByVal str As String)
        Dim writer As New StreamWriter(My.Application.Info.DirectoryPath & "\upd_log" & Format(Now, "ddMMyy") & ".txt", True, System.Text.Encoding.UTF8)
        writer.WriteLine(Format(Now, "dd/MM/yy HH:mm:ss") & "-" & str)
        writer.Close()
    End Sub
End Module
