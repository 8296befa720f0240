' Dialog for editing one order line, found by OHLineID. The caller sets OHLineID and then calls
' databind, which fills the fields from the seeOrderH view. Only HardNum and Qty are written back,
' by one UPDATE on YAAF_OrderHDet that cmqOk_Click sends through ExecuteDataLog.
#Region " Imports "
Imports System.Data.OleDb
#End Region
Public Class frmEditOneOH
#Region " Vars "
    ''' <summary>
    ''' Key of the edited row. It is used in both the SELECT in databind and the WHERE clause of the
    ''' UPDATE, so it must be set before either runs.
    ''' </summary>
    Public OHLineID As Long 'ID
#End Region

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#Region " DataBind "
    Public Sub databind()

        Try
            'Order_Hdr
            Dim scm As String = "select * from seeOrderH where OHLineID=" & OHLineID
            Dim da As New OleDbDataAdapter(scm, cnString)
            Dim ds As New DataSet
            da.Fill(ds)
            ' If no row matches, the fields stay empty and the form still opens.
            If ds.Tables(0).Rows.Count = 0 Then
                MsgBox("תקלה באיתור רשומה", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information, "יעף")
                ds.Dispose() : da.Dispose() : Exit Sub
            End If
            Dim dt As DataTable = ds.Tables(0)
            Dim drm As DataRow = dt.Rows(0)
            orderNum.Text = drm.Item("orderNum").ToString
            ' A null date becomes an empty string here, and converting that to Date throws. The
            ' Catch below then reports it.
            Dim odate As Date = drm.Item("orderDate").ToString
            orderDate.Text = odate
            NituvNum.Text = drm.Item("NituvNum").ToString
            WorkNum.Text = drm.Item("workNum").ToString
            itemNum.Text = drm.Item("itemNum").ToString

            'Qty
            HardNum.Text = drm.Item("HardNum").ToString
            Qty.Text = drm.Item("qty").ToString
            ' This runs HardNum_GotFocus, so HardNum's text starts out selected.
            HardNum.Focus()

        Catch ex As Exception
            MsgBox("התקלה הבאה אירעה" & vbCr + ex.Message, MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical, "שים לב")
        End Try
    End Sub
#End Region

#Region " HardNum_GotFocus "
    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the old value.
    ''' </summary>
    Private Sub HardNum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HardNum.GotFocus
        HardNum.SelectAll()
    End Sub
#End Region

#Region " Qty (GotFocus) "
    Private Sub Qty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Qty.GotFocus
        Qty.SelectAll()
    End Sub
#End Region

#Region " cmdCancel_Click "
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
#End Region

#Region " cmqOk_Click "
    Private Sub cmqOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmqOk.Click
        ' Both fields are required; an empty one leaves the row unchanged and the dialog open.
        If HardNum.Text = "" Then
            CMsgBox("חסר נתון")
            HardNum.Focus()
            Exit Sub
        End If

        If Qty.Text = "" Then
            CMsgBox("חסר נתון")
            Qty.Focus()
            Exit Sub
        End If

        'Updating...
        Dim sql As String
        ' Single quotes in HardNum are doubled, so O'Neil is stored as 'O''Neil'. Val reads only
        ' leading digits, so "12a" saves as 12.
        sql = "UPDATE YAAF_OrderHDet set HardNum='" & Replace(HardNum.Text, "'", "''") & "', Qty=" & Val(Qty.Text) & _
            " WHERE YAAF_OrderHDet.OHLineID=" & OHLineID

        ' The dialog closes once the row is saved; a failed save leaves it open.
        If ExecuteDataLog(sql, "") Then Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#End Region

    Private Sub Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Qty.KeyPress
        Dim c As Integer
        c = Asc(e.KeyChar)
        If c = Keys.Enter Then HardNum.Focus()
        ' Printable non-digits are dropped. Control characters such as Backspace (8) and Enter
        ' (13) are below 32, so they pass through.
        If (c < 48 Or c > 57) And c >= 32 Then e.Handled = True
    End Sub


End Class
