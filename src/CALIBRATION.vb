' Form that hides on a user close, keeping the instance for reuse; its load handler and UpdateList
' have no body.
Imports System.IO.Ports
Public Class Calibration

    Private Sub SensorTest_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close is cancelled; other close reasons proceed after the hide.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub


    Private Sub SensorOutputTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Sub UpdateList()

    End Sub
End Class
