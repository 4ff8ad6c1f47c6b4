Public Class START
    Public Command As Short = 0
    Public PackStr As Char = "l"c

    Private Sub START_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user only hides the window, so MainForm can show it again.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows the charge and discharge amps of the charger's active preset. A preset with an auto
    ''' charge rate shows the rate in C instead of amps.
    ''' </summary>
    Public Sub UpdateAmps()
        Dim P As Short = MainForm.Preset(0)
        Dim Amps As Single

        If MainForm.LoadAutoRenrafenRateVal(P) <> 0 Then
            RenrafenAmpsOUT.Text = Format(MainForm.LoadAutoRenrafenRateVal(P), "0.0C")
        Else
            Amps = MainForm.LoadChargeAmpsVal(P) 'mA
            If Amps < 1000 Then
                RenrafenAmpsOUT.Text = Format(Amps, "0mA")
            Else
                RenrafenAmpsOUT.Text = Format(Amps / 1000, "0.00A")
            End If
        End If

        Amps = MainForm.LoadDischargeAmpsVal(P) 'A
        If Amps < 0.99999 Then
            DschAmpsOUT.Text = Format(Amps * 1000, "0mA")
        Else
            DschAmpsOUT.Text = Format(Amps, "0.00A")
        End If
    End Sub

    ' The pack code is the first character of the start command: "l" for a single pack (None),
    ' otherwise the pack count, e.g. "3" for 3P.
    Private Sub PacksList_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PacksList.TextChanged, PacksList.SelectedIndexChanged
        If PacksList.Text = "" Or PacksList.Text = "None" Then
            PackStr = "l"c
        Else
            PackStr = PacksList.Text.Chars(0)
        End If
    End Sub

    ' DoWork sends 1 as C (charge), 2 as D (discharge), 3 as M (monitor) and 4 as Y (cycle).
    Private Sub ChargeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargeBut.Click
        Command = 1
        Me.Hide()
    End Sub

    Private Sub DisChargeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisChargeBut.Click
        Command = 2
        Me.Hide()
    End Sub

    Private Sub MonitorBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorBut.Click
        Command = 3
        Me.Hide()
    End Sub

    Private Sub CycleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CycleBut.Click
        Command = 4
        Me.Hide()
    End Sub

    ' StoreBut is shown only for a preset set to store charge/discharge, where a charge start lets
    ' the charger charge or discharge to the storage level.
    Private Sub StoreBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreBut.Click
        Command = 1
        Me.Hide()
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        Command = 0
        Me.Hide()
    End Sub
End Class
