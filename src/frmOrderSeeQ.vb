' Lets the user pick one of four order actions: each button writes its own keyword into y_n and
' closes the form, so code that opens this form should read y_n once it closes to learn the
' choice.
Option Strict Off
Option Explicit On
Public Class frmOrderSeeQ
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdcancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdcancel.Click
		' Cancel clears y_n to an empty string, which stands for no action chosen.
		y_n = ""
		Me.Close()
	End Sub
	
    Private Sub cmdGetNituv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetNituv.Click
        y_n = "GetNituv"
        Me.Close()
    End Sub

    Private Sub cmdGetWork_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetWork.Click
        y_n = "GetWork"
        Me.Close()
    End Sub

    Private Sub cmdSeeOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSeeOrder.Click
        y_n = "SeeOrder"
        Me.Close()
    End Sub

    Private Sub cmdSeeOrdersWork_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSeeOrdersWork.Click
        y_n = "SeeOrdersWork"
        Me.Close()
    End Sub

End Class
