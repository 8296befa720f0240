''' <summary>The start behind the licence check, the licence prompt, the window menu, About.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensMainWindowWithItsScreens()
        Ui(Sub()
               Dim main = StartProgram()
               ' Each opened screen adds a tab to the main window and closing it removes the tab,
               ' so the count is taken first.
               Dim tabs As Integer = main.TabControl1.TabPages.Count
               Assert.Contains("Database=IxraTor", cnString)
               Assert.True(main.Visible)
               Assert.True(main.MainMenu1.Items.Count > 0)
               Dim seeH = OpenFromToolbar(Of frmSeeH)("seeh")
               Dim orderH = OpenFromToolbar(Of frmOrderH)("orderh")
               Assert.Equal(tabs + 2, main.TabControl1.TabPages.Count)
               main.menuMaxAllWindows_Click(Nothing, EventArgs.Empty)
               ' Maximize affects at least one screen; Minimize is then checked on frmOrderH.
               Assert.Contains(main.MdiChildren, Function(f) f.WindowState = FormWindowState.Maximized)
               main.menuMinAllWindows_Click(Nothing, EventArgs.Empty)
               Assert.Equal(FormWindowState.Minimized, orderH.WindowState)
               ' Close-all empties MdiChildren once DoEvents has pumped the closes, and the tab
               ' count returns to its start.
               main.menuCloseAllWindows_Click(Nothing, EventArgs.Empty)
               Application.DoEvents()
               Assert.Empty(main.MdiChildren)
               Assert.Equal(tabs, main.TabControl1.TabPages.Count)
               Dim about As String = ""
               OnDialog(Of frmAbout)(Sub(f)
                                         about = f.msg.Text
                                         f.cmdOk.PerformClick()
                                     End Sub)
               ' About shows the name, then a line with the version digits.
               main.menuAbout_Click(Nothing, EventArgs.Empty)
               ' The name and version are the running program's (here the test runner's).
               Assert.Matches("^.+\r\nגרסה [0-9.]+$", about)
           End Sub)
    End Sub

    <Fact>
    Public Sub LicencePromptRefusesAPassword()
        Ui(Sub()
               StartProgram()
               OnDialog(Of frmInputBox)(Sub(f)
                                            f.TextBox1.Text = "1234"
                                            f.cmdOk.PerformClick()
                                        End Sub)
               ' get_pass asks for the licence password through frmInputBox; "1234" is refused, so
               ' it returns False.
               Assert.False(get_pass())
           End Sub)
    End Sub
End Class
