''' <summary>Questions asked and answered in frmQ, browsed in frmSeeQ.</summary>
Public Class frmQTests
    ''' <summary>
    ''' Dates are compared as their first ten characters, so this yyyy-MM-dd string matches both the
    ''' question marks and the substr of ansDate.
    ''' </summary>
    Private ReadOnly today As String = Format(Date.Today, "yyyy-MM-dd")

    ' Routing N100 (item P1, next assembly AV1) and AV1's routing N200, both in work W1.
    Private Function OpenQ() As frmQ
        StartProgram()
        ' The two rows chain: N100's next assembly AV1 is N200's item, so a question on N100 is
        ' mirrored onto N200. N200's empty next assembly ends the chain. Both rows have an R/C
        ' quantity, which the routing lookup requires.
        Exec("INSERT INTO [נתוני עבודה] ([מס ניתוב],[מס עבודה],[מספר פריט],[לקוח],[הרכבה הבאה],[כמ R/C]) VALUES ('N100','W1','P1','Cust','AV1',5),('N200','W1','AV1','Cust','',3)")
        Return OpenFromToolbar(Of frmQ)("Q")
    End Function

    ''' <summary>
    ''' Chooses the kind, then looks up N100 with Enter before typing the number and pressing OK.
    ''' </summary>
    Private Sub Ask(ByVal q As frmQ, ByVal kind As RadioButton, ByVal num As String)
        kind.PerformClick()
        q.qNituvNum.Text = "N100"
        q.q_key13()
        q.qNum.Text = num
        q.cmdqOk.PerformClick()
    End Sub

    Private Function Marks() As String
        ' Rows are ordered by routing, so the result is N100's mark, then N200's; two empty marks
        ' give "|".
        Return String.Join("|", Query("SELECT [יעף QA/MRB] FROM [נתוני עבודה] ORDER BY [מס ניתוב]").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Function

    <Fact>
    Public Sub AskThenAnswerClosesQuestionAndMirror()
        Ui(Sub()
               Dim q = OpenQ()
               Ask(q, q.q_qa, "45")
               Dim rows = Query("SELECT NituvNum, Auto, SonNituv, itemNum, ans FROM YAAF_Q ORDER BY ID")
               ' The first row is the asked question (Auto 0, empty SonNituv, hence two spaces).
               ' The second is its mirror on N200 (Auto 1), pointing back at N100 with item AV1.
               ' Both are unanswered.
               Assert.Equal("N100 0  P1 0|N200 1 N100 AV1 0", String.Join("|", rows.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
               ' Asking writes the same "**number-date" mark into both work rows.
               Assert.Equal("**45-" & today & "|**45-" & today, Marks())
               q.a_qa.PerformClick()
               q.aqNum.Text = "45"
               q.aqnum_key13()
               q.cmdaOk.PerformClick()
               ' Answering number 45 once marks both the question and its mirror answered today.
               Assert.Equal("1 " & today & "|1 " & today, String.Join("|", Query("SELECT ans, substr(ansDate,1,10) FROM YAAF_Q").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))))
               ' The answer clears both marks.
               Assert.Equal("|", Marks())
           End Sub)
    End Sub

    <Fact>
    Public Sub AnswerByRoutingPicksInGetQByNituv()
        Ui(Sub()
               Dim q = OpenQ()
               Ask(q, q.q_mrb, "7")
               Ask(q, q.q_mrb, "8")
               q.a_mrb.PerformClick()
               q.aqNituvNum.Text = "N100"
               ' Starts at -1 so the count assertion fails if the dialog never opens.
               Dim listed As Integer = -1
               OnDialog(Of frmGetQByNituv)(Sub(f)
                                               listed = f.DataGridView1.Rows.Count
                                               f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
                                               ' Selects the second listed question and presses
                                               ' Enter through the grid's protected key handler.
                                               ' That picks question 8, as the label check below
                                               ' shows.
                                               GetType(DataGridView).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataGridView1, {New KeyEventArgs(Keys.Enter)})
                                           End Sub)
               ' The handler is registered first because the Enter lookup opens the dialog.
               q.aqNituvNum_key13()
               Assert.Equal(2, listed)
               Assert.Equal("8", q.lblaqnum.Text)
               q.CheckBox1.Checked = True
               q.cmdaOk.PerformClick()
               ' Each question has a mirror row, so there are four rows. Only number 8 and its
               ' mirror are answered.
               Assert.Equal("7 0|7 0|8 1|8 1", String.Join("|", Query("SELECT qNum, ans FROM YAAF_Q ORDER BY qNum").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))))
               ' With CheckBox1 set, question 7's mark stays on both rows, and the extra text
               ' appears only on N100's row.
               Assert.Equal("**7-" & today & "-נדרש עדכון שרטוט-|**7-" & today, Marks())
           End Sub)
    End Sub

    <Fact>
    Public Sub QuestionIsNotSavedOnARoutingLookedUpBefore()
        Ui(Sub()
               Dim q = OpenQ()
               q.q_qa.PerformClick()
               q.qNituvNum.Text = "N100"
               q.q_key13()
               ' Another routing, not in the work data, looked up with Enter.
               q.qNituvNum.Text = "N999"
               q.q_key13()
               ' A routing missing from the work data empties the routing, customer and item
               ' labels.
               Assert.Equal("||", q.lblqNituv.Text & "|" & q.lblqcust.Text & "|" & q.lblitemNum.Text)
               q.qNum.Text = "45"
               ' OK after the failed lookup saves nothing.
               q.cmdqOk.PerformClick()
               ' A routing looked up, then another typed without Enter: OK looks up the one typed.
               q.qNituvNum.Text = "N100"
               q.q_key13()
               q.qNituvNum.Text = "N998"
               ' OK looks up N998 itself, fails, and shows the message checked below.
               q.cmdqOk.PerformClick()
               Assert.Empty(Query("SELECT * FROM YAAF_Q").Rows)
               Assert.Contains("לא נמצא מס ניתוב N998 עם כמות R/C", Messages)
           End Sub)
    End Sub

    <Fact>
    Public Sub SameQuestionTwiceIsRefused()
        Ui(Sub()
               Dim q = OpenQ()
               Ask(q, q.q_qa, "45")
               ' Queues OK for the message box that the repeated question raises.
               OnMsgBox(DialogResult.OK)
               Ask(q, q.q_qa, "45")
               Assert.Contains(Messages, Function(m) m.StartsWith("שאלה כבר נקלטה") AndAlso m.EndsWith("לניתוב N100"))
               ' Only the first question and its mirror remain.
               Assert.Equal(2, Query("SELECT * FROM YAAF_Q").Rows.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub SeeQFindsQuestionsByDate()
        Ui(Sub()
               Dim q = OpenQ()
               Ask(q, q.q_qa, "45")
               q.q_qa.PerformClick()
               ' The calendar date applies to question 46, which is saved three days back, so the
               ' search for today finds 45 alone.
               OnCalendar(Date.Today.AddDays(-3))
               q.cmdqCalendar.PerformClick()
               q.qNituvNum.Text = "N100"
               q.qNum.Text = "46"
               q.cmdqOk.PerformClick()
               Dim s = OpenFromToolbar(Of frmSeeQ)("seeq")
               OnCalendar(Date.Today)
               s.rec_date.Checked = True
               s.cmdFilterFind.PerformClick()
               ' Each search opens a new FrmSeeQDet, so the newest is the last child.
               Dim d = MainForm.MdiChildren.OfType(Of FrmSeeQDet)().Last()
               Assert.Equal(1, d.DataGridView1.Rows.Count)
               Assert.Equal("45", d.DataGridView1.Rows(0).Cells("qNum").Value.ToString)
               ' A day with no questions: a double-click on the empty list's header opens nothing.
               s.val.Text = Format(Date.Today.AddDays(-1), "yyyy-MM-dd")
               s.cmdFilterFind.PerformClick()
               Dim none = MainForm.MdiChildren.OfType(Of FrmSeeQDet)().Last()
               Assert.Equal(0, none.DataGridView1.Rows.Count)
               ' A header double-click has row index -1 and must not open a question.
               HeaderDoubleClick(none.DataGridView1)
               Assert.Empty(MainForm.MdiChildren.OfType(Of frmSeeOneQ)())
           End Sub)
    End Sub

    <Fact>
    Public Sub SeeOneQReplacesTheDocument()
        Ui(Sub()
               Dim q = OpenQ()
               Ask(q, q.q_qa, "45")
               Dim s = OpenFromToolbar(Of frmSeeQ)("seeq")
               s.cmdlistQ.PerformClick()
               ' Lets the list form finish opening before it is looked up.
               Application.DoEvents()
               Dim d = MainForm.MdiChildren.OfType(Of FrmSeeQDet)().Last()
               ' Double-clicks row 0 through the grid's protected handler, which opens frmSeeOneQ
               ' for that question.
               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.DataGridView1, {New DataGridViewCellEventArgs(1, 0)})
               Dim one = MainForm.MdiChildren.OfType(Of frmSeeOneQ)().Last()
               Assert.Equal("N100", one.lblqNituv.Text)
               Dim docFile = IO.Path.Combine(ProgramDir, "q45.pdf")
               IO.File.WriteAllText(docFile, "x")
               ' Mono's file dialog: its file name box and its Open button.
               OnDialog(Of Form)(Sub(f)
                                     Dim t = GetType(FileDialog)
                                     Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                     DirectCast(t.GetField("fileNameComboBox", flags).GetValue(one.commOpen), ComboBox).Text = docFile
                                     DirectCast(t.GetField("openSaveButton", flags).GetValue(one.commOpen), Button).PerformClick()
                                 End Sub)
               one.cmdUpdDoc.PerformClick()
               ' The document path is stored on the asked question, the row with Auto 0.
               Assert.Equal(docFile, Query("SELECT doc FROM YAAF_Q WHERE Auto=0").Rows(0)(0).ToString)
               one.lblDoc.Text = ""
               ' Rebinding reloads the label from the table, proving the path was saved and not
               ' just displayed.
               one.databind(one.RecID)
               Assert.Equal(docFile, one.lblDoc.Text)
           End Sub)
    End Sub
End Class
