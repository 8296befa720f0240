' Records QA or MRB questions against a routing number and later records their answers, inside an
' MDI child form whose page in a shared TabControl lives and dies with the form. On the question
' side, a radio button sets the act in lblQ. q_key13 looks the routing up in [נתוני עבודה] and
' caches its customer, item, work number and next-assembly values. cmdqOk_Click then inserts a
' YAAF_Q row and appends a "**qNum-date" marker to that routing's [יעף QA/MRB] text, and does the
' same for the next assembly's routing as an Auto=1 row. On the answer side, aqnum_key13 (or
' aqNituvNum_key13 through a picker dialog) loads an open Auto=0 question, and cmdaOk_Click marks
' it and its linked Auto=1 row answered and rewrites their markers. Each OK handler reruns its
' lookup if Enter was skipped, and ClearAll resets both sides so an act must be chosen again.
Imports System.Data.OleDb

Public Class frmQ

    ''' <summary>
    ''' Next-assembly item number cached by q_key13 from the routing row; when non-empty,
    ''' cmdqOk_Click also writes a linked question for that assembly's routing. ClearAll empties it.
    ''' </summary>
    Public AvNumStr As String
    ''' <summary>
    ''' Work number of the looked-up routing, stored in YAAF_Q rows and used to find the assembly
    ''' routing; cmdaOk_Click overwrites it with the linked row's value before updating the assembly
    ''' rows.
    ''' </summary>
    Public workNum As String
    ''' <summary>
    ''' Both are dereferenced in Activated and FormClosing, so whoever opens this form must set
    ''' tabCtrl and tabPag first.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage

    ''' <summary>
    ''' Disposes this form's page and hides the tab strip once it has no pages left; runs from
    ''' FormClosing, so the page disappears together with the window.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then tabCtrl.Visible = False
    End Sub

    ''' <summary>
    ''' Activating the window selects its own page, and shows the strip again if tabPagDispose hid
    ''' it when another form closed.
    ''' </summary>
    Private Sub frmQ_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then tabCtrl.Visible = True
    End Sub

    Private Sub frmQ_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form attaches itself to MainForm on load, so callers only need to create and show
        ' it.
        Me.MdiParent = MainForm
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdqCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdqCalendar.Click
        Dim selectedDate As Date
        selectedDate = Today()
        ' The picker starts from today; qDate changes only when GetDate returns True, and always
        ' gets yyyy-MM-dd, the format that the saved rec_date and the [יעף QA/MRB] marker are
        ' built from.
        If frmCalendar.GetDate(selectedDate) = True Then
            Me.qDate.Text = Format(selectedDate, "yyyy-MM-dd")
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' All four radios are locked while an entry is in progress, so the act cannot change midway;
    ''' only ClearAll enables them again.
    ''' </summary>
    Public Sub AllRadio_Enabled(ByVal val As Boolean)
        q_qa.Enabled = val
        q_mrb.Enabled = val
        a_qa.Enabled = val
        a_mrb.Enabled = val
    End Sub

    ''' <summary>
    ''' The question-side inputs stay disabled until q_qa or q_mrb is clicked, and ClearAll disables
    ''' them again.
    ''' </summary>
    Public Sub Q_Controls_Enabled(ByVal val As Boolean)
        cmdqCalendar.Enabled = val
        qNituvNum.Enabled = val
        qNum.Enabled = val
        cmdqOk.Enabled = val
        cmdqCancel.Enabled = val
        cmdDoc.Enabled = val
    End Sub

    ''' <summary>
    ''' The answer-side inputs, including the drawing-update checkbox, follow the same pattern as
    ''' the question side.
    ''' </summary>
    Public Sub A_Controls_Enabled(ByVal val As Boolean)
        cmdaCalendar.Enabled = val
        aqNum.Enabled = val
        aqNituvNum.Enabled = val
        cmdaOk.Enabled = val
        cmdaCancel.Enabled = val
        cmdAnsDoc.Enabled = val
        CheckBox1.Enabled = val
    End Sub

    ''' <summary>
    ''' lblQ becomes the ACT value for both the duplicate check and the inserts in cmdqOk_Click, so
    ''' it must be set before any save. The date defaults to today.
    ''' </summary>
    Private Sub q_qa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles q_qa.Click
        Call AllRadio_Enabled(False)
        Call Q_Controls_Enabled(True)
        lblQ.Text = "QA"
        Me.qDate.Text = Format(Today, "yyyy-MM-dd")
        qNum.Focus()
    End Sub

    ''' <summary>
    ''' Same as q_qa_Click except for the act text, so MRB and QA questions with the same number are
    ''' kept apart.
    ''' </summary>
    Private Sub q_mrb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles q_mrb.Click
        Call AllRadio_Enabled(False)
        Call Q_Controls_Enabled(True)
        lblQ.Text = "MRB"
        Me.qDate.Text = Format(Today, "yyyy-MM-dd")
        qNum.Focus()
    End Sub

    Private Sub cmdaCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaCalendar.Click
        Dim selectedDate As Date
        selectedDate = Today()
        ' The answer date picked here becomes ansDate in cmdaOk_Click, which parses it with CDate.
        If frmCalendar.GetDate(selectedDate) = True Then
            Me.aDate.Text = Format(selectedDate, "yyyy-MM-dd")
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' lblA sets the act that every answer-side lookup filters on: aqnum_key13, aqNituvNum_key13
    ''' and the linked-row search in cmdaOk_Click.
    ''' </summary>
    Public Sub a_qa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_qa.Click
        Call AllRadio_Enabled(False)
        Call A_Controls_Enabled(True)
        lblA.Text = "QA"
        Me.aDate.Text = Format(Today, "yyyy-MM-dd")
        aqNum.Focus()
    End Sub

    Public Sub a_mrb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_mrb.Click
        Call AllRadio_Enabled(False)
        Call A_Controls_Enabled(True)
        lblA.Text = "MRB"
        Me.aDate.Text = Format(Today, "yyyy-MM-dd")
        aqNum.Focus()
    End Sub

    ''' <summary>
    ''' Runs after each save and each confirmed cancel. Focus is moved to cmdClose before the inputs
    ''' are disabled. Clearing lblqNituv and lblID forces the lookups to run again before either OK
    ''' check can pass, and emptying workNum and AvNumStr stops a later save from reusing the
    ''' previous routing's cached values.
    ''' </summary>
    Public Sub ClearAll()
        cmdClose.Focus()
        Call AllRadio_Enabled(True)
        Call A_Controls_Enabled(False)
        Call Q_Controls_Enabled(False)
        CheckBox1.Checked = False
        lblQ.Text = ""
        lblA.Text = ""
        doc.Text = ""
        ansDoc.Text = ""
        qNituvNum.Text = ""
        qNum.Text = ""
        qDate.Text = ""
        aDate.Text = ""
        aqNum.Text = ""
        lblaNituv.Text = ""
        lblqdate.Text = ""
        lblqNituv.Text = ""
        lblitemNum.Text = ""
        lblqcust.Text = ""
        lblID.Text = ""
        lblaqnum.Text = ""
        aqNituvNum.Text = ""
        workNum = ""
        AvNumStr = ""
        q_qa.Checked = False
        q_mrb.Checked = False
        a_qa.Checked = False
        a_mrb.Checked = False
    End Sub

    Private Sub cmdaCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaCancel.Click
        ' Cancel needs a Yes answer, and then wipes both sides, not only the answer side.
        If MsgBox("האם לבטל?", vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "ביטול") = vbYes Then
            Call ClearAll()
        End If
    End Sub

    Private Sub cmdqCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdqCancel.Click
        If MsgBox("האם לבטל?", vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "ביטול") = vbYes Then
            Call ClearAll()
        End If
    End Sub

    Private Sub cmdqOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdqOk.Click
        ' Without a question number the duplicate check and the marker would be meaningless, so
        ' the save stops before any lookup.
        If qNum.Text = "" Then CMsgBox("חסר נתון") : qNum.Focus() : Exit Sub
        ' If a routing number was typed but Enter was not pressed, the lookup runs now. lblqNituv
        ' showing the typed routing is the sign that its lookup succeeded.
        If lblqNituv.Text <> qNituvNum.Text And qNituvNum.Text <> "" Then q_key13()
        ' If the lookup failed, q_key13 has cleared lblqNituv, so the save stops here. Example:
        ' after Enter on 500 the label shows 500; if the box is then changed to 501 and OK is
        ' pressed, the lookup reruns for 501, and if 501 is not found the label becomes empty and
        ' this check stops the save.
        If lblqNituv.Text = "" Or lblqNituv.Text <> qNituvNum.Text Then
            CMsgBox("חסר נתון")
            qNituvNum.SelectAll()
            qNituvNum.Focus() : Exit Sub
        End If
        Try
            Dim MyConnection As System.Data.OleDb.OleDbConnection
            Dim DtSet As System.Data.DataSet
            Dim MyCommand As OleDbDataAdapter
            Dim sqlCmd As OleDbCommand
            ' This connection carries the INSERT and UPDATE commands; the data adapters are given
            ' cnString and open their own connections for the SELECTs.
            MyConnection = New System.Data.OleDb.OleDbConnection(cnString)
            MyConnection.Open()
            sqlCmd = New OleDbCommand("", MyConnection)

            Try
                Me.Cursor = Cursors.WaitCursor
                ' Duplicate check: any YAAF_Q row with the same act and question number blocks the
                ' save, whatever its routing and whether it is Auto or not.
                MyCommand = New OleDbDataAdapter("select * from YAAF_Q where act=? AND qNum=?", cnString)
                MyCommand.SelectCommand.Parameters.AddWithValue("@act", lblQ.Text)
                MyCommand.SelectCommand.Parameters.AddWithValue("@qNum", qNum.Text)
                DtSet = New System.Data.DataSet
                MyCommand.Fill(DtSet)
                If DtSet.Tables(0).Rows.Count = 0 Then
                    DtSet.Dispose()
                    MyCommand.Dispose()
                Else
                    MsgBox("שאלה כבר נקלטה ביעף ב" & vbCr & DtSet.Tables(0).Rows(0)("ID_DATE_TIME").ToString & vbCr & "לניתוב " & DtSet.Tables(0).Rows(0)("NituvNum").ToString, vbMsgBoxRight + vbMsgBoxRtlReading + vbCritical, "יעף")
                    DtSet.Dispose()
                    MyCommand.Dispose()
                    qNum.SelectAll()
                    qNum.Focus()
                    ' The early exit skips the close further down, so the connection is closed
                    ' here.
                    MyConnection.Close()
                    Exit Sub
                End If
                Dim SqlStr As String
                ' Main question row: Auto=0 marks it as entered by hand, and the answer lookups
                ' search only such rows; ans=0 means unanswered. OleDb placeholders are
                ' positional, so the parameters must be added in the same order as the ? marks;
                ' their names play no part.
                SqlStr = "INSERT INTO YAAF_Q (ACT, NituvNum, qNum, rec_date, cust, itemnum, ID_DATE_TIME, Auto, SonNituv, ans, workNum, doc, ansDoc) " & _
                            "VALUES (?, ?, ?, ?, ?, ?, ?, 0, '', 0, ?, ?, '')"
                sqlCmd.CommandText = SqlStr
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@ACT", lblQ.Text)
                sqlCmd.Parameters.AddWithValue("@NituvNum", lblqNituv.Text)
                sqlCmd.Parameters.AddWithValue("@qNum", qNum.Text)
                sqlCmd.Parameters.AddWithValue("@rec_date", qDate.Text)
                sqlCmd.Parameters.AddWithValue("@cust", lblqcust.Text)
                sqlCmd.Parameters.AddWithValue("@itemnum", lblitemNum.Text)
                ' This save timestamp is the text the duplicate message shows later as the
                ' recording time.
                sqlCmd.Parameters.AddWithValue("@ID_DATE_TIME", Format(Now(), "yyyy-MM-dd HH:mm:ss"))
                sqlCmd.Parameters.AddWithValue("@workNum", workNum)
                sqlCmd.Parameters.AddWithValue("@doc", doc.Text)
                ' Only the SQL text with its ? placeholders is logged, not the values.
                Call addToLog(SqlStr)
                sqlCmd.ExecuteNonQuery()
                ' Appends the marker to [יעף QA/MRB] on every row of this routing that has [כמ
                ' R/C]>=0. Example: question 17 appends "**17-" followed by the yyyy-MM-dd date
                ' text. cmdaOk_Click rebuilds this exact text to take it out again, so the two
                ' formats must stay in step.
                SqlStr = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף QA/MRB]=[נתוני עבודה].[יעף QA/MRB] + ? WHERE [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0"
                sqlCmd.CommandText = SqlStr
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@q", "**" & qNum.Text & "-" & qDate.Text)
                sqlCmd.Parameters.AddWithValue("@nituv", lblqNituv.Text)
                sqlCmd.ExecuteNonQuery()
                If AvNumStr <> "" Then
                    Dim myav As OleDbDataAdapter
                    Dim dtav As DataSet
                    ' Finds the next assembly's routing: a row with the same work number, AvNumStr
                    ' as its item and [כמ R/C]>=0. Only the first matching row is used, and if
                    ' none matches, no linked question is written.
                    myav = New OleDbDataAdapter("select * from [נתוני עבודה] where [נתוני עבודה].[מס עבודה]=? AND [נתוני עבודה].[מספר פריט]=? AND [נתוני עבודה].[כמ R/C]>=0", cnString)
                    myav.SelectCommand.Parameters.AddWithValue("@workNum", workNum)
                    myav.SelectCommand.Parameters.AddWithValue("@itemNum", AvNumStr)
                    dtav = New DataSet
                    myav.Fill(dtav)
                    If dtav.Tables(0).Rows.Count > 0 Then
                        Dim newnitv As String = dtav.Tables(0).Rows(0)("מס ניתוב").ToString
                        dtav.Dispose()
                        myav.Dispose()

                        ' Linked question: Auto=1, NituvNum is the assembly routing, SonNituv
                        ' keeps the original routing, and itemnum is the assembly item. Because
                        ' Auto=1, the answer lookups never return this row directly; cmdaOk_Click
                        ' reaches it through SonNituv.
                        SqlStr = "INSERT INTO YAAF_Q (ACT, NituvNum, qNum, rec_date, cust, itemnum, ID_DATE_TIME, Auto, SonNituv, ans, workNum, doc, ansDoc) " & _
                             "VALUES (?, ?, ?, ?, ?, ?, ?, 1, ?, 0, ?, ?, '')"
                        sqlCmd.CommandText = SqlStr
                        sqlCmd.Parameters.Clear()
                        sqlCmd.Parameters.AddWithValue("@ACT", lblQ.Text)
                        sqlCmd.Parameters.AddWithValue("@NituvNum", newnitv)
                        sqlCmd.Parameters.AddWithValue("@qNum", qNum.Text)
                        sqlCmd.Parameters.AddWithValue("@rec_date", qDate.Text)
                        sqlCmd.Parameters.AddWithValue("@cust", lblqcust.Text)
                        sqlCmd.Parameters.AddWithValue("@itemnum", AvNumStr)
                        sqlCmd.Parameters.AddWithValue("@ID_DATE_TIME", Format(Now(), "yyyy-MM-dd HH:mm:ss"))
                        sqlCmd.Parameters.AddWithValue("@SonNituv", lblqNituv.Text)
                        sqlCmd.Parameters.AddWithValue("@workNum", workNum)
                        sqlCmd.Parameters.AddWithValue("@doc", doc.Text)
                        sqlCmd.ExecuteNonQuery()

                        ' The assembly routing gets the same marker, so answering the original
                        ' question can clear it there too.
                        SqlStr = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף QA/MRB]=[נתוני עבודה].[יעף QA/MRB] + ? WHERE [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0"
                        sqlCmd.CommandText = SqlStr
                        sqlCmd.Parameters.Clear()
                        sqlCmd.Parameters.AddWithValue("@q", "**" & qNum.Text & "-" & qDate.Text)
                        sqlCmd.Parameters.AddWithValue("@nituv", newnitv)
                        sqlCmd.ExecuteNonQuery()
                    End If
                End If

                ' Success path: the connection is closed, the cursor restored and a short
                ' confirmation shown before the form is reset for the next entry.
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                MyFlashBox("הנתונים נשמרו", 1000)
                Call ClearAll()
            Catch ex As Exception
                ' No transaction wraps these statements, so rows written before a failure stay in
                ' the database; the form keeps its inputs so the user sees what was entered.
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            End Try

        Catch ex As Exception
            ' The outer catch covers failures before the inner Try, such as opening the
            ' connection, and is the only path that logs the error.
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves from the question number to the document button; cmdDoc_Click then moves focus
    ''' to the routing box, and Enter there runs the lookup, which moves focus to OK.
    ''' </summary>
    Private Sub qNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles qNum.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                cmdDoc.Focus()
        End Select
    End Sub

    Private Sub qNituvNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles qNituvNum.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                q_key13()
        End Select
    End Sub

    ''' <summary>
    ''' On success, the labels and cached fields are filled from the first matching row; on failure,
    ''' the labels are cleared so that the check in cmdqOk_Click fails.
    ''' </summary>
    Public Sub q_key13()

        If qNituvNum.Text = "" Then qNituvNum.Focus() : Exit Sub
        Try
            Dim myAdapter As OleDbDataAdapter
            Dim myDataset As DataSet
            Dim str As String

            ' Only routing rows with [כמ R/C]>=0 count. If several rows match, the first returned
            ' one supplies the cached values.
            str = "select * from [נתוני עבודה] where [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0"
            myAdapter = New OleDbDataAdapter(str, cnString)
            myAdapter.SelectCommand.Parameters.AddWithValue("@nituv", qNituvNum.Text)
            myDataset = New DataSet
            myAdapter.Fill(myDataset)
            If myDataset.Tables(0).Rows.Count = 0 Then
                myDataset.Dispose()
                myAdapter.Dispose()
                CMsgBox("לא נמצא מס ניתוב " & qNituvNum.Text & " עם כמות R/C")
                lblqNituv.Text = ""
                lblqcust.Text = ""
                lblitemNum.Text = ""
                qNituvNum.SelectAll()
                Exit Sub
            Else
                AvNumStr = myDataset.Tables(0).Rows(0)("הרכבה הבאה").ToString
                workNum = myDataset.Tables(0).Rows(0)("מס עבודה").ToString
                lblqcust.Text = myDataset.Tables(0).Rows(0)("לקוח").ToString
                ' Copying the typed routing into lblqNituv is what cmdqOk_Click compares against
                ' to know the lookup succeeded for the current text.
                lblqNituv.Text = qNituvNum.Text
                lblitemNum.Text = myDataset.Tables(0).Rows(0)("מספר פריט").ToString
                cmdqOk.Focus()
                myDataset.Dispose()
                myAdapter.Dispose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up an open hand-entered question by act and number. There are three outcomes: not
    ''' found clears the answer labels; already answered (ans=1) shows the answer date and leaves
    ''' the labels as they were; otherwise the labels, including the row ID that cmdaOk_Click
    ''' updates, are filled.
    ''' </summary>
    Public Sub aqnum_key13()
        If aqNum.Text = "" Then aqNum.Focus() : Exit Sub
        Try
            Dim myAdapter As OleDbDataAdapter
            Dim myDataset As DataSet
            Dim str As String

            ' auto=0 limits the search to hand-entered rows, so a number also stored as a linked
            ' Auto=1 row still resolves to its original question.
            str = "select * from  YAAF_Q  where act=? AND qNum=? AND auto=0"
            myAdapter = New OleDbDataAdapter(str, cnString)
            myAdapter.SelectCommand.Parameters.AddWithValue("@act", lblA.Text)
            myAdapter.SelectCommand.Parameters.AddWithValue("@qNum", aqNum.Text)
            myDataset = New DataSet
            myAdapter.Fill(myDataset)
            If myDataset.Tables(0).Rows.Count = 0 Then
                myDataset.Dispose()
                myAdapter.Dispose()
                CMsgBox("לא נמצא שאלה" & vbCr & lblA.Text & "-" & aqNum.Text)
                lblaNituv.Text = ""
                lblqdate.Text = ""
                lblID.Text = ""
                lblaqnum.Text = ""
                aqNum.SelectAll()
                aqNum.Focus()
                Exit Sub
            Else
                If myDataset.Tables(0).Rows(0)("ans") = 1 Then
                    CMsgBox("התקבלה תשובה בתאריך " & myDataset.Tables(0).Rows(0)("ansDate").ToString)
                    aqNum.SelectAll()
                    aqNum.Focus()
                Else
                    lblaNituv.Text = myDataset.Tables(0).Rows(0)("nituvNum").ToString
                    ' rec_date is reformatted to yyyy-MM-dd so that the marker rebuilt in
                    ' cmdaOk_Click matches the one appended at question time from the qDate text.
                    lblqdate.Text = Format(CDate(myDataset.Tables(0).Rows(0)("rec_date").ToString), "yyyy-MM-dd")
                    lblID.Text = myDataset.Tables(0).Rows(0)("ID").ToString
                    ' lblaqnum keeps the number actually found, so later edits to aqNum do not
                    ' change the marker or the linked-row search.
                    lblaqnum.Text = aqNum.Text
                    cmdaOk.Focus()
                End If
                myDataset.Dispose()
                myAdapter.Dispose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    Public Sub aqNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles aqNum.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                Call aqnum_key13()
        End Select
    End Sub

    Private Sub cmdaOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaOk.Click
        ' As on the question side, the lookup reruns if Enter was skipped; a non-empty lblID is
        ' the sign that an open question is loaded.
        If lblID.Text = "" And aqNum.Text <> "" Then aqnum_key13()
        If lblID.Text = "" Then
            CMsgBox("חסר נתון")
            aqNum.SelectAll()
            aqNum.Focus()
            Exit Sub
        End If
        Try
            Dim MyConnection As System.Data.OleDb.OleDbConnection
            Dim sqlCmd As OleDbCommand
            MyConnection = New System.Data.OleDb.OleDbConnection(cnString)
            MyConnection.Open()
            sqlCmd = New OleDbCommand("", MyConnection)

            Try
                Dim sCmd As String
                Dim todayDate As Date
                ' CDate throws on an empty or unparsable date, and the inner catch reports it
                ' before any statement runs.
                todayDate = CDate(aDate.Text)
                Me.Cursor = Cursors.WaitCursor
                ' The question is marked answered with the answer document, and ansDate is stored
                ' as yyyy-MM-dd with a midnight time.
                sCmd = "UPDATE YAAF_Q SET ansDoc=?, ans=1, ansDate=? where ID=" & lblID.Text
                sqlCmd.CommandText = sCmd
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@ansDoc", ansDoc.Text)
                sqlCmd.Parameters.AddWithValue("@ansDate", Format(todayDate, "yyyy-MM-dd") & " 00:00:00")
                sqlCmd.ExecuteNonQuery()
                Dim newstr As String
                ' getQstr is called with the routing; when it returns text, ReplaceFirst is given
                ' this question's rebuilt marker, such as "**17-" plus the date, with an empty
                ' replacement.
                newstr = getQstr(lblaNituv.Text)
                If newstr <> "" Then
                    newstr = ReplaceFirst(newstr, "**" & lblaqnum.Text & "-" & lblqdate.Text, "")
                End If
                ' Unlike the question side, this overwrites the column with the computed text
                ' instead of appending to it.
                sCmd = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף QA/MRB]=? WHERE [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0"
                sqlCmd.CommandText = sCmd
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@q", newstr)
                sqlCmd.Parameters.AddWithValue("@nituv", lblaNituv.Text)
                sqlCmd.ExecuteNonQuery()
                ' The fixed note is appended after the overwrite; doing it first would lose it
                ' when the column is replaced.
                If CheckBox1.Checked = True Then
                    sCmd = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף QA/MRB]=[נתוני עבודה].[יעף QA/MRB] + '-נדרש עדכון שרטוט-' WHERE [נתוני עבודה].[מס ניתוב]=? AND [נתוני עבודה].[כמ R/C]>=0"
                    sqlCmd.CommandText = sCmd
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@nituv", lblaNituv.Text)
                    sqlCmd.ExecuteNonQuery()
                End If
                Dim myav As OleDbDataAdapter
                Dim dtav As DataSet
                ' Finds the linked Auto=1 row through SonNituv equal to the routing just answered;
                ' only the first match is used, and with none the save ends here.
                myav = New OleDbDataAdapter("select * from YAAF_Q where act=? AND qNum=? AND SonNituv=?", cnString)
                myav.SelectCommand.Parameters.AddWithValue("@act", lblA.Text)
                myav.SelectCommand.Parameters.AddWithValue("@qNum", lblaqnum.Text)
                myav.SelectCommand.Parameters.AddWithValue("@SonNituv", lblaNituv.Text)
                dtav = New DataSet
                myav.Fill(dtav)
                If dtav.Tables(0).Rows.Count > 0 Then
                    Dim SonNituvID As Long = CLng(dtav.Tables(0).Rows(0)("ID").ToString)
                    Dim avItemNum As String = dtav.Tables(0).Rows(0)("ItemNum").ToString
                    ' workNum is replaced by the linked row's value because it, together with the
                    ' assembly item, selects the rows updated below.
                    workNum = dtav.Tables(0).Rows(0)("workNum").ToString

                    Dim nitvNum As String = dtav.Tables(0).Rows(0)("NituvNum").ToString
                    dtav.Dispose()
                    myav.Dispose()
                    ' The linked row is marked answered with the same date; it keeps its empty
                    ' ansDoc.
                    sCmd = "UPDATE YAAF_Q SET ans=1, ansDate=? WHERE ID=" & SonNituvID
                    sqlCmd.CommandText = sCmd
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@ansDate", Format(todayDate, "yyyy-MM-dd") & " 00:00:00")
                    sqlCmd.ExecuteNonQuery()
                    newstr = getQstr(nitvNum)
                    If newstr <> "" Then
                        newstr = ReplaceFirst(newstr, "**" & lblaqnum.Text & "-" & lblqdate.Text, "")
                    End If
                    ' The assembly rows are chosen by item and work number, with no [כמ R/C]
                    ' filter, unlike the routing-based updates above.
                    sCmd = "UPDATE [נתוני עבודה] set [נתוני עבודה].[יעף QA/MRB]=? WHERE [נתוני עבודה].[מספר פריט]=? AND [נתוני עבודה].[מס עבודה]=?"
                    sqlCmd.CommandText = sCmd
                    sqlCmd.Parameters.Clear()
                    sqlCmd.Parameters.AddWithValue("@q", newstr)
                    sqlCmd.Parameters.AddWithValue("@itemNum", avItemNum)
                    sqlCmd.Parameters.AddWithValue("@workNum", workNum)
                    sqlCmd.ExecuteNonQuery()

                End If
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                MyFlashBox("הנתונים נשמרו", 1000)
                Call ClearAll()
            Catch ex As Exception
                MyConnection.Close()
                Me.Cursor = Cursors.Default
                CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
            End Try

        Catch ex As Exception
            addToLog("err ExecuteDataLog:" & ex.Message)
            CMsgBox("התקלה הבאה אירעה" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen file path is stored in doc and saved with the question; focus then moves on to
    ''' the routing box whatever the outcome.
    ''' </summary>
    Private Sub cmdDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoc.Click
        commOpen.InitialDirectory = docpath
        commOpen.Filter = "Word files (*.docx)|*.docx|Word files (*.doc)|*.doc|PDF files (*.pdf)|*.pdf"
        If commOpen.ShowDialog = DialogResult.OK Then
            ' Only a path that FileExists accepts is stored; otherwise a message form reports it
            ' and doc keeps its previous value.
            If FileExists(commOpen.FileName) = True Then
                doc.Text = commOpen.FileName
            Else
                frmMsgbox.msg.Text = "שם הקובץ לא חוקי"
                frmMsgbox.ShowDialog()
            End If
        End If
        qNituvNum.Focus()
    End Sub

    Private Sub aqNituvNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles aqNituvNum.KeyPress
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                aqNituvNum_key13()
        End Select
    End Sub

    ''' <summary>
    ''' Search by routing: first checks that at least one open Auto=0 question exists for this act
    ''' and routing, then lets frmGetQByNituv list them. On a Yes result, the first element of
    ''' getdet is put into aqNum and aqnum_key13 loads it as if it had been typed.
    ''' </summary>
    Public Sub aqNituvNum_key13()
        If aqNituvNum.Text = "" Then aqNituvNum.Focus() : Exit Sub
        Try
            Dim myAdapter As OleDbDataAdapter
            Dim myDataset As DataSet
            Dim str As String

            str = "select * from YAAF_Q where act=? AND NituvNum=? AND auto=0"
            myAdapter = New OleDbDataAdapter(str, cnString)
            myAdapter.SelectCommand.Parameters.AddWithValue("@act", lblA.Text)
            myAdapter.SelectCommand.Parameters.AddWithValue("@NituvNum", aqNituvNum.Text)
            myDataset = New DataSet
            myAdapter.Fill(myDataset)
            If myDataset.Tables(0).Rows.Count = 0 Then
                myDataset.Dispose()
                myAdapter.Dispose()
                CMsgBox("לא נמצא שאלה לניתוב " & vbCr & lblA.Text & "-" & aqNituvNum.Text)
                aqNituvNum.SelectAll()
                aqNituvNum.Focus()
                Exit Sub
            Else
                myDataset.Dispose()
                myAdapter.Dispose()
                Dim frmMyDoc As frmGetQByNituv
                frmMyDoc = New frmGetQByNituv
                frmMyDoc.NituvNum.Text = aqNituvNum.Text
                frmMyDoc.lblA = lblA.Text
                frmMyDoc.DataBind()
                If frmMyDoc.ShowDialog() = DialogResult.Yes Then
                    aqNituvNum.Text = ""
                    aqNum.Text = ""
                    aqNum.Text = getdet(0)
                    aqnum_key13()
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same picker as cmdDoc_Click, but the path goes to ansDoc, which cmdaOk_Click saves with the
    ''' answer; focus then moves to the answer OK button.
    ''' </summary>
    Private Sub cmdAnsDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnsDoc.Click
        commOpen.InitialDirectory = docpath
        commOpen.Filter = "Word files (*.docx)|*.docx|Word files (*.doc)|*.doc|PDF files (*.pdf)|*.pdf"
        If commOpen.ShowDialog = DialogResult.OK Then
            If FileExists(commOpen.FileName) = True Then
                ansDoc.Text = commOpen.FileName
            Else
                frmMsgbox.msg.Text = "שם הקובץ לא חוקי"
                frmMsgbox.ShowDialog()
            End If
        End If
        cmdaOk.Focus()
    End Sub

End Class
