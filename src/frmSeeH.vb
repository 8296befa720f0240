''' <summary>
''' Search screen for order and receiving-document records. Each search button builds an SQL query
''' from a typed or calendar-picked value and opens a result screen as an MDI child of MainForm,
''' with its own page in MainForm.TabControl1. Whoever creates this form supplies tabCtrl and
''' tabPag. The form selects that page whenever it is activated, and disposes it on close, hiding
''' the tab control once no pages remain. Result screens get the same pair for their own new page,
''' plus this form's page as ParentTabPage; radio buttons choose the search field and move focus to
''' the matching text box.
''' </summary>
Public Class frmSeeH
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Tab control that shows one page per open screen. It is assigned by whoever creates this
    ''' form, and must be set before the form is activated or closed, because both handlers use it
    ''' without a check.
    ''' </summary>
    Public tabCtrl As TabControl
    ''' <summary>
    ''' This form's own page in tabCtrl, with the same precondition as tabCtrl.
    ''' </summary>
    Public tabPag As TabPage

    ''' <summary>
    ''' Disposing the page takes it out of tabCtrl. When that leaves the control with no child
    ''' controls, the whole strip is hidden until an Activated handler shows it again.
    ''' </summary>
    Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keeps the tab strip in step with the MDI window: activating the form selects its page, and
    ''' makes the strip visible again if a previous close hid it.
    ''' </summary>
    Private Sub frmSeeH_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close path (Escape, the close button, and the buttons that hand off to a
    ''' MainForm menu), so the page always goes away with the form.
    ''' </summary>
    Private Sub frmSeeH_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
        End Select

    End Sub

    Private Sub frmSeeH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = MainForm
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The new-order and new-receiving buttons reuse MainForm's menu handlers with this form as
    ''' sender, and this form stays open.
    ''' </summary>
    Private Sub cmdNewOrderH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewOrderH.Click
        MainForm.menuOrderH_Click(Me, e)
    End Sub

    Private Sub cmdNewGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewGetH.Click
        MainForm.menuGetH_Click(Me, e)

    End Sub

    ''' <summary>
    ''' Both order-head modes share one text box. Date mode locks it and fills it only from the
    ''' calendar, while number mode makes it typeable. Both clear it, so a value from the other mode
    ''' is never searched by mistake. Selecting date mode opens the calendar straight away.
    ''' </summary>
    Private Sub OrderDateRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderDateRadio.CheckedChanged
        If OrderDateRadio.Checked = True Then
            cmdOrderCalendar.Enabled = True
            orderHead.Enabled = False
            orderHead.Text = ""
            Call cmdOrderCalendar_Click(Me, e)
        Else
            cmdOrderCalendar.Enabled = False
            orderHead.Enabled = True
            orderHead.Text = ""
        End If
    End Sub

    Private Sub cmdOrderCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOrderCalendar.Click
        ' Today is the starting value. When frmCalendar.GetDate returns True, the value of curDate
        ' after the call is written as year-month-day with dashes, and focus moves to the search
        ' button. On False the box keeps whatever it held.
        Dim curDate As Date = Today
        If frmCalendar.GetDate(curDate) Then
            orderHead.Text = Format(curDate, "yyyy-MM-dd")
            cmdFinfOrderHead.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same as the order calendar, but it fills the receiving-date box and focuses its search
    ''' button.
    ''' </summary>
    Private Sub cmdGetCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetCalendar.Click
        Dim curDate As Date = Today
        If frmCalendar.GetDate(curDate) Then
            GetDate.Text = Format(curDate, "yyyy-MM-dd")
            cmdFinfGetHead.Focus()
        End If
    End Sub

    Private Sub cmdFinfOrderHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinfOrderHead.Click
        ' An empty box stops the search with a message; in date mode this happens until a calendar
        ' pick fills it.
        If orderHead.Text = "" Then
            CMsgBox("חסר נתון")
            Exit Sub
        End If


        ' Date mode opens the shared order-head screen. Any other mode treats the text as an order
        ' number and hands seeFrmOrderHDet an exact-match query on the seeOrderh view, together
        ' with a caption and this form's page.
        If OrderDateRadio.Checked = True Then
            ' כל ההזמנות שתאריך הזנתן הוצג
            Dim newFrm As New FrmOrderHead
            newFrm.tblSeeOrder = "seeOrderh"
            newFrm.tblSeeGetDet = "seeGethDet"
            newFrm.lblheadStr = "קשיחים"
            newFrm.ParentTabPage = tabPag
            newFrm.Label1.Text = "הזמנות מתאריך " & orderHead.Text

            ' Lists the order heads of one date with their count of detail lines. The LEFT JOIN
            ' with Count over the detail ID keeps heads that have no lines, giving them countLines
            ' 0. The date literal is the box text plus " 00:00:00", so a calendar value becomes a
            ' midnight timestamp and matches only orderDate values stored exactly at midnight.
            ' Rows come out highest ID first.
            newFrm.DataBind("SELECT YAAF_OrderhHead.orderNum, YAAF_OrderHHead.orderDate, " & _
                            "YAAF_OrderHHead.ID, YAAF_OrderHHead.ID_DATE, YAAF_OrderHHead.headNote, Count(YAAF_OrderHDet.ID) AS countLines " & _
                            "FROM YAAF_OrderHHead LEFT JOIN YAAF_OrderHDet ON YAAF_OrderHHead.ID = YAAF_OrderHDet.ID " & _
                             "where orderDate='" & Replace(orderHead.Text, "'", "''") & " 00:00:00' " & _
                            "GROUP BY YAAF_OrderHHead.orderNum, YAAF_OrderHHead.orderDate, " & _
                            "YAAF_OrderHHead.ID, YAAF_OrderHHead.ID_DATE, YAAF_OrderHHead.headNote order by YAAF_OrderHHead.id desc")
            ' The result screen gets its own page. The page is parented to MainForm.TabControl1,
            ' titled with the form's Text as it stands before Show, and handed over through
            ' tabPag: the same pair this form uses to select its page on activation and dispose it
            ' on close.
            newFrm.tabCtrl = MainForm.TabControl1
            Dim newTab As New TabPage
            newTab.Parent = MainForm.TabControl1
            newTab.Text = newFrm.Text
            newTab.Show()

            newFrm.tabPag = newTab
            ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
            ' behind, when an MDI child gets its parent only after its window is made.
            newFrm.MdiParent = MainForm
            newFrm.Show()

            ' The new page is selected last, so the result, not this search screen, is the current
            ' tab.
            MainForm.TabControl1.SelectedTab = newTab
        Else
            ' חיפוש הזמנה לפי מספר הזמנה
            seeFrmOrderHDet("select * from seeOrderh where orderNum='" & Replace(orderHead.Text, "'", "''") & "'", "שורות להזמנה " & orderHead.Text, tabPag)
        End If
    End Sub

    ''' <summary>
    ''' Searches the order-line view by the field of the checked radio. Number fields need an exact
    ''' match, while customer and supplier use LIKE with % on both sides, so any name containing the
    ''' text matches. If none of the radios in this chain is checked, nothing opens.
    ''' </summary>
    Private Sub cmdFindOrderDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindOrderDet.Click
        If orderDet.Text = "" Then
            CMsgBox("חסר נתון")
            orderDet.Focus()
            Exit Sub
        End If

        ' Doubling single quotes keeps a typed quote inside the SQL string literal; for example
        ' ab'c becomes ab''c.
        Dim safeText As String = Replace(orderDet.Text, "'", "''")

        If OrderNituvRadio.Checked = True Then
            'חיפש לפי ניתוב
            seeFrmOrderHDet("select * from seeOrderH where nituvNum='" & safeText & "'", "שורות בהזמנה לפי מספר ניתוב=" & orderDet.Text, tabPag)
        ElseIf WorkNumRadio.Checked = True Then
            seeFrmOrderHDet("select * from seeOrderH where WorkNum='" & safeText & "'", "שורות בהזמנה לפי מספר עבודה=" & orderDet.Text, tabPag)
        ElseIf HardRadio.Checked = True Then
            seeFrmOrderHDet("select * from seeOrderH where HardNum='" & safeText & "'", "שורות בהזמנה לפי מספר קשיח=" & orderDet.Text, tabPag)
        ElseIf itemNumRadio.Checked = True Then
            seeFrmOrderHDet("select * from seeOrderH where itemNum='" & safeText & "'", "שורות בהזמנה לפי מספר פריט=" & orderDet.Text, tabPag)
        ElseIf custRadio.Checked = True Then
            seeFrmOrderHDet("select * from seeOrderH where cust like '%" & safeText & "%'", "שורות בהזמנה לפי לקוח מכיל " & orderDet.Text, tabPag)
        ElseIf spkRadio.Checked = True Then
            seeFrmOrderHDet("select * from seeOrderH where spk like'%" & safeText & "%'", "שורות בהזמנה לפי ספק מכיל " & orderDet.Text, tabPag)
        End If
    End Sub

    Private Sub orderHead_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles orderHead.GotFocus
        orderHead.SelectAll()
    End Sub

    Private Sub orderDet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles orderDet.GotFocus
        orderDet.SelectAll()
    End Sub

    Private Sub orderDet_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles orderDet.KeyPress
        ' Enter runs the same search as the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter on an empty box does nothing, so the missing-data message only comes from the
            ' button.
            If orderDet.Text <> "" Then
                cmdFindOrderDet_Click(Me, e)
            End If
        End If
    End Sub

    Private Sub orderHead_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles orderHead.KeyPress
        ' Asc gives the character code, and Enter arrives as code 13, the same value as
        ' Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter Then
            If orderHead.Text <> "" Then
                cmdFinfOrderHead_Click(Me, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the receiving documents of one date. It is built like the order-date search, but loads
    ''' through GetDataBind with a query on the GethDoc head and detail tables. The same
    ''' midnight-literal rule applies to GetDocDate.
    ''' </summary>
    Private Sub cmdFinfGetHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinfGetHead.Click
        If GetDate.Text = "" Then
            CMsgBox("חסר נתון")
            Exit Sub
        End If


        Dim newFrm As New FrmOrderHead
        newFrm.tblSeeOrder = "seeOrderh"
        newFrm.tblSeeGetDet = "seeGethDet"
        newFrm.lblheadStr = "קשיחים"
        newFrm.ParentTabPage = tabPag
        newFrm.Label1.Text = "תעודות קבלת קשיחים מתאריך " & GetDate.Text

        ' intGetDocDate is the same GetDocDate column under a second name. The LEFT JOIN and Count
        ' give countLines 0 to documents without lines.
        newFrm.GetDataBind("SELECT (YAAF_GethDocHead.GetDocDate) as intGetDocDate, YAAF_GethDocHead.GetDocDate, " & _
                        "YAAF_GethDocHead.ID, YAAF_GethDocHead.ID_DATE, Count(YAAF_GethDocDet.ID) AS countLines " & _
                        "FROM YAAF_GethDocHead LEFT JOIN YAAF_GethDocDet ON YAAF_GethDocHead.ID = YAAF_GethDocDet.ID " & _
                         "where (YAAF_GethDocHead.GetDocDate)='" & Replace(GetDate.Text, "'", "''") & " 00:00:00' " & _
                        "GROUP BY YAAF_GethDocHead.GetDocDate, YAAF_GethDocHead.ID, YAAF_GethDocHead.ID_DATE order by YAAF_GethDocHead.id desc")

        newFrm.tabCtrl = MainForm.TabControl1
        Dim newTab As New TabPage
        newTab.Parent = MainForm.TabControl1
        newTab.Text = newFrm.Text
        newTab.Show()

        newFrm.tabPag = newTab
        newFrm.MdiParent = MainForm
        newFrm.Show()

        MainForm.TabControl1.SelectedTab = newTab
    End Sub

    ''' <summary>
    ''' Unfiltered list of every order head with its line count, highest ID first. It is otherwise
    ''' set up exactly like the date search.
    ''' </summary>
    Private Sub cmdListOrderh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListOrderH.Click
        Dim newFrm As New FrmOrderHead
        newFrm.tblSeeOrder = "seeOrderh"
        newFrm.tblSeeGetDet = "seeGethDet"
        newFrm.lblheadStr = "קשיחים"
        newFrm.ParentTabPage = tabPag
        newFrm.Label1.Text = "רשימת הזמנות קשיחים"

        newFrm.DataBind("SELECT YAAF_OrderHHead.orderNum, YAAF_OrderHHead.orderDate, " & _
                        "YAAF_OrderHHead.ID, YAAF_OrderHHead.ID_DATE, YAAF_OrderHHead.headNote, Count(YAAF_OrderHDet.ID) AS countLines " & _
                        "FROM YAAF_OrderHHead LEFT JOIN YAAF_OrderHDet ON YAAF_OrderHHead.ID = YAAF_OrderHDet.ID " & _
                        "GROUP BY YAAF_OrderHHead.orderNum, YAAF_OrderHHead.orderDate, " & _
                        "YAAF_OrderHHead.ID, YAAF_OrderHHead.ID_DATE, YAAF_OrderHHead.headNote order by YAAF_OrderHHead.id desc")
        newFrm.tabCtrl = MainForm.TabControl1
        Dim newTab As New TabPage
        newTab.Parent = MainForm.TabControl1
        newTab.Text = newFrm.Text
        newTab.Show()

        newFrm.tabPag = newTab
        newFrm.MdiParent = MainForm
        newFrm.Show()

        MainForm.TabControl1.SelectedTab = newTab

    End Sub

    ''' <summary>
    ''' Unfiltered list of all receiving documents with their line counts, loaded through
    ''' GetDataBind.
    ''' </summary>
    Private Sub cmdlistgeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdlistGetH.Click
        Dim newFrm As New FrmOrderHead
        newFrm.tblSeeOrder = "seeOrderh"
        newFrm.tblSeeGetDet = "seeGethDet"
        newFrm.lblheadStr = "קשיחים"
        newFrm.ParentTabPage = tabPag
        newFrm.Label1.Text = "תעודות קבלת קשיחים"

        newFrm.GetDataBind("SELECT YAAF_GethDocHead.GetDocDate, YAAF_GethDocHead.ID, YAAF_gethDocHead.ID_DATE, Count(YAAF_gethDocDet.ID) AS countLines " & _
                           "FROM YAAF_gethDocHead LEFT JOIN YAAF_gethDocDet ON YAAF_gethDocHead.ID = YAAF_gethDocDet.ID " & _
                            "GROUP BY YAAF_gethDocHead.GetDocDate, YAAF_gethDocHead.ID, YAAF_gethDocHead.ID_DATE order by YAAF_gethDocHead.id desc")

        newFrm.tabCtrl = MainForm.TabControl1
        Dim newTab As New TabPage
        newTab.Parent = MainForm.TabControl1
        newTab.Text = newFrm.Text
        newTab.Show()

        newFrm.tabPag = newTab
        newFrm.MdiParent = MainForm
        newFrm.Show()

        MainForm.TabControl1.SelectedTab = newTab


    End Sub

    ''' <summary>
    ''' Summary search over SumGetH. The checked radio picks the column name, a caption word, and
    ''' whether to compare with = or LIKE.
    ''' </summary>
    Private Sub cmdFindGetDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindGetDet.Click
        If GetDet.Text = "" Then
            CMsgBox("חסר נתון")
            GetDet.Focus()
            Exit Sub
        End If

        Dim sign As String = ""
        Dim strfld As String = ""
        Dim strStr As String = ""

        ' strfld is concatenated into the SQL as is, so it must only ever take these literal
        ' column names; the user's text goes in only as a quoted value.
        If GetNituvRadio.Checked = True Then
            strfld = "nituvNum"
            strStr = "מספר ניתוב"
            sign = "="
        ElseIf GetHardRadio.Checked = True Then
            strfld = "HardNum"
            strStr = "מספר קשיח"
            sign = "="
        ElseIf GitemNumRadio.Checked = True Then
            strfld = "itemNum"
            strStr = "מספר פריט"
            sign = "="
        ElseIf GorderNum.Checked = True Then
            strfld = "orderNum"
            strStr = "קוד הזמנה"
            sign = "="
        ElseIf GetCustRadio.Checked = True Then
            strfld = "cust"
            strStr = "לקוח"
            sign = "like"
        ElseIf GetSpkRadio.Checked = True Then
            strfld = "spk"
            strStr = "ספק"
            sign = "like"
        End If

        ' A different result screen from the order searches. It takes ParentTabPage, tabCtrl and
        ' tabPag like they do, but no view names.
        Dim newFrm As New FrmSumGetHDet

        newFrm.ParentTabPage = tabPag

        newFrm.Label1.Text = "סיכומים לקבלת קשיחים לפי " & strStr & "=" & GetDet.Text
        ' "=" gives an exact match. Otherwise the text is wrapped in %, so typing ab finds any
        ' value with ab anywhere in it.
        If sign = "=" Then
            newFrm.DataBind("select * from SumGetH where " & strfld & "='" & Replace(GetDet.Text, "'", "''") & "'")
        Else
            newFrm.DataBind("select * from SumGetH where " & strfld & " like '%" & Replace(GetDet.Text, "'", "''") & "%'")
        End If

        newFrm.tabCtrl = MainForm.TabControl1
        Dim newTab As New TabPage
        newTab.Parent = MainForm.TabControl1
        newTab.Text = newFrm.Text
        newTab.Show()

        newFrm.tabPag = newTab
        newFrm.MdiParent = MainForm
        ' paintCells is called only after Show, once the screen is displayed with its data bound.
        newFrm.Show()
        ' צבע תאים רלונטים
        newFrm.paintCells()

        MainForm.TabControl1.SelectedTab = newTab

    End Sub

    Private Sub GetDet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetDet.GotFocus
        GetDet.SelectAll()
    End Sub

    Private Sub GetDet_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GetDet.KeyPress
        ' Same Enter handling as the other search boxes: empty text is ignored.
        If Asc(e.KeyChar) = Keys.Enter Then
            If GetDet.Text <> "" Then
                cmdFindGetDet_Click(Me, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking a field radio moves focus to the text box it applies to, so the user can type at
    ''' once. The order radios target orderDet, and the receiving radios target GetDet.
    ''' </summary>
    Private Sub HardRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HardRadio.Click
        orderDet.Focus()
    End Sub

    Private Sub itemNumRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNumRadio.Click
        orderDet.Focus()
    End Sub

    Private Sub OrderNituvRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderNituvRadio.Click
        orderDet.Focus()
    End Sub

    Private Sub OrderNumRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderNumRadio.Click
        orderDet.Focus()
    End Sub

    Private Sub GetNituvRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetNituvRadio.Click
        GetDet.Focus()
    End Sub

    Private Sub GetHardRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetHardRadio.Click
        GetDet.Focus()
    End Sub

    Private Sub GitemNumRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GitemNumRadio.Click
        GetDet.Focus()
    End Sub

    ''' <summary>
    ''' The receiving-date radio opens the calendar at once instead of focusing a box.
    ''' </summary>
    Private Sub GetMDateRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetMDateRadio.Click
        Call cmdGetCalendar_Click(Me, e)
    End Sub

    Private Sub GorderNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GorderNum.Click
        GetDet.Focus()
    End Sub

    Private Sub custRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custRadio.Click
        orderDet.Focus()
    End Sub

    Private Sub spkRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spkRadio.Click
        orderDet.Focus()
    End Sub

    ''' <summary>
    ''' Closes this form first, which disposes its page through FormClosing, then runs MainForm's
    ''' open-lines menu handler with this form as sender.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

        MainForm.MenuOpenLines_Click(Me, e)
    End Sub

    Private Sub GetCustRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetCustRadio.Click
        GetDet.Focus()
    End Sub

    Private Sub GetSpkRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetSpkRadio.Click
        GetDet.Focus()
    End Sub

    ''' <summary>
    ''' Same close-then-hand-off order as Button1, this time to MainForm's open-heads menu handler.
    ''' </summary>
    Private Sub CmdSeeHOpenHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSeeHOpenHead.Click
        Me.Close()

        MainForm.MenuSeeHOpenHead_Click(Me, e)

    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub
End Class
