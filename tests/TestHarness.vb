Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program for the tests: each test begins behind the licence check, doing what Sub Main
''' does after it (Conf.DAT, the settings file, GeConf, New frmMainNew) on a new database made from
''' the shipped scripts. All form work runs on one UI thread; modal dialogs are answered by a timer
''' that finds them open.
''' </summary>
Public Module TestHarness
    Public ReadOnly ProgramDir As String = Path.GetDirectoryName(GetType(frmMainNew).Assembly.Location)
    ''' <summary>Every text that frmMsgbox or a MessageBox showed since the start.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly pending As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly seen As New Dictionary(Of Form, Date)
    Private ReadOnly uiErrors As New List(Of Exception)
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread
    Private poll As System.Windows.Forms.Timer

    <Runtime.InteropServices.DllImport("libc")>
    Private Sub _exit(ByVal status As Integer)
    End Sub

    ''' <summary>Runs body on the UI thread and rethrows what it threw.</summary>
    Public Sub Ui(ByVal body As Action)
        If uiThread Is Nothing Then
            ' Mono's libgdiplus may crash freeing the forms' fonts when the process ends; the
            ' results are out by then, so the process ends at once with the runner's exit code.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() _exit(Environment.ExitCode)
            uiThread = New Thread(Sub()
                                      ' An error in the program's event handlers fails the test instead of closing
                                      ' every window; Mono's own X11 slips (no program frame) are let pass.
                                      AddHandler Application.ThreadException, Sub(s, e)
                                                                                  If e.Exception.StackTrace.Contains("IxraTor.") Then uiErrors.Add(e.Exception)
                                                                              End Sub
                                      For Each a In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        work.Add(Sub()
                     uiErrors.Clear()
                     Try
                         body()
                         If uiErrors.Count > 0 Then failure = uiErrors(0)
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        done.WaitOne()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Starts the program behind the licence check on a new, empty database.</summary>
    Public Function StartProgram() As frmMainNew
        For Each name In {"IxraTor.db", "obtano.mdb", "Conf.DAT"}
            File.Delete(Path.Combine(ProgramDir, name))
        Next
        RunScript(Path.Combine(ProgramDir, "IxraTor.db"), "IxraTor.sql")
        RunScript(Path.Combine(ProgramDir, "obtano.mdb"), "obtano.sql")
        Dim xls As String = Path.Combine(ProgramDir, "xls")
        For Each folder In {xls, Path.Combine(ProgramDir, "gb")}
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
            Directory.CreateDirectory(folder)
        Next
        File.WriteAllText(Path.Combine(ProgramDir, "Conf.DAT"), vbCrLf & vbCrLf & ProgramDir & vbCrLf & xls & vbCrLf)
        docpath = ProgramDir
        XlsPath = xls
        Messages.Clear()
        pending.Clear()
        If poll Is Nothing Then
            poll = New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler poll.Tick, AddressOf Answer
            poll.Start()
        End If
        GeConf()
        ' The main window ends the process when it closes, so one stays for all the tests; each
        ' test starts with its screens closed (a save prompt is answered No).
        If MainForm Is Nothing Then MainForm = New frmMainNew()
        ' Under Mono a screen closed with the pointer over it fails to set the cursor, and one
        ' closed before its messages were pumped keeps its tab.
        Cursor.Position = New Drawing.Point(0, 0)
        Application.DoEvents()
        For Each child In MainForm.MdiChildren
            OnMsgBox(DialogResult.No)
            child.Close()
        Next
        pending.Clear()
        MainForm.Show()
        Application.DoEvents()
        Return MainForm
    End Function

    Private Sub RunScript(ByVal dbFile As String, ByVal script As String)
        Using cn As New SqliteConnection("Data Source=" & dbFile)
            cn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(ProgramDir, "Database", script)), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The next open modal form of type T is handed to act.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        pending.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T))))
    End Sub

    ''' <summary>The next MessageBox (MsgBox) is answered with result.</summary>
    Public Sub OnMsgBox(ByVal result As DialogResult)
        pending.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType().Name = "MessageBoxForm", Sub(f) f.DialogResult = result))
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If Not seen.ContainsKey(f) Then
                seen(f) = Now
                If TypeOf f Is frmMsgbox Then Messages.Add(DirectCast(f, frmMsgbox).msg.Text)
                If f.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                End If
                Dim i As Integer = pending.FindIndex(Function(p) p.Key(f))
                If i >= 0 Then
                    Dim act As Action(Of Form) = pending(i).Value
                    pending.RemoveAt(i)
                    ' Run from the dialog's own message loop, so that a dialog it opens is answered too.
                    f.BeginInvoke(act, f)
                ElseIf TypeOf f Is frmMsgbox AndAlso DirectCast(f, frmMsgbox).cmdOk.Visible Then
                    f.Close()
                End If
            ElseIf (Now - seen(f)).TotalSeconds > 10 Then
                Messages.Add("unanswered: " & f.GetType().Name)
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>The next frmCalendar picks d and is closed with OK.</summary>
    Public Sub OnCalendar(ByVal d As Date)
        OnDialog(Of frmCalendar)(Sub(c)
                                     c.MonthCalendar1.SetDate(d)
                                     c.cmdOk.PerformClick()
                                 End Sub)
    End Sub

    ''' <summary>
    ''' Raises the grid's CellDoubleClick for a header cell (row -1), as Windows Forms does for a
    ''' double-click on a column header; Mono's grid raises it for row cells alone.
    ''' </summary>
    Public Sub HeaderDoubleClick(ByVal g As DataGridView)
        Dim key As Object = GetType(DataGridView).GetField("CellDoubleClickEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim events = DirectCast(GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(g), System.ComponentModel.EventHandlerList)
        DirectCast(events(key), DataGridViewCellEventHandler).Invoke(g, New DataGridViewCellEventArgs(0, -1))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes a screen with unsaved rows, answering its save prompt yes and the save's
    ''' confirmation no: the screen stays open.
    ''' </summary>
    Public Sub CloseDecliningTheSave(ByVal f As Form)
        OnMsgBox(DialogResult.Yes)
        OnMsgBox(DialogResult.No)
        f.Close()
        Application.DoEvents()
        Assert.Contains(f, MainForm.MdiChildren)
    End Sub

    ''' <summary>Opens the main window's screen whose toolbar Tag is given, and returns it.</summary>
    Public Function OpenFromToolbar(Of T As Form)(ByVal tag As String) As T
        Dim item = MainForm.tbToolBar.Items.Cast(Of ToolStripItem)().First(Function(b) CStr(b.Tag) = tag)
        ' A click on the toolbar raises its ItemClicked, which PerformClick does not under Mono.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm.tbToolBar, {New ToolStripItemClickedEventArgs(item)})
        Application.DoEvents()
        Return MainForm.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>Runs a statement on the program's database (test data), '?' taking values.</summary>
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(ProgramDir, "IxraTor.db")), cmd As New SqliteCommand(sql, cn)
            cn.Open()
            For Each v In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A work-data marker column of the routing.</summary>
    Public Function Marker(ByVal col As String, ByVal nituv As String) As String
        Return Query("SELECT [" & col & "] FROM [נתוני עבודה] WHERE [מס ניתוב]='" & nituv & "'").Rows(0)(0).ToString()
    End Function

    ''' <summary>Reads the program's database.</summary>
    Public Function Query(ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(ProgramDir, "IxraTor.db")), cmd As New SqliteCommand(sql, cn), da As New SqliteDataAdapter(cmd)
            cn.Open()
            da.Fill(t)
        End Using
        Return t
    End Function
End Module
