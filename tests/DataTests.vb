Imports System.IO

''' <summary>
''' Job 2 and the data: the start's settings, the settings screen, and the stand-in's translations,
''' each through a statement of the program that needs it.
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub SettingsScreenShowsSavesAndTheNextStartReadsThem()
        Ui(Sub()
               Dim main = StartProgram()
               Assert.Equal("Provider=SQLOLEDB;Server=.;Database=IxraTor; Trusted_Connection=yes;", cnString)
               Dim current As String = ".|IxraTor|||" & docpath & "|" & XlsPath, shown As String = ""
               OnDialog(Of frmEditConf)(Sub(f)
                                            shown = String.Join("|", f.txtServerName.Text, f.txtdbSqlName.Text, f.txtUid.Text, f.txtPwd.Text, f.txtdocpath.Text, f.txtXlsPath.Text)
                                            f.txtUid.Text = "u1"
                                            f.txtPwd.Text = "p'1"
                                            f.txtdocpath.Text = "/d1"
                                            f.txtXlsPath.Text = "/x1"
                                            f.cmdOk.PerformClick()
                                        End Sub)
               main.menuEditconf_Click(Nothing, EventArgs.Empty)
               Assert.Equal(current, shown)
               Dim saved As String = "Provider=SQLOLEDB;Server=.;Database=IxraTor;Uid=u1;Pwd=p'1;"
               Assert.Equal(saved, cnString)
               ' The next start: Sub Main reads lines 3 and 4 of Conf.DAT, GeConf the Configurations row.
               Dim conf As String = ProgramDir & "\Conf.DAT"
               Assert.True(FileExists(conf))
               Assert.Equal({"/d1", "/x1"}, File.ReadAllLines(conf).Skip(2))
               cnString = ""
               GeConf()
               Assert.Equal(saved, cnString)
           End Sub)
    End Sub

    <Fact>
    Public Sub StartSaysWhenTheSettingsFileIsMissing()
        Ui(Sub()
               StartProgram()
               File.Delete(Path.Combine(ProgramDir, "obtano.mdb"))
               GeConf()
               Assert.Contains("חסר קובץ הגדרות", Messages)
           End Sub)
    End Sub

    ' Routing N1 (item A1, work W1) goes into the next assembly A2, routing N2.
    Private Sub WorkData()
        Dim ins As String = "INSERT INTO [נתוני עבודה] ([מס ניתוב], [מס עבודה], [מספר פריט], [לקוח], [מס הזמנה], [שורה], [הרכבה הבאה], [כמ R/C]) VALUES (?, ?, ?, ?, ?, ?, ?, 5)"
        Exec(ins, "N1", "W1", "A1", "לקוח", "PO1", 1, "A2")
        Exec(ins, "N2", "W1", "A2", "לקוח", "PO1", 2, "")
    End Sub

    ' frmOrderH's head through OleDbCommandBuilder and its ID read back, UpdObtanoOrderH's
    ' "SET t.col=t.col + '...'", frmSeeH's date search, and the "delete * from" of DeleteFromAv as
    ' frmGetH calls it.
    <Fact>
    Public Sub OrderIsSavedMarkedFoundByDateAndItsNoteDeleted()
        Ui(Sub()
               StartProgram()
               WorkData()
               Exec("INSERT INTO YAAF_OrderHHead (orderNum) VALUES ('900000001')")
               Dim f = OpenFromToolbar(Of frmOrderH)("orderh")
               OnCalendar(New Date(2024, 3, 5))
               f.cmdCalendar.PerformClick()
               f.RadioSpkCust.Checked = True
               f.NituvNum.Text = "N1"
               f.WorkNum.Text = "W1"
               f.cmdCont2.PerformClick()
               f.hardNum.Text = "H1"
               f.Qty.Text = "3"
               f.cmdhardNumOk.PerformClick()
               OnMsgBox(DialogResult.Yes)
               f.cmdOk.PerformClick()
               Application.DoEvents()
               Assert.Equal("2", Query("SELECT ID FROM YAAF_OrderHDet").Rows(0)(0).ToString())
               Assert.Equal("900000002,", Marker("יעף הז קשיחים", "N1"))

               Dim s = OpenFromToolbar(Of frmSeeH)("seeh")
               OnCalendar(New Date(2024, 3, 5))
               s.OrderDateRadio.Checked = True
               s.cmdFinfOrderHead.PerformClick()
               Application.DoEvents()
               Dim g = MainForm.MdiChildren.OfType(Of FrmOrderHead)().Last().DataGridView1
               Assert.Equal(1, g.Rows.Count)
               Assert.Equal("900000002", g.Rows(0).Cells("orderNum").Value)

               Assert.Equal(1, Query("SELECT * FROM YAAF_OrderHNotes WHERE Son='N1'").Rows.Count)
               DeleteFromAv("YAAF_OrderHNotes", "N1", "יעף קב קשיחים", "", "900000002", "")
               Assert.Equal(0, Query("SELECT * FROM YAAF_OrderHNotes").Rows.Count)
           End Sub)
    End Sub

    ' frmQ's marker append "col + ?" on the routing and its next assembly, and GetNewMcode's
    ' SELECT @@IDENTITY.
    <Fact>
    Public Sub QuestionMarkerIsAppendedAndNewCodeReadBack()
        Ui(Sub()
               StartProgram()
               WorkData()
               Exec("UPDATE [נתוני עבודה] SET [יעף QA/MRB]='*'")
               Dim q = OpenFromToolbar(Of frmQ)("Q")
               q.q_qa.PerformClick()
               q.qNum.Text = "45"
               q.qNituvNum.Text = "N1"
               q.cmdqOk.PerformClick()
               Dim m As String = "***45-" & Format(Today, "yyyy-MM-dd")
               Assert.Equal(m, Marker("יעף QA/MRB", "N1"))
               Assert.Equal(m, Marker("יעף QA/MRB", "N2"))

               Exec("INSERT INTO OBTANO_COUNTM_INDEX (DateTimeKey) VALUES ('x')")
               Assert.Equal(2L, GetNewMcode())
               Assert.Equal(3L, GetNewMcode())
           End Sub)
    End Sub
End Class
