''' <summary>
''' Lets the user edit the program's connection and folder settings, which are held in shared
''' variables. Load copies those variables into the text boxes. OK copies the boxes back, writes the
''' two folder paths to Conf.DAT beside the program, rebuilds the SQL Server connection string, and
''' stores the server, database and login in the Configurations table of the local Access file. The
''' two browse buttons only fill their text boxes, so nothing is saved until OK; Escape and Cancel
''' close without saving.
''' </summary>
Friend Class frmEditConf
    Inherits System.Windows.Forms.Form

    Private Sub frmEditConf_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        ' A failure in the file write or the database update is shown, and the form stays open.
        On Error Resume Next
        ' Output mode replaces any existing Conf.DAT. Because errors resume, the shared variables
        ' below are still overwritten when the open fails, before the error check exits.
        FileOpen(1, My.Application.Info.DirectoryPath & "\Conf.DAT", OpenMode.Output)
        dbSqlName = txtdbSqlName.Text
        ServerName = txtServerName.Text
        Uid = txtUid.Text
        Pwd = txtPwd.Text
        docpath = txtdocpath.Text
        XlsPath = txtXlsPath.Text
        ' The file gets four lines: two empty ones, then the document folder and the Excel folder.
        ' Server and login values go to the database instead.
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, docpath)
        PrintLine(1, XlsPath)
        FileClose(1)
        If Err.Number <> 0 Then CMsgBox("התקלה הבאה אירעה" & vbCrLf & Err.Description) : Exit Sub
        ' An empty password selects Windows authentication and drops the user name. For example,
        ' server S1 and database D give "Provider=SQLOLEDB;Server=S1;Database=D;
        ' Trusted_Connection=yes;".
        If Pwd = "" Then
            cnString = "Provider=SQLOLEDB;Server=" & ServerName & ";Database=" + dbSqlName + "; Trusted_Connection=yes;"
        Else
            cnString = "Provider=SQLOLEDB;Server=" & ServerName & ";Database=" + dbSqlName + ";Uid=" + Uid + ";Pwd=" + Pwd + ";"
        End If
        ' Single quotes are doubled so that O'Neil becomes O''Neil inside the SQL literal. With no
        ' WHERE clause, every row of Configurations gets these values.
        Dim s As String = "UPDATE Configurations " & _
                        "SET Uid='" + Replace(Uid, "'", "''") + "', Pwd='" + Replace(Pwd, "'", "''") + "', dbSqlName='" + Replace(dbSqlName, "'", "''") + "', ServerName='" + Replace(ServerName, "'", "''") + "'"

        ' The form closes only when ExecuteData reports success.
        If ExecuteData(s, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\" & "obtano.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Persist Security Info=False") Then Me.Close()
    End Sub

    Private Sub frmEditConf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        txtdbSqlName.Text = dbSqlName
        txtServerName.Text = ServerName
        txtPwd.Text = Pwd
        txtUid.Text = Uid
        txtdocpath.Text = docpath
        txtXlsPath.Text = XlsPath
    End Sub

    Private Sub cmddocpath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmddocpath.Click
        Try
            FolderBrowserDialog1.Description = "בחר מחיצת מסמכים"
            ' The picker starts in the typed path if that folder exists, in C:\ if a path is typed
            ' but missing, and otherwise in the user's Documents folder.
            If Me.txtdocpath.Text <> "" Then
                If System.IO.Directory.Exists(Me.txtdocpath.Text) Then
                    FolderBrowserDialog1.SelectedPath = Me.txtdocpath.Text
                Else
                    FolderBrowserDialog1.SelectedPath = "c:\"
                End If
            Else
                FolderBrowserDialog1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            ' Cancel leaves the box as it was.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then Me.txtdocpath.Text = FolderBrowserDialog1.SelectedPath.ToString()

        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight, "שים לב")
        End Try
    End Sub

    Private Sub cmdXls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdXls.Click
        Try
            FolderBrowserDialog1.Description = "בחר מחיצת קבצי אקסל"
            If Me.txtXlsPath.Text <> "" Then
                If System.IO.Directory.Exists(Me.txtXlsPath.Text) Then
                    FolderBrowserDialog1.SelectedPath = Me.txtXlsPath.Text
                Else
                    FolderBrowserDialog1.SelectedPath = "c:\"
                End If
            Else
                FolderBrowserDialog1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End If
            ' This follows the same start-folder rules as the document folder picker, and Cancel
            ' keeps the box unchanged.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then Me.txtXlsPath.Text = FolderBrowserDialog1.SelectedPath.ToString()

        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight, "שים לב")
        End Try
    End Sub
End Class
