' Serves as the main window: each screen opens as an MDI child paired with a tab in TabControl1,
' and menu items act on all open windows. Each opening handler creates the screen and hands it the
' tab control and a new tab page captioned with the screen's Text. It then sets the screen's MDI
' parent, shows it and selects the new tab. Selecting a tab focuses the MDI child at the same
' index, so tabs and children are expected to stay in the same order. Toolbar buttons reuse the
' menu handlers through their Tag strings, and the close, maximize and minimize actions walk
' Application.OpenForms while skipping frmbg and frmMain.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop.Excel
Public Class frmMainNew
    ''' <summary>
    ''' Pairs tabs with MDI children only by position: selecting tab 2 focuses MdiChildren(2), so a
    ''' child opened or closed without its tab shifts the pairing. If SelectedIndex is -1 or past
    ''' the last child, the loop finds no match and nothing is focused.
    ''' </summary>
    Public Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.TabPages.Count > 0 Then
            For i As Integer = 0 To Me.MdiChildren.Length - 1
                If (i = TabControl1.SelectedIndex) Then
                    Me.MdiChildren(i).Focus()
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' End stops the whole process as soon as this window has closed, without waiting for any other
    ''' form.
    ''' </summary>
    Private Sub frmMainNew_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub
    ''סגירת כל הטפסים הפתוחים
    Public Sub menuCloseAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuCloseAllWindows.Click
        Dim s As System.Windows.Forms.Form
        Dim nI As Integer
        ' Walks backwards because Close removes the form from OpenForms, and going down keeps the
        ' indexes still to be visited valid. The loop stops at 1, so the form at index 0 is never
        ' closed, whatever its name. With 4 open forms it visits indexes 3, 2 and 1.
        For nI = System.Windows.Forms.Application.OpenForms.Count - 1 To 1 Step -1
            s = System.Windows.Forms.Application.OpenForms.Item(nI)
            If s.Name <> "frmbg" And s.Name <> "frmMain" Then
                s.Close()
            End If
        Next
    End Sub
    Public Sub menuEditconf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuEditconf.Click
        Dim frm As New frmEditConf
        frm.ShowDialog()
    End Sub
    ''יציאה מתוכנית
    Public Sub menuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuExit.Click
        ' Closes the other windows first so their own closing events run before End stops the
        ' process.
        menuCloseAllWindows_Click(menuCloseAllWindows, New System.EventArgs)
        End
    End Sub
    Public Sub menuMaxAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuMaxAllWindows.Click
        Dim s As System.Windows.Forms.Form
        Dim nI As Integer
        ' Same walk as the close-all loop: index 0 and any form named frmbg or frmMain keep their
        ' window state.
        For nI = System.Windows.Forms.Application.OpenForms.Count - 1 To 1 Step -1
            s = System.Windows.Forms.Application.OpenForms.Item(nI)
            If s.Name <> "frmbg" And s.Name <> "frmMain" Then
                s.WindowState = System.Windows.Forms.FormWindowState.Maximized
            End If
        Next

    End Sub
    ''הקטן את כל הטפסים הפתוחים
    Public Sub menuMinAllWindows_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuMinAllWin.Click
        Dim s As System.Windows.Forms.Form
        Dim nI As Integer

        ' Index 0 and the two named forms are left as they are, as in the maximize loop.
        For nI = System.Windows.Forms.Application.OpenForms.Count - 1 To 1 Step -1
            s = System.Windows.Forms.Application.OpenForms.Item(nI)
            If s.Name <> "frmbg" And s.Name <> "frmMain" Then
                s.WindowState = System.Windows.Forms.FormWindowState.Minimized
            End If
        Next
    End Sub
    Public Sub menuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog()

    End Sub

    Private Sub tbToolBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tbToolBar.ItemClicked
        ' Under Option Strict Off the Tag is converted to String implicitly. A button whose Tag
        ' matches no case does nothing. Each case calls the matching menu handler with that menu
        ' item as sender, so the toolbar and the menu behave alike.
        Dim tg As String = e.ClickedItem.Tag
        Select Case tg
            Case "exit"
                menuExit_Click(menuExit, New System.EventArgs)
            Case "orderm"
                menuOrderM_Click(Me.menuOrderM, New System.EventArgs)
            Case "getm"
                menuGetM_Click(Me.menuGetM, New System.EventArgs)
            Case "seem"
                menuSeeM_Click(Me.menuSeeM, New System.EventArgs)
            Case "orderh"
                menuOrderH_Click(Me.menuOrderH, New System.EventArgs)
            Case "geth"
                menuGetH_Click(Me.menuGetH, New System.EventArgs)
            Case "seeh"
                menuSeeH_Click(Me.menuSeeH, New System.EventArgs)
            Case "Q"
                menuNewQ_Click(Me.menuNewQ, New System.EventArgs)
            Case "seeq"
                menuseeQ_Click(Me.menuseeQ, New System.EventArgs)
        End Select

    End Sub

    ''' <summary>
    ''' Order matters here. The tab page gets its parent before its caption and before it is handed
    ''' to the screen. The tab is selected only after Show, so the new child already exists when the
    ''' selection change runs the focus-by-index handler.
    ''' </summary>
    Public Sub menuOrderM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOrderM.Click
        Dim frm As New frmOrderM
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        ' Setting Parent appends the page to TabControl1's pages, so with two tabs already open
        ' the new page gets index 2.
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
        ' behind, when an MDI child gets its parent only after its window is made.
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg

    End Sub

    ''' <summary>
    ''' Same opening sequence as menuOrderM_Click, applied to frmGetM.
    ''' </summary>
    Public Sub menuGetM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuGetM.Click
        Dim frm As New frmGetM
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    ''' <summary>
    ''' Same sequence again; the screen keeps tabCtrl and tabPag as its link back to this tab.
    ''' </summary>
    Private Sub menuSeeM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSeeM.Click
        Dim frm As New frmSeeM
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    Public Sub menuOrderH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOrderH.Click
        Dim frm As New frmOrderH
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg

    End Sub

    Public Sub menuGetH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuGetH.Click
        Dim frm As New frmGetH
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    Private Sub menuSeeH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSeeH.Click
        Dim frm As New frmSeeH
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    ''' <summary>
    ''' Same sequence for frmQ, which is also reached from the toolbar's "Q" button.
    ''' </summary>
    Public Sub menuNewQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuNewQ.Click
        Dim frm As New frmQ
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    Private Sub menuseeQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuseeQ.Click
        Dim frm As New frmSeeQ
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg
    End Sub

    Public Sub MenuOpenLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenLines.Click
        Dim frm As New frmSeeHOpenLines
        ' DataBind runs before the tab page is made, so the screen has loaded its data before
        ' frm.Text is read for the caption.
        frm.DataBind()
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg

        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg

    End Sub

    Public Sub MenuMOpenRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMOpenRec.Click
        Dim frm As New frmSeeMopenLines
        ' As in MenuOpenLines_Click, data is bound first and only then is the tab created and the
        ' screen shown.
        frm.DataBind()
        frm.tabCtrl = Me.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = Me.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg

        frm.MdiParent = MainForm
        frm.Show()
        Me.TabControl1.SelectedTab = tpg

    End Sub

    Public Sub MenuSeeHOpenHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSeeHOpenHead.Click
        ' FrmOrderHead is configured for this listing before any data is bound. The two view
        ' names, the heading string and the labels are all set before DataBind is called with the
        ' query.
        Dim frm As New FrmOrderHead
        frm.tblSeeOrder = "seeOrderh"
        frm.tblSeeGetDet = "seeGethDet"
        frm.lblheadStr = "קשיחים"
        frm.Label1.Text = "הזמנות קשיחים פתוחות"
        frm.Text = "הזמנות פתוחות"
        ' The descending sort on id lists rows with the highest id first.
        frm.DataBind("SELECT * FROM SeeHOpenHead order  by id desc")
        ' This handler takes TabControl1 from MainForm, whereas the other opening handlers use
        ' Me.TabControl1.
        frm.tabCtrl = MainForm.TabControl1
        Dim tpg As New TabPage
        tpg.Parent = MainForm.TabControl1
        tpg.Text = frm.Text
        tpg.Show()
        frm.tabPag = tpg
        frm.MdiParent = MainForm
        frm.Show()
        MainForm.TabControl1.SelectedTab = tpg
        ' The window state is set only after Show, once the screen is an MDI child, so the
        ' maximize applies inside the parent.
        frm.WindowState = FormWindowState.Maximized
    End Sub

End Class
