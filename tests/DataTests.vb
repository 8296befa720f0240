Imports System.IO

''' <summary>
''' The start's settings and the settings screen.
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub SettingsScreenShowsSavesAndTheNextStartReadsThem()
        Ui(Sub()
               Dim main = StartProgram()
               ' The connection string comes from the fresh settings file: server ".", a trusted
               ' connection and no user.
               Assert.Equal("Provider=SQLOLEDB;Server=.;Database=IxraTor; Trusted_Connection=yes;", cnString)
               ' User and password start empty; the document and Excel paths are the ones
               ' StartProgram wrote.
               Dim current As String = ".|IxraTor|||" & docpath & "|" & XlsPath, shown As String = ""
               ' The answer must be queued before the menu call, which shows the settings screen
               ' modally.
               OnDialog(Of frmEditConf)(Sub(f)
                                            shown = String.Join("|", f.txtServerName.Text, f.txtdbSqlName.Text, f.txtUid.Text, f.txtPwd.Text, f.txtdocpath.Text, f.txtXlsPath.Text)
                                            f.txtUid.Text = "u1"
                                            ' The apostrophe in the password checks that the save
                                            ' keeps quotes intact.
                                            f.txtPwd.Text = "p'1"
                                            f.txtdocpath.Text = "/d1"
                                            f.txtXlsPath.Text = "/x1"
                                            f.cmdOk.PerformClick()
                                        End Sub)
               main.menuEditconf_Click(Nothing, EventArgs.Empty)
               Assert.Equal(current, shown)
               ' With a user given, Uid and Pwd take the place of Trusted_Connection.
               Dim saved As String = "Provider=SQLOLEDB;Server=.;Database=IxraTor;Uid=u1;Pwd=p'1;"
               Assert.Equal(saved, cnString)
               ' The next start: Sub Main reads lines 3 and 4 of Conf.DAT, GeConf the Configurations row.
               Dim conf As String = ProgramDir & "\Conf.DAT"
               Assert.True(FileExists(conf))
               Assert.Equal({"/d1", "/x1"}, File.ReadAllLines(conf).Skip(2))
               ' Clearing cnString and reading it again proves the new value came from storage.
               cnString = ""
               GeConf()
               Assert.Equal(saved, cnString)
               ' Without the settings file the save fails: the error is shown and the screen stays open.
               File.Delete(Path.Combine(ProgramDir, "obtano.mdb"))
               Dim closing As Boolean = False, stayed As Boolean = False
               OnDialog(Of frmEditConf)(Sub(f)
                                            AddHandler f.FormClosing, Sub() closing = True
                                            f.cmdOk.PerformClick()
                                            stayed = Not closing
                                            ' Cancel closes the screen so that the menu call can
                                            ' return.
                                            f.cmdCancel.PerformClick()
                                        End Sub)
               main.menuEditconf_Click(Nothing, EventArgs.Empty)
               Assert.True(stayed)
               Assert.Contains(Messages, Function(m) m.StartsWith("התקלה הבאה אירעה"))
           End Sub)
    End Sub

    <Fact>
    Public Sub StartSaysWhenTheSettingsFileIsMissing()
        Ui(Sub()
               StartProgram()
               ' GeConf run without the settings file reports it missing through a message.
               File.Delete(Path.Combine(ProgramDir, "obtano.mdb"))
               GeConf()
               Assert.Contains("חסר קובץ הגדרות", Messages)
           End Sub)
    End Sub
End Class
