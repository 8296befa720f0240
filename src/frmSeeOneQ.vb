' Shows one YAAF_Q record in an MDI child window that has its own tab page, and lets the user
' open, replace or answer the documents it links to. The creator must set tabCtrl, tabPag and
' ParentTabPage before showing the form, and call databind to fill the labels and set RecID. The
' update handlers use RecID in their WHERE clause. Every close goes through FormClosing, which
' removes the tab page and returns the selection to ParentTabPage.
Imports System.IO

Public Class frmSeeOneQ
    ''' <summary>
    ''' The Activated and closing handlers use these three without checks, so they must be assigned
    ''' before the form is shown.
    ''' </summary>
    Public tabCtrl As TabControl
    Public tabPag As TabPage
    Public ParentTabPage As TabPage
    ''' <summary>
    ''' Set only after databind finds a row, and stays 0 until then.
    ''' </summary>
    Public RecID As Long

    ''' <summary>
    ''' Disposing the page removes it from tabCtrl. If it was the last page, the strip is hidden and
    ''' the selection goes back to the page that opened this form.
    ''' </summary>
    Sub tabPagDispose()
        tabPag.Dispose()
        If tabCtrl.HasChildren = False Then
            tabCtrl.Visible = False
        End If
        MainForm.TabControl1.SelectedTab = ParentTabPage
    End Sub
    Private Sub frmSeeOneQ_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Keeps the tab strip matched to the window the user activates, and shows the strip again
        ' if an earlier close hid it.
        tabCtrl.SelectedTab = tabPag
        If tabCtrl.Visible = False Then
            tabCtrl.Visible = True
        End If
    End Sub


    Private Sub frmSeeOneQ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case eventArgs.KeyCode
            Case Windows.Forms.Keys.Escape
                ' Escape goes through Close, so FormClosing still removes the tab page.
                Me.Close()
        End Select

    End Sub
    Private Sub frmSeeOneQ_FormClosing(ByVal sender As System.Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tabPagDispose()
    End Sub

    Private Sub frmSeeOneQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MainForm
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoc.Click
        If File.Exists(lblDoc.Text) Then
            ' Process.Start opens the stored path with the program the shell associates with it.
            Process.Start(lblDoc.Text)
        Else
            CMsgBox("תקלה באיתור קובץ")
        End If
    End Sub

    Sub databind(ByVal id As Long)

        Dim SQLq As String, dA As OleDb.OleDbDataAdapter
        Dim ds As DataSet, Dt As DataTable, dr As DataRow
        Dim dDate As Date
        Try
            SQLq = "select * from YAAF_Q where id=" & id
            dA = New OleDb.OleDbDataAdapter(SQLq, cnString)
            ds = New DataSet
            dA.Fill(ds)
            ' With no matching row, the code exits before RecID or any label changes.
            If ds.Tables(0).Rows.Count = 0 Then
                MsgBox("תקלה באיתור רשומה", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information, "יעף")

                ds.Dispose()
                dA.Dispose()
                Exit Sub
            End If
            Dt = ds.Tables(0)
            RecID = id
            qNum.Text = Dt.Rows(0).Item("qNum").ToString
            ' The text is converted implicitly to a Date and back to local display form. A null
            ' rec_date gives "", the conversion throws, and the Catch below handles it.
            dDate = Dt.Rows(0).Item("rec_date").ToString
            qDate.Text = dDate
            lblqNituv.Text = Dt.Rows(0).Item("NituvNum").ToString
            lblWork.Text = Dt.Rows(0).Item("workNum").ToString
            lblItemNum.Text = Dt.Rows(0).Item("itemNum").ToString
            lblqCust.Text = Dt.Rows(0).Item("Cust").ToString
            aDate.Text = Dt.Rows(0).Item("ansDate").ToString
            ' An answered record enables replacing its answer document, and an unanswered one
            ' enables getting an answer. Neither branch disables the other button.
            If aDate.Text <> "" Then
                dDate = Dt.Rows(0).Item("ansDate").ToString
                aDate.Text = dDate
                cmdUpdAnsDoc.Enabled = True
            Else
                cmdGetAns.Enabled = True

            End If
            lblDoc.Text = Dt.Rows(0).Item("doc").ToString
            lblAnsDoc.Text = Dt.Rows(0).Item("ansdoc").ToString

            If lblDoc.Text = "" Then
                cmdDoc.Enabled = False
            End If

        Catch ex As Exception
            ' Labels filled before the failure keep their new values.
            MsgBox("התקלה הבאה אירעה" & vbNewLine & ex.Message, MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical, "שים לב")

        End Try

    End Sub

    Private Sub cmdGetAns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetAns.Click
        Dim f As New frmQ

        ' The first character of this form's caption chooses which mode frmQ opens in.
        If Mid(Me.Text, 1, 1) = "Q" Then
            f.a_qa_Click(Me, e)
        Else
            f.a_mrb_Click(Me, e)
        End If
        f.aQNum.Text = qNum.Text
        ' Loads the question number into frmQ, then runs aqnum_key13 on it.
        f.aqnum_key13()
        ' Closing here disposes this tab and selects ParentTabPage. The code after it still runs,
        ' and the last line selects the new tab instead.
        Me.Close()
        f.tabCtrl = Mainform.TabControl1
        Dim newPag As New TabPage
        newPag.Parent = Mainform.TabControl1
        newPag.Text = f.Text
        newPag.Show()
        f.tabPag = newPag

        ' Set before Show as well as in the screen's Load: Mono hangs, or leaves a window
        ' behind, when an MDI child gets its parent only after its window is made.
        f.MdiParent = MainForm
        f.Show()
        f.cmdaOk.Focus()
        MainForm.TabControl1.SelectedTab = newPag
    End Sub

    Private Sub cmdAnsDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnsDoc.Click
        If File.Exists(lblAnsDoc.Text) Then
            Process.Start(lblAnsDoc.Text)
        Else
            CMsgBox("תקלה באיתור קובץ")
        End If
    End Sub

    Private Sub cmdUpdDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdDoc.Click
        Dim s As String
        commOpen.InitialDirectory = docpath
        commOpen.Filter = "Word files (*.docx)|*.docx|Word files (*.doc)|*.doc|PDF files (*.pdf)|*.pdf"

        If commOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The label takes the new path before the database write, so it shows that path even
            ' if ExecuteDataLog fails. Single quotes are doubled for the SQL literal, for example
            ' O'Brien.docx becomes O''Brien.docx.
            If FileExists(commOpen.FileName) Then
                lblDoc.Text = commOpen.FileName
                s = "UPDATE YAAF_Q set doc='" & Replace(lblDoc.Text, "'", "''") & "' WHERE id=" & RecID
                If ExecuteDataLog(s, "") Then
                    ' MyFlashBox is called only when ExecuteDataLog returns True.
                    MyFlashBox("", 1000)
                End If
            Else
                CMsgBox("שם הקובץ לא חוקי")
            End If
        End If
    End Sub

    Private Sub cmdUpdAnsDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdAnsDoc.Click
        Dim s As String
        commOpen.InitialDirectory = docpath
        commOpen.Filter = "Word files (*.docx)|*.docx|Word files (*.doc)|*.doc|PDF files (*.pdf)|*.pdf"

        If commOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            If FileExists(commOpen.FileName) Then
                lblAnsDoc.Text = commOpen.FileName
                ' Same steps as the question document, but writes the ansdoc column and lblAnsDoc.
                s = "UPDATE YAAF_Q set ansdoc='" & Replace(lblAnsDoc.Text, "'", "''") & "' WHERE id=" & RecID
                If ExecuteDataLog(s, "") Then
                    MyFlashBox("", 1000)
                End If
            Else
                CMsgBox("שם הקובץ לא חוקי")
            End If
        End If
    End Sub
End Class
