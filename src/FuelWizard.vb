Public Class FuelWizard
    ' Wizard state shared with MainForm: 0 idle, 2 start requested (DoWork sends the Generate Fuel
    ' start and sets 3), 3 running (the new table is sent when the cycle ends), 10 sending the new
    ' table, 97 stopped, 98 generation failed.
    Public Command As Short = 0

    Private Sub FuelWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    Public Sub InitForm()
        Command = 0
        UpdateStatus()
    End Sub

    ''' <summary>
    ''' Shows the wizard state and enables the buttons that apply to it.
    ''' </summary>
    Public Sub UpdateStatus()
        Select Case Command
            Case 2
                StatusOUT.Text = "Starting the Generate Fuel cycle..."
            Case 3
                StatusOUT.Text = "Generate Fuel cycle running."
            Case 10
                StatusOUT.Text = "Sending the new fuel table..."
            Case 97
                StatusOUT.Text = "Generate Fuel stopped."
            Case 98
                StatusOUT.Text = "Generate Fuel failed."
            Case Else
                StatusOUT.Text = "Press Start to begin."
        End Select
        StartBut.Enabled = Not (Command = 2 Or Command = 3 Or Command = 10)
        StopBut.Enabled = (Command = 2 Or Command = 3)
    End Sub

    Private Sub StartBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartBut.Click
        Command = 2
        UpdateStatus()
    End Sub

    ' A running cycle is stopped on the charger the way the STOP button does it.
    Private Sub StopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBut.Click
        If Command = 3 Then MainForm.EnterButtonNow = True
        If (Command = 2) Or (Command = 3) Then Command = 97
        UpdateStatus()
    End Sub

    Private Sub CloseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBut.Click
        Me.Hide()
    End Sub
End Class
