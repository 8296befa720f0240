' Provides a search screen for material orders and material receipt documents, running as an MDI
' child of MainForm with its own page on MainForm.TabControl1. Whoever opens it must set tabCtrl
' and tabPag before it is activated or closed, because Activated selects that page and FormClosing
' disposes it. Radio buttons choose which field a search uses and which input is visible: the
' orderDet text box or the sugName1/sugName2 lists. The Find buttons, or Enter in those inputs,
' build an SQL string and hand it to FrmOrderHead, FrmSumGetMDet or seeFrmOrderMDet. Each result
' screen gets a new tab page, MainForm as its MDI parent, and this form's tab page as its
' ParentTabPage.
Imports System.Data.OleDb

Public Class frmSeeM
    ''' <summary>
    ''' Must be set before the form is activated, since the Activated handler dereferences it
    ''' without a null check.
    ''' </summary>
    Public tabCtrl As TabControl        ' the current form tabcontrol property
    ''' <summary>
    ''' The page on tabCtrl that stands for this form; it is selected on activation and disposed on
    ''' close.
    ''' </summary>
    Public tabPag As TabPage            ' the current tabpage property
    ''' <summary>
    ''' Removes this form's page and hides the whole tab control once no pages remain, so no empty
    ''' tab strip is left over MainForm.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If Not tabCtrl.HasChildren Then
            tabCtrl.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps the tab strip in step with the active MDI child: activating this form selects its
    ''' page. It also re-shows the control, which tabPagDispose hides when it empties.
    ''' </summary>
    Private Sub frmSeeM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tabCtrl.SelectedTab = tabPag
        If Not tabCtrl.Visible Then tabCtrl.Visible = True
    End Sub


    ''' <summary>
    ''' Every way of closing (Escape, cmdClose, cmdOpenRec, the window box) passes through here, so
    ''' the tab page is always released with the form.
    ''' </summary>
    Private Sub frmSeeM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tabPagDispose()
    End Sub


    ''' <summary>
    ''' The form-level KeyDown sees keys typed into child controls only when KeyPreview is on;
    ''' otherwise Escape closes the form only while no control has focus.
    ''' </summary>
    Private Sub frmSeeM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    ''' <summary>
    ''' The MDI parent is set before databind, so the lookup lists are loaded while the form is
    ''' already inside MainForm.
    ''' </summary>
    Private Sub frmSeeM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
        databind()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Forwards to MainForm's menu handler, so the button behaves like the menu item, with this
    ''' form as sender.
    ''' </summary>
    Private Sub cmdNewOrderM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewOrderM.Click
        MainForm.menuOrderM_Click(Me, e)
    End Sub

    Private Sub cmdNewGetM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewGetM.Click
        MainForm.menuGetM_Click(Me, e)

    End Sub

    ''' <summary>
    ''' Date mode locks orderHead so that it can be filled only by the calendar, in the yyyy-MM-dd
    ''' form the head query expects. The calendar opens at once. Order-number mode unlocks it for
    ''' typing. Both branches clear the text so a value from one mode is never searched in the
    ''' other.
    ''' </summary>
    Private Sub OrderDateRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderDateRadio.CheckedChanged
        If OrderDateRadio.Checked Then
            cmdOrderCalendar.Enabled = True
            orderHead.Enabled = False
            orderHead.Text = ""
            cmdOrderCalendar_Click(Me, e)

        Else
            cmdOrderCalendar.Enabled = False
            orderHead.Enabled = True
            orderHead.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' The calendar starts at today. orderHead is filled only when GetDate returns True, so
    ''' cancelling leaves the field empty and the find button then reports the missing value.
    ''' </summary>
    Private Sub cmdOrderCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOrderCalendar.Click
        Dim tempDate As Date
        tempDate = Today
        If frmCalendar.GetDate(tempDate) Then
            ' This format must match the literal the query builds, which appends " 00:00:00" to
            ' give a 'yyyy-MM-dd 00:00:00' comparison against orderDate.
            orderHead.Text = Format(tempDate, "yyyy-MM-dd")
            cmdFinfOrderHead.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Same flow as the order calendar, but it fills GetMDate for the receipt-document search and
    ''' moves focus to its find button.
    ''' </summary>
    Private Sub cmdGetMCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetMCalendar.Click
        Dim tempDate As Date
        tempDate = Today
        If frmCalendar.GetDate(tempDate) Then
            GetMDate.Text = Format(tempDate, "yyyy-MM-dd")
            cmdFinfGetHead.Focus()

        End If
    End Sub


    ''' <summary>
    ''' Refuses an empty orderHead with a CMsgBox message. In date mode it lists order heads of that
    ''' day in a new FrmOrderHead tab; otherwise it treats the text as an order number and shows
    ''' matching detail rows through seeFrmOrderMDet.
    ''' </summary>
    Private Sub cmdFinfOrderHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinfOrderHead.Click
        If orderHead.Text = "" Then
            CMsgBox("חסר נתון")
            Exit Sub

        End If
        If OrderDateRadio.Checked Then
            Dim frmOrderMHead As New FrmOrderHead
            frmOrderMHead.tblSeeOrder = "seeOrderM"
            frmOrderMHead.tblSeeGetDet = "seeGetMDet"
            frmOrderMHead.lblheadStr = "חומר"

            frmOrderMHead.ParentTabPage = Me.tabPag
            frmOrderMHead.Label1.Text = "הזמנות מתאריך " & orderHead.Text
            ' The LEFT JOIN keeps heads that have no detail rows, and Count of the detail ID then
            ' gives countLines 0 for them. Grouping by every selected head column yields one row
            ' per head, newest ID first. Doubling quotes keeps a typed ' inside the string
            ' literal.
            frmOrderMHead.DataBind("SELECT YAAF_OrderMHead.headNote, YAAF_OrderMHead.orderNum, YAAF_OrderMHead.orderDate, YAAF_OrderMHead.ID, YAAF_OrderMHead.ID_DATE, Count(YAAF_OrderMDet.ID) AS countLines FROM YAAF_OrderMHead LEFT JOIN YAAF_OrderMDet ON YAAF_OrderMHead.ID = YAAF_OrderMDet.ID where orderDate='" & Replace(orderHead.Text, "'", "''") & " 00:00:00' GROUP BY YAAF_OrderMHead.orderNum, YAAF_OrderMHead.orderDate, YAAF_OrderMHead.ID, YAAF_OrderMHead.ID_DATE, YAAF_OrderMHead.headNote order by YAAF_OrderMHead.id desc")
            ' The order of these steps matters: the tab caption copies frmOrderMHead.Text at this
            ' moment, so anything that sets that text must run earlier. tabCtrl and tabPag are
            ' given before Show so the new form owns its page from the start. The new page is
            ' selected last so it ends up in front.
            frmOrderMHead.tabCtrl = MainForm.TabControl1
            Dim orderheadTab As New TabPage
            orderheadTab.Parent = MainForm.TabControl1
            orderheadTab.Text = frmOrderMHead.Text
            orderheadTab.Show()
            frmOrderMHead.tabPag = orderheadTab
            ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
            ' behind, when an MDI child gets its parent only after its window is made.
            frmOrderMHead.MdiParent = MainForm
            frmOrderMHead.Show()
            MainForm.TabControl1.SelectedTab = orderheadTab
        Else
            ' An exact match on orderNum. The caption passed along is the text shown on the detail
            ' screen, and this form's page is passed as its parent page.
            seeFrmOrderMDet("select * from seeOrderM where orderNum='" & Replace(orderHead.Text, "'", "''") & "'", "שורות להזמנה " & orderHead.Text, Me.tabPag)
        End If

    End Sub

    ''' <summary>
    ''' Modes that take free text show orderDet and hide both lookup lists. Each radio's Else branch
    ''' only undoes its own setting. The controls that end up visible are decided by the handler of
    ''' the radio that is now checked.
    ''' </summary>
    Private Sub OrderNituvRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderNituvRadio.CheckedChanged
        If OrderNituvRadio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = False
            orderDet.Visible = True
            orderDet.Focus()
        Else
            sugName1.Visible = True
            sugName2.Visible = True
            orderDet.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Same layout switch as the routing-number mode: orderDet receives the work number typed by
    ''' the user.
    ''' </summary>
    Private Sub WorkNumRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkNumRadio.CheckedChanged
        If WorkNumRadio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = False
            orderDet.Visible = True
            orderDet.Focus()

        Else
            sugName1.Visible = True
            sugName2.Visible = True
            orderDet.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Shows only the sugName1 list and clears any selection highlight before focusing it, so the
    ''' next key press does not replace highlighted text.
    ''' </summary>
    Private Sub Sug1Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sug1Radio.CheckedChanged
        If Sug1Radio.Checked Then
            sugName1.Visible = True
            sugName2.Visible = False
            orderDet.Visible = False
            sugName1.SelectionLength = 0
            sugName1.Focus()

        Else
            sugName1.Visible = False
            sugName2.Visible = True
            orderDet.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Mirror of Sug1Radio for the second lookup list, sugName2.
    ''' </summary>
    Private Sub Sug2Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sug2Radio.CheckedChanged
        If sug2Radio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = True
            orderDet.Visible = False
            sugName2.SelectionLength = 0
            sugName2.Focus()

        Else
            sugName1.Visible = True
            sugName2.Visible = False
            orderDet.Visible = True

        End If
    End Sub


    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so it runs when the user clicks this button, which
    ''' then is checked. Moving to another radio does not call it, and the layout is left to that
    ''' radio's handler.
    ''' </summary>
    Private Sub itemNumRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNumRadio.Click
        If itemNumRadio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = False
            orderDet.Visible = True
            orderDet.Focus()

        Else
            sugName1.Visible = True
            sugName2.Visible = True
            orderDet.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Customer mode also uses the free-text box, because cmdFindOrderDet runs a contains search on
    ''' cust.
    ''' </summary>
    Private Sub custRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custRadio.CheckedChanged
        If custRadio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = False
            orderDet.Visible = True
            orderDet.Focus()

        Else
            sugName1.Visible = True
            sugName2.Visible = True
            orderDet.Visible = False


        End If
    End Sub

    ''' <summary>
    ''' Fills the two lookup lists with the distinct sugName1 and sugName2 values of YAAF_OrderMDet.
    ''' GROUP BY removes duplicates and ORDER BY sorts them. Any failure, such as a bad connection
    ''' string, shows the error text in a right-to-left box and leaves the lists unbound instead of
    ''' stopping the form from loading.
    ''' </summary>
    Public Sub databind()

        Try
            Dim queryStrg As String

            queryStrg = "SELECT sugName1 FROM YAAF_OrderMDet GROUP BY sugName1 ORDER BY sugName1"

            Dim sugDA1 As OleDbDataAdapter = New OleDbDataAdapter(queryStrg, cnString)

            Dim SugDB1 As New DataSet()
            sugDA1.Fill(SugDB1)

            Dim SugDT1 As DataTable = SugDB1.Tables(0)

            sugName1.DataSource = SugDT1

            queryStrg = "SELECT sugName2 FROM YAAF_OrderMDet GROUP BY sugName2 ORDER BY sugName2"

            Dim sugDA2 As OleDbDataAdapter = New OleDbDataAdapter(queryStrg, cnString)

            Dim SugDB2 As New DataSet()
            sugDA2.Fill(SugDB2)

            Dim SugDT2 As DataTable = SugDB2.Tables(0)

            sugName2.DataSource = SugDT2
            ' Reached only when both queries succeed, so after an error the focus stays where it
            ' was.
            orderHead.Focus()

        Catch MyException As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & MyException.Message, MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading Or MsgBoxStyle.Critical, "שים לב")
        End Try
    End Sub

    ''' <summary>
    ''' The first checked radio in this chain picks the column. Five columns use exact '=' matches:
    ''' nituvNum, WorkNum, sugname1, sugname2 and itemNum. cust and spk use LIKE with % on both
    ''' sides, so typing ab'c becomes like '%ab''c%' and matches any value containing it. If none of
    ''' these radios is checked, nothing happens.
    ''' </summary>
    Private Sub cmdFindOrderDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindOrderDet.Click
        'select form query according to the radio button checked
        If OrderNituvRadio.Checked Then
            'row choosen by nituv number
            If orderDet.Text = "" Then
                CMsgBox("חסר נתון")
                orderDet.Focus()
                Exit Sub
            Else
                ' Every branch checks its own input first and returns focus to it when empty, then
                ' passes the query, a caption that repeats the value, and this tab page to
                ' seeFrmOrderMDet.
                seeFrmOrderMDet("select * from seeOrderm where nituvNum='" & Replace(orderDet.Text, "'", "''") & "'", "שורות בהזמנה לפי מספר ניתוב=" & orderDet.Text, Me.tabPag)
            End If
        ElseIf WorkNumRadio.Checked Then
            'row choosen by work number
            If orderDet.Text = "" Then
                CMsgBox("חסר נתון")
                orderDet.Focus()
                Exit Sub
            Else
                seeFrmOrderMDet("select * from seeOrderM where WorkNum='" & Replace(orderDet.Text, "'", "''") & "'", "שורות בהזמנה לפי מספר עבודה=" & orderDet.Text, Me.tabPag)
            End If

        ElseIf Sug1Radio.Checked Then
            ' row choosen by sugname1
            If sugName1.Text = "" Then
                CMsgBox("חסר נתון")
                sugName1.Focus()
                Exit Sub
            Else
                ' The lookup lists hold values read from YAAF_OrderMDet, but the search runs
                ' against seeOrderM, so a value may match no rows there.
                seeFrmOrderMDet("select * from seeOrderM where sugname1='" & Replace(sugName1.Text, "'", "''") & "'", "שורות בהזמנה לפי סוג חומר=" & sugName1.Text, Me.tabPag)
            End If
        ElseIf sug2Radio.Checked Then
            ' row choosen by sugname2
            If sugName2.Text = "" Then
                CMsgBox("חסר נתון")
                sugName2.Focus()
                Exit Sub
            Else
                seeFrmOrderMDet("select * from seeOrderM where sugname2='" & Replace(sugName2.Text, "'", "''") & "'", "שורות בהזמנה לפי תאור חומר=" & sugName2.Text, Me.tabPag)
            End If

        ElseIf itemNumRadio.Checked Then
            ' row choosen by item num
            If orderDet.Text = "" Then
                CMsgBox("חסר נתון")
                orderDet.Focus()
                Exit Sub
            Else
                seeFrmOrderMDet("select * from seeOrderM where itemNum='" & Replace(orderDet.Text, "'", "''") & "'", "שורות בהזמנה לפי מספר פריט=" & orderDet.Text, Me.tabPag)
            End If


        ElseIf custRadio.Checked Then
            ' row choosen by like cust
            If orderDet.Text = "" Then
                CMsgBox("חסר נתון")
                orderDet.Focus()
                Exit Sub
            Else
                seeFrmOrderMDet("select * from seeOrderM where cust like '%" & Replace(orderDet.Text, "'", "''") & "%'", "שורות בהזמנה לפי לקוח מכיל " & orderDet.Text, Me.tabPag)
            End If

        ElseIf spkRadio.Checked Then
            ' row choosen by like spk
            If orderDet.Text = "" Then
                CMsgBox("חסר נתון")
                orderDet.Focus()
                Exit Sub
            Else
                seeFrmOrderMDet("select * from seeOrderM where spk like '%" & Replace(orderDet.Text, "'", "''") & "%'", "שורות בהזמנה לפי ספק מכיל " & orderDet.Text, Me.tabPag)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Selecting all on focus lets a new value overwrite the old one without first clearing it.
    ''' </summary>
    Private Sub orderHead_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles orderHead.GotFocus
        orderHead.SelectAll()
    End Sub

    Private Sub orderDet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles orderDet.GotFocus
        orderDet.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter is compared through Keys.Enter, whose value 13 is the carriage-return character. The
    ''' KeyPressEventArgs is passed on as the click's EventArgs. An empty box is ignored here
    ''' instead of raising the missing-value message.
    ''' </summary>
    Private Sub orderDet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles orderDet.KeyPress

        If Asc(e.KeyChar) = Keys.Enter Then
            If orderDet.Text <> "" Then
                cmdFindOrderDet_Click(Me, e)


            End If
        End If



    End Sub

    ''' <summary>
    ''' Every character except Enter is swallowed, so the list text cannot be typed freely. A value
    ''' can come only from the dropdown or the arrow keys, which do not raise KeyPress.
    ''' </summary>
    Private Sub sugName1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sugName1.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            If sugName1.Text <> "" Then
                cmdFindOrderDet_Click(Me, e)

            End If
        Else
            e.Handled = True

        End If


    End Sub

    ''' <summary>
    ''' Same rule as sugName1: typed characters are discarded and Enter runs the search when a value
    ''' is chosen.
    ''' </summary>
    Private Sub sugName2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sugName2.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            If sugName2.Text <> "" Then
                cmdFindOrderDet_Click(Me, e)

            End If
        Else
            e.Handled = True

        End If


    End Sub
    ''' <summary>
    ''' Enter runs the head search. In date mode the box is disabled, so this fires only while
    ''' typing an order number.
    ''' </summary>
    Private Sub orderHead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles orderHead.KeyPress

        If Asc(e.KeyChar) = Keys.Enter Then
            If orderHead.Text <> "" Then
                cmdFinfOrderHead_Click(Me, e)

            End If
        End If

    End Sub

    ''' <summary>
    ''' With no date chosen it shows the message and opens the calendar at once. It still exits, so
    ''' the user must press Find again after picking a date.
    ''' </summary>
    Private Sub cmdFinfGetHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinfGetHead.Click
        If GetMDate.Text = "" Then
            CMsgBox("חסר נתון")
            cmdGetMCalendar_Click(Me, e)
            Exit Sub

        End If
        Dim frmGetMHead As New FrmOrderHead
        frmGetMHead.tblSeeOrder = "seeOrderM"
        frmGetMHead.tblSeeGetDet = "seeGetMDet"
        frmGetMHead.lblheadStr = "חומר"

        frmGetMHead.ParentTabPage = Me.tabPag
        frmGetMHead.Label1.Text = "תעודות קבלת חומר מתאריך " & GetMDate.Text
        ' GetDataBind is used here instead of DataBind. The receipt head query selects no headNote
        ' or orderNum, and LEFT JOIN with Count again gives countLines 0 for documents without
        ' detail rows.
        frmGetMHead.GetDataBind("SELECT YAAF_GetMDocHead.GetDocDate, YAAF_GetMDocHead.ID, YAAF_GetMDocHead.ID_DATE, Count(YAAF_GetMDocDet.ID) AS countLines FROM YAAF_GetMDocHead LEFT JOIN YAAF_GetMDocDet ON YAAF_GetMDocHead.ID = YAAF_GetMDocDet.ID where GetDocDate='" & Replace(GetMDate.Text, "'", "''") & " 00:00:00' GROUP BY YAAF_GetMDocHead.GetDocDate, YAAF_GetMDocHead.ID, YAAF_GetMDocHead.ID_DATE order by YAAF_GetMDocHead.id desc")
        frmGetMHead.tabCtrl = MainForm.TabControl1
        Dim GetMHeadTab As New TabPage
        GetMHeadTab.Parent = MainForm.TabControl1
        GetMHeadTab.Text = frmGetMHead.Text
        GetMHeadTab.Show()
        frmGetMHead.tabPag = GetMHeadTab
        ' MdiParent is set before Show for the reason the order-head branch gives.
        frmGetMHead.MdiParent = MainForm
        frmGetMHead.Show()
        MainForm.TabControl1.SelectedTab = GetMHeadTab

    End Sub

    ''' <summary>
    ''' The same head query as the date search, without a WHERE clause, so every material order head
    ''' is listed, newest ID first.
    ''' </summary>
    Private Sub cmdListOrderM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListOrderM.Click
        Dim frmOrderMlist As New FrmOrderHead
        frmOrderMlist.tblSeeOrder = "seeOrderM"
        frmOrderMlist.tblSeeGetDet = "seeGetMDet"
        frmOrderMlist.lblheadStr = "חומר"

        frmOrderMlist.ParentTabPage = Me.tabPag
        frmOrderMlist.Label1.Text = "רשימת הזמנות חומר"
        frmOrderMlist.DataBind("SELECT YAAF_OrderMHead.headNote, YAAF_OrderMHead.orderNum, YAAF_OrderMHead.orderDate, YAAF_OrderMHead.ID, YAAF_OrderMHead.ID_DATE, Count(YAAF_OrderMDet.ID) AS countLines FROM YAAF_OrderMHead LEFT JOIN YAAF_OrderMDet ON YAAF_OrderMHead.ID = YAAF_OrderMDet.ID GROUP BY YAAF_OrderMHead.orderNum, YAAF_OrderMHead.orderDate, YAAF_OrderMHead.ID, YAAF_OrderMHead.ID_DATE, YAAF_OrderMHead.headNote order by YAAF_OrderMHead.id desc")
        frmOrderMlist.tabCtrl = MainForm.TabControl1
        Dim orderMlistTab As New TabPage
        orderMlistTab.Parent = MainForm.TabControl1
        orderMlistTab.Text = frmOrderMlist.Text
        orderMlistTab.Show()
        frmOrderMlist.tabPag = orderMlistTab
        frmOrderMlist.MdiParent = MainForm
        frmOrderMlist.Show()
        MainForm.TabControl1.SelectedTab = orderMlistTab

    End Sub

    ''' <summary>
    ''' Lists every receipt document head through GetDataBind, with no date filter.
    ''' </summary>
    Private Sub cmdlistGetM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdlistGetM.Click
        Dim frmGetMlist As New FrmOrderHead
        frmGetMlist.tblSeeOrder = "seeOrderM"
        frmGetMlist.tblSeeGetDet = "seeGetMDet"
        frmGetMlist.lblheadStr = "חומר"

        frmGetMlist.ParentTabPage = Me.tabPag
        frmGetMlist.Label1.Text = "תעודות קבלת חומר"
        frmGetMlist.GetDataBind("SELECT  YAAF_GetMDocHead.GetDocDate, YAAF_GetMDocHead.ID, YAAF_GetMDocHead.ID_DATE, Count(YAAF_GetMDocDet.ID) AS countLines FROM YAAF_GetMDocHead LEFT JOIN YAAF_GetMDocDet ON YAAF_GetMDocHead.ID = YAAF_GetMDocDet.ID GROUP BY YAAF_GetMDocHead.GetDocDate, YAAF_GetMDocHead.ID, YAAF_GetMDocHead.ID_DATE order by YAAF_GetMDocHead.id desc")
        frmGetMlist.tabCtrl = MainForm.TabControl1
        Dim GetMlistTab As New TabPage
        GetMlistTab.Parent = MainForm.TabControl1
        GetMlistTab.Text = frmGetMlist.Text
        GetMlistTab.Show()
        frmGetMlist.tabPag = GetMlistTab
        frmGetMlist.MdiParent = MainForm
        frmGetMlist.Show()
        MainForm.TabControl1.SelectedTab = GetMlistTab

    End Sub

    ''' <summary>
    ''' Maps the checked radio to a column of SumGetM, a caption word and a match type: '=' for
    ''' exact or 'like' for contains. The results open in a FrmSumGetMDet tab. The empty check
    ''' covers every mode, since all of them share the GetMDet box.
    ''' </summary>
    Private Sub cmdFindGetMDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindGetMDet.Click
        Dim logic As String = ""
        Dim fieldName As String = ""
        Dim fieldHead As String = ""


        If GetMDet.Text = "" Then
            CMsgBox("חסר נתון")
            GetMDet.Focus()
            Exit Sub
        End If

        If GetMNituvRadio.Checked Then
            fieldName = "nituvNum"
            fieldHead = "מספר ניתוב"
            logic = "="

        ElseIf LotRadio.Checked Then
            fieldName = "lotnum"
            fieldHead = "LOT#"
            logic = "="

        ElseIf GitemNumRadio.Checked Then
            fieldName = "itemNum"
            fieldHead = "מספר פריט"
            logic = "="

        ElseIf GorderNum.Checked Then
            fieldName = "orderNum"
            fieldHead = "קוד הזמנה"
            logic = "="

        ElseIf GcustRadio.Checked Then
            fieldName = "cust"
            fieldHead = "לקוח"
            logic = "like"

        ElseIf GspkRadio.Checked Then
            fieldName = "spk"
            fieldHead = "ספק"
            logic = "like"

        ElseIf GcodeMRadio.Checked Then
            fieldName = "Mcode"
            fieldHead = "קוד חומר"
            logic = "="
        End If


        ' The summary form also receives this form's tab page as its parent page.
        Dim frmSumDet As New FrmSumGetMDet

        frmSumDet.ParentTabPage = Me.tabPag
        frmSumDet.Label1.Text = "סיכומים לקבלת חומר לפי " & fieldHead & " " & GetMDet.Text
        If logic = "=" Then
            If fieldName = "Mcode" Then
                ' Mcode is compared as a number, without quotes. Val reads only the leading
                ' numeric part: "12abc" gives 12, and text with no leading digits gives 0.
                frmSumDet.DataBind("select * from SumGetM where " & fieldName & "=" & Val(GetMDet.Text))
            Else
                frmSumDet.DataBind("select * from SumGetM where " & fieldName & "='" & Replace(GetMDet.Text, "'", "''") & "'")
            End If

        Else
            ' Contains match, used for cust and spk only; quotes are doubled as in the exact
            ' match.
            frmSumDet.DataBind("select * from SumGetM where " & fieldName & " like '%" & Replace(GetMDet.Text, "'", "''") & "%'")
        End If
        frmSumDet.tabCtrl = MainForm.TabControl1
        Dim GetMDetTab As New TabPage
        GetMDetTab.Parent = MainForm.TabControl1
        GetMDetTab.Text = frmSumDet.Text
        GetMDetTab.Show()
        frmSumDet.tabPag = GetMDetTab
        frmSumDet.MdiParent = MainForm
        frmSumDet.Show()
        ' paintCells runs only after Show, once the summary form is displayed.
        frmSumDet.paintCells()
        MainForm.TabControl1.SelectedTab = GetMDetTab


    End Sub

    Private Sub GetMDet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetMDet.GotFocus
        GetMDet.SelectAll()

    End Sub

    ''' <summary>
    ''' Enter with a non-empty value runs the same search as the find button; an empty box is left
    ''' to the button's own check.
    ''' </summary>
    Private Sub GetMDet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GetMDet.KeyPress

        If Asc(e.KeyChar) = Keys.Enter Then
            If GetMDet.Text <> "" Then
                cmdFindGetMDet_Click(Me, e)


            End If
        End If


    End Sub


    ''' <summary>
    ''' Each receipt-mode radio only moves focus to GetMDet, since all of those modes share that one
    ''' input box.
    ''' </summary>
    Private Sub GetMNituvRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetMNituvRadio.Click
        GetMDet.Focus()

    End Sub

    Private Sub LotRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LotRadio.Click
        GetMDet.Focus()

    End Sub

    Private Sub GitemNumRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GitemNumRadio.Click
        GetMDet.Focus()

    End Sub

    Private Sub GorderNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GorderNum.Click
        GetMDet.Focus()

    End Sub

    ''' <summary>
    ''' Supplier mode uses the free-text box, matching the contains search on spk.
    ''' </summary>
    Private Sub spkRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spkRadio.CheckedChanged
        If spkRadio.Checked Then
            sugName1.Visible = False
            sugName2.Visible = False
            orderDet.Visible = True
            orderDet.Focus()

        Else
            sugName1.Visible = True
            sugName2.Visible = True
            orderDet.Visible = False


        End If
    End Sub

    Private Sub GcustRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GcustRadio.Click
        GetMDet.Focus()

    End Sub

    Private Sub GspkRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GspkRadio.Click
        GetMDet.Focus()

    End Sub

    ''' <summary>
    ''' Closing first runs FormClosing, which disposes this form's tab page. MainForm's handler is
    ''' then called with this closing form as sender.
    ''' </summary>
    Private Sub cmdOpenRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenRec.Click
        Me.Close()
        MainForm.MenuMOpenRec_Click(Me, e)
    End Sub

    Private Sub GcodeMRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GcodeMRadio.Click
        GetMDet.Focus()

    End Sub
End Class
