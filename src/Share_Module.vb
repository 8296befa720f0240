''' <summary>
''' What every screen shares: the connection string, the strings that dialogs answer through, and
''' the program's message boxes.
''' </summary>
Module Share_Module
    Public cnString As String = ""
    Public y_n As String = ""
    Public getdet(4) As String

    ''' <summary>The program's right-to-left message box.</summary>
    Public Sub CMsgBox(ByVal msg As String)
        Dim f As New frmMsgbox
        f.msg.Text = msg
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>Shows msg and closes it by itself after the given milliseconds.</summary>
    Public Sub MyFlashBox(ByVal msg As String, ByVal milliseconds As Integer)
        Dim f As New frmMsgbox
        Dim t As New Timer
        f.msg.Text = msg
        f.cmdOk.Visible = False
        t.Interval = milliseconds
        AddHandler t.Tick, Sub()
                               t.Stop()
                               f.Close()
                           End Sub
        t.Start()
        f.ShowDialog()
        t.Dispose()
        f.Dispose()
    End Sub

    Public Function FileExists(ByVal fileName As String) As Boolean
        Return System.IO.File.Exists(fileName)
    End Function

    ''' <summary>Today's date, as written into the activation marker.</summary>
    Public Function str_date() As String
        Return Format(Now, "dd/MM/yyyy")
    End Function

    ''' <summary>
    ''' The activation prompt. Only the maker's password activates this copy; that password is not
    ''' part of this project, so whatever is typed here is refused.
    ''' </summary>
    Public Function get_pass() As Boolean
        Dim f As New frmInputBox
        f.Text = "הפעלת התוכנה"
        f.Label1.Text = vbCrLf & "הקש סיסמת הפעלה"
        f.TextBox1.PasswordChar = "*"c
        f.ShowDialog()
        f.Dispose()
        Return False
    End Function

    ''' <summary>
    ''' Runs STR on the connection string given (cnString when empty). True when it ran; an error
    ''' is shown and gives False.
    ''' </summary>
    Public Function ExecuteData(ByVal STR As String, Optional ByVal TempCnString As String = "") As Boolean
        Try
            If TempCnString = "" Then TempCnString = cnString
            Dim conn As New OleDb.OleDbConnection(TempCnString)
            conn.Open()
            Dim cmd As New OleDb.OleDbCommand(STR, conn)
            cmd.ExecuteNonQuery()
            conn.Close()
            ExecuteData = True
        Catch ex As Exception
            ExecuteData = False
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Function
End Module
