' Shows the open order lines (CloseRec=0 and qty>0) from SeeOrderM in a grid and navigator that
' share one BindingSource. The form is an MDI child of MainForm, and it also has a page in a tab
' control that the caller supplies. Activating the form selects that page, and closing the form
' disposes it. DataBind must run before the two search buttons are used, because they filter the
' BindingSource it creates. Both searches read their input from the shared y_n and getdet(0)
' values that frmInputBox leaves behind.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Friend Class frmSeeMopenLines
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The caller must set tabCtrl and tabPag before the form activates, because Activated uses
    ''' both.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage

    ''' <summary>
    ''' Once the last page has been disposed, HasChildren is False, so the tab control is hidden and
    ''' MainForm goes back to ParentTabPage.
    ''' </summary>
    Public Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub

    Private Sub frmSeeMopenLines_Activated(ByVal sender As Object, _
               ByVal e As System.EventArgs) Handles MyBase.Activated
        ' This also shows the tab control again if an earlier tabPagDispose hid it.
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
    End Sub

    Private Sub frmSeeMopenLines_FormClosing(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles MyBase.FormClosing

        ' Escape, cmdClose and the window's own close button all come through here, so the page is
        ' disposed on every close path.
        tabPagDispose()

    End Sub


    Private Sub frmSeeMopenLines_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frmSeeMopenLines_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        MdiParent = MainForm


    End Sub
    Public Sub DataBind()

        Try
            Dim da As New OleDbDataAdapter("select * from SeeOrderM where CloseRec=0 AND qty>0", cnString)
            Dim ds As New DataSet()

            da.Fill(ds)
            Dim dt As DataTable = ds.Tables(0)

            Dim bindingSource1 = New BindingSource()
            bindingSource1.DataSource = dt

            BindingNavigator1.BindingSource = bindingSource1
            ' Only the columns defined in the designer appear, even though the query selects every
            ' field.
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = bindingSource1

        Catch ex As Exception
            ' The cursor is reset because a caller may have set a wait cursor before calling
            ' DataBind.
            Cursor = Cursors.Default
            CMsgBox("התקלה הבאה אירעה" & vbCr & ex.Message)

        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        writexls(DataGridView1, Me, False, 0)
    End Sub

    Private Sub CmdByOrderNum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdByOrderNum.Click
        Try

            ' Both values are cleared first, so an answer left over from an earlier dialog cannot
            ' count as confirmed.
            y_n = ""
            getdet(0) = ""
            Dim InputBox As New frmInputBox
            InputBox.Label1.Text = vbCrLf & "חיפוש לפי מספר הזמנה"
            InputBox.ShowDialog()
            InputBox.Dispose()
            If getdet(0) <> "yes" Then Exit Sub
            ' This is an exact match that replaces any earlier filter. An input of O'1 becomes
            ' orderNum='O''1'. If DataBind has not run, BindingSource is Nothing and the Catch
            ' reports it.
            Me.BindingNavigator1.BindingSource.Filter = "orderNum='" & Replace(y_n, "'", "''") & "'"
            Me.Label1.Text = Me.Text & " לפי הזמנה " & y_n
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")

        End Try
    End Sub

    Private Sub cmdByCust_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdByCust.Click
        Try

            y_n = ""
            getdet(0) = ""
            Dim InputBox As New frmInputBox
            InputBox.Label1.Text = vbCrLf & "חיפוש לפי לקוח מכיל"
            InputBox.ShowDialog()
            InputBox.Dispose()
            If getdet(0) <> "yes" Then Exit Sub
            ' This is a substring match: ab gives cust like '%ab%'.
            Me.BindingNavigator1.BindingSource.Filter = "cust like '%" & Replace(y_n, "'", "''") & "%'"
            Me.Label1.Text = Me.Text & " לפי לקוח " & y_n
        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שים לב")
        End Try
    End Sub

End Class
