' Lets the user look up questions three ways (an exact item and job pair, the full list, or one
' filter picked from a set of options) and opens each result in a new FrmSeeQDet screen. Every
' search builds a query string, hands it to that screen's DataBind, then gives the screen its own
' new page on MainForm.TabControl1 and shows it as an MDI child. This screen is tied to the tab
' page held in tabCtrl and tabPag, which whoever opens it must set before it is activated.
' Activating selects that page, and closing disposes it.
Imports Microsoft.Office.Interop
Partial Public Class frmSeeQ
    Public tabCtrl As TabControl 'follow if the tabPag apear in the tabctrl
    Public tabPag As TabPage
    ''' <summary>
    ''' Disposing the page takes it off its tab control; once no pages are left the control has no
    ''' children and is hidden, so an empty tab strip is not shown.
    ''' </summary>
    Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Runs each time this window comes to the front, so the tab bar follows the active window;
    ''' tabCtrl and tabPag must already be set or this fails on the first activation.
    ''' </summary>
    Private Sub frmSeeQ_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Every way of closing (the button, Escape or the window's own close) ends here, so the tab
    ''' page is disposed exactly once per close.
    ''' </summary>
    Private Sub frmSeeQ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmSeeQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        itemNum.Focus()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdNewQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewQ.Click
        ' Passes this form as sender, so the main form's menu handler runs as if its menu item
        ' were clicked.
        MainForm.menuNewQ_Click(Me, e)
    End Sub

    Private Sub itemNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles itemNum.KeyPress
        ' Enter moves from item to job and then to the find button, so the exact search can be
        ' done from the keyboard.
        If Asc(e.KeyChar) = Keys.Enter Then
            workNum.Focus()
        End If
    End Sub

    Private Sub workNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles workNum.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            cmdFind.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Both fields are required; the first empty one gets a message and the focus, and nothing is
    ''' opened. Doubling each single quote keeps a quote typed in a field inside the SQL literal.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If itemNum.Text = "" Then
            Share_Module.CMsgBox("חסר נתון")
            itemNum.Focus()
        ElseIf workNum.Text = "" Then
            Share_Module.CMsgBox("חסר נתון")
            workNum.Focus()
        Else
            Dim srchQ As New FrmSeeQDet
            srchQ.filertHead = " לפי פריט " & itemNum.Text & " ומספר עבודה " & workNum.Text
            srchQ.Label1.Text = "שאלות פתוחות" & srchQ.filertHead
            ' ParentTabPage gets this screen's page, while tabPag below gets the result's own new
            ' page.
            srchQ.ParentTabPage = tabPag
            srchQ.DataBind("select * from YAAF_Q where itemNum='" & Replace(itemNum.Text, "'", "''") & "' AND workNum='" & Replace(workNum.Text, "'", "''") & "' order by ID DESC")
            srchQ.tabCtrl = MainForm.TabControl1
            Dim tabPage1 As New TabPage()
            ' Setting Parent adds the page to the main tab control; its title is copied from the
            ' result screen's caption.
            tabPage1.Parent = MainForm.TabControl1
            tabPage1.Text = srchQ.Text
            tabPage1.Show()
            srchQ.tabPag = tabPage1
            ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
            ' behind, when an MDI child gets its parent only after its window is made.
            srchQ.MdiParent = MainForm
            srchQ.Show()
            ' Called only after Show, once the result screen's window exists.
            srchQ.paintCells()
            MainForm.TabControl1.SelectedTab = tabPage1
        End If
    End Sub

    ''' <summary>
    ''' Same open sequence as the exact search, but with a fixed query for rows where auto=0 and an
    ''' empty filertHead, so only the fixed title is shown.
    ''' </summary>
    Private Sub cmdlistQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdlistQ.Click
        Dim srchQ As New FrmSeeQDet
        srchQ.filertHead = ""
        srchQ.Label1.Text = "שאלות ותשובות"
        srchQ.ParentTabPage = tabPag
        srchQ.DataBind("select * from YAAF_Q where auto=0 order by ID DESC")
        srchQ.tabCtrl = MainForm.TabControl1
        Dim tabPage1 As New TabPage()
        tabPage1.Parent = MainForm.TabControl1
        tabPage1.Text = srchQ.Text
        tabPage1.Show()
        srchQ.tabPag = tabPage1
        srchQ.MdiParent = MainForm
        srchQ.Show()
        srchQ.paintCells()
        MainForm.TabControl1.SelectedTab = tabPage1
    End Sub

    ''' <summary>
    ''' Only the first checked option is used. If none is checked, sqlWhere stays empty, the query
    ''' reads the whole seeQ source with no where clause, and the title ends with just the prefix.
    ''' </summary>
    Private Sub cmdFilterFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilterFind.Click
        If val.Text = "" Then
            Share_Module.CMsgBox("חסר נתון")
            val.Focus()
            Exit Sub
        End If
        Dim sqlWhere As String = ""
        Dim filertHead As String = ""
        If qNum.Checked Then
            sqlWhere = "where auto=0 and qNum='" & Replace(val.Text, "'", "''") & "'"
            filertHead = "מספר שאלה=" & val.Text
        ElseIf rec_date.Checked Then
            ' The date text comes from the calendar in yyyy-MM-dd form and gets " 00:00:00"
            ' appended, so with equality this matches only stored values at midnight of that day.
            sqlWhere = "where auto=0 and intQdate='" & Replace(val.Text, "'", "''") & " 00:00:00'"
            filertHead = "תאריך שאלה " & val.Text
        ElseIf ansDate.Checked Then
            sqlWhere = "where auto=0 and intAdate='" & Replace(val.Text, "'", "''") & " 00:00:00'"
            filertHead = "תאריך תשובה " & val.Text
        ElseIf cust.Checked Then
            ' The customer filter is the only partial match: the text is wrapped in % so any
            ' customer containing it is found.
            sqlWhere = "where auto=0 and  cust like '%" & Replace(val.Text, "'", "''") & "%'"
            filertHead = "לקוח מכיל " & val.Text
        ElseIf Nituv.Checked Then
            sqlWhere = "where auto=0 and  nituvNum='" & Replace(val.Text, "'", "''") & "'"
            filertHead = "מספר ניתוב=" & val.Text
        ElseIf work.Checked Then
            sqlWhere = "where auto=0 and  workNum='" & Replace(val.Text, "'", "''") & "'"
            filertHead = "מספר עבודה=" & val.Text
        ElseIf item.Checked Then
            ' The item filter is the only one without the auto=0 condition.
            sqlWhere = "where itemNum='" & Replace(val.Text, "'", "''") & "'"
            filertHead = "מספר פריט=" & val.Text
        End If
        Dim srchQ As New FrmSeeQDet
        srchQ.ParentTabPage = tabPag
        srchQ.filertHead = " לפי " & filertHead
        srchQ.Label1.Text = "שאלות פתוחות" & srchQ.filertHead
        srchQ.DataBind("select * from seeQ " & sqlWhere & " order by ID DESC")
        srchQ.tabCtrl = MainForm.TabControl1
        Dim tabPage1 As New TabPage()
        tabPage1.Parent = MainForm.TabControl1
        tabPage1.Text = srchQ.Text
        tabPage1.Show()
        srchQ.tabPag = tabPage1
        srchQ.MdiParent = MainForm
        srchQ.Show()
        srchQ.paintCells()
        MainForm.TabControl1.SelectedTab = tabPage1
    End Sub

    ''' <summary>
    ''' Selecting everything on focus lets a new value be typed straight over the old one.
    ''' </summary>
    Private Sub val_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles val.GotFocus
        val.SelectAll()
    End Sub
    Private Sub val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles val.KeyPress
        ' Enter with text runs the filter search; with an empty box it does nothing, so the
        ' missing-value message appears only from the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            If val.Text <> "" Then
                Me.cmdFilterFind_Click(Me, e)
            End If
        End If
    End Sub

    Private Sub cmdCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalendar.Click
        ' The calendar starts at today. When GetDate returns False the box keeps its old text and
        ' the focus does not move.
        Dim dt As Date = Today
        If frmCalendar.GetDate(dt) Then
            val.Text = Format(dt, "yyyy-MM-dd")
            cmdFilterFind.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The text options (question, customer, routing, job, item) enable the box for typing and
    ''' disable the calendar.
    ''' </summary>
    Private Sub qNum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles qNum.CheckedChanged
        If qNum.Checked Then
            cmdCalendar.Enabled = False
            val.Enabled = True
            val.SelectAll()
            val.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The date options do the reverse: the box is disabled, so a date can only come from the
    ''' calendar, which opens at once when the option is picked.
    ''' </summary>
    Private Sub rec_date_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rec_date.CheckedChanged
        If rec_date.Checked Then
            cmdCalendar.Enabled = True
            val.Enabled = False
            cmdCalendar_Click(rec_date, e)
        End If
    End Sub
    Private Sub ansDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ansDate.CheckedChanged
        If ansDate.Checked Then
            cmdCalendar.Enabled = True
            val.Enabled = False
            cmdCalendar_Click(ansDate, e)
        End If
    End Sub

    Private Sub cust_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cust.CheckedChanged
        If cust.Checked Then
            cmdCalendar.Enabled = False
            val.Enabled = True
            val.SelectAll()
            val.Focus()
        End If
    End Sub

    Private Sub Nituv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nituv.CheckedChanged
        If Nituv.Checked Then
            cmdCalendar.Enabled = False
            val.Enabled = True
            val.SelectAll()
            val.Focus()
        End If
    End Sub

    Private Sub work_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles work.CheckedChanged
        If work.Checked Then
            cmdCalendar.Enabled = False
            val.Enabled = True
            val.SelectAll()
            val.Focus()
        End If
    End Sub

    Private Sub item_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles item.CheckedChanged
        If item.Checked Then
            cmdCalendar.Enabled = False
            val.Enabled = True
            val.SelectAll()
            val.Focus()
        End If
    End Sub
End Class
