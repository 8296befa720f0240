''' <summary>
''' Picks a date. GetDate shows the month at d; True and the picked date on OK, False on cancel.
''' </summary>
Public Class frmCalendar
    Public Shared Function GetDate(ByRef d As Date) As Boolean
        Dim f As New frmCalendar
        f.MonthCalendar1.SetDate(d)
        GetDate = (f.ShowDialog() = DialogResult.OK)
        If GetDate Then d = f.MonthCalendar1.SelectionStart.Date
        f.Dispose()
    End Function

    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
