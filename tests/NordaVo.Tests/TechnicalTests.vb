Imports NordaVo

''' <summary>
''' The Technical tab's buttons: a click queues its command, DoWork sends it to the charger
''' stand-in, and the next status frame reports it. The helpers are ChargerLinkTests'.
''' </summary>
<Collection("MainForm")>
Public Class TechnicalTests
    Implements IClassFixture(Of ChargerLine)

    Private ReadOnly Line As ChargerLine

    Public Sub New(ByVal Line As ChargerLine)
        Me.Line = Line
    End Sub

    <Fact>
    Public Sub BalancePortPWMsReachTheCharger()
        Dim F As New MainForm()
        Run(F, "openport", Line.Port)
        Try
            Threading.Thread.Sleep(500)
            ChargerLinkTests.Poll(F)
            Assert.Equal(CByte(0), F.BP2PWM(0))

            CType(Member(F, "BPPWM1"), NumericUpDown).Value = 12
            CType(Member(F, "BPPWM2"), NumericUpDown).Value = 20
            ' The BP12 button's click (PerformClick does nothing on a hidden form).
            Run(F, "BP12But_Click", Nothing, EventArgs.Empty)
            Run(F, "DoWork")
            ChargerLinkTests.Poll(F)
            Assert.Equal(CByte(12), F.BP1PWM(0))
            Assert.Equal(CByte(20), F.BP2PWM(0))
            Assert.Equal(CByte(0), F.BP3PWM(0))
        Finally
            ChargerLinkTests.Disconnect(F)
        End Try
    End Sub

    <Fact>
    Public Sub FlagsWordHasTheCheckedBoxesAtTheReportedBits()
        Using F As New MainForm()
            CType(Member(F, "CheckDschEnable"), CheckBox).Checked = True
            CType(Member(F, "CheckAmpsDschRange"), CheckBox).Checked = True
            ' Bits 1 and 11, where ConvertData reads DschEnable and AmpsDschRange.
            Assert.Equal(&H802, CInt(Run(F, "TechFlags")))
            CType(Member(F, "CheckShuntFET"), CheckBox).Checked = True
            Assert.Equal(&H803, CInt(Run(F, "TechFlags")))
        End Using
    End Sub

End Class
