Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " LINK AND SLAVE STATE "
    ''' <summary>
    ''' SlavesFound(0) as it was when the slave boxes were last rebuilt; -1 at start-up forces the
    ''' first rebuild.
    ''' </summary>
    Private OldSlavesFound As Integer
    ''' <summary>
    ''' Frames that passed the header and CRC checks, capped at 1,000,000.
    ''' </summary>
    Private GoodFrames As Integer
    ''' <summary>
    ''' Times the link was lost (NoDataCNT passed NoDataMAX).
    ''' </summary>
    Private LinkLost As Integer
    ''' <summary>
    ''' Timer ticks since the preset and option error flags were last cleared.
    ''' </summary>
    Private MinTimerCNT As Integer
    ''' <summary>
    ''' Master frames in a row with the safety-codes-logged bit set, capped at 1000.
    ''' </summary>
    Private ErrorsLoggedCNT As Integer
    ''' <summary>
    ''' Set once the safety-code prompt has been answered; cleared when the bit clears.
    ''' </summary>
    Private IgnoreErrorsLogged As Boolean
    ''' <summary>
    ''' True while the safety-code MsgBox is open, so timer ticks do not stack a second one.
    ''' </summary>
    Private CoreDumpMessageShowing As Boolean
    ' True once DoWork has read the safety-code log or a memory dump; Timer1_Tick then opens it as a new report.
    Private NewErrorRead As Boolean
    ''' <summary>
    ''' The PARALLEL PACKS preset upgrade runs once per run.
    ''' </summary>
    Private StartPacksUpgraded As Boolean
    Private DschAmpsShown As Boolean
    Private CommLossStep As Short
    Private WriteString As String
    ''' <summary>
    ''' Previous flags of FilterPresetDetails, compared to see whether the details changed.
    ''' </summary>
    Private OldNicad As Boolean
    Private OldLead As Boolean
    Private OldAdvanced As Boolean
    Private OldCommon As Boolean
    Private OldDEV As Boolean
    ''' <summary>
    ''' PWM duty register value that means 100% at the preset's frequency (frequency code 0 until
    ''' UpdateTechnical sets it).
    ''' </summary>
    Private MAXPWMDUTY As Integer = 61036
    ''' <summary>
    ''' True while StartUpdate talks to the charger; DoWork and the 19200 baud reset wait for it.
    ''' </summary>
    Public Shared StartUpdateBusy As Boolean
#End Region

#Region " SLAVES "
    ''' <summary>
    ''' Number of expansion chargers: the bits 1 to 15 set in the master's SlavesFound(0).
    ''' </summary>
    Private Function CountSlaves() As Integer
        Dim Bit(16) As Boolean
        Dim Chan As Short
        CountSlaves = 0
        If SlavesFound(0) > 0 Then
            Bit = Inttobin(SlavesFound(0))
            For Chan = 1 To 15
                If Bit(Chan) Then CountSlaves += 1
            Next
        End If
    End Function

    ''' <summary>
    ''' The channel after Current, in the order 0, 1 .. 15, wrapping round, among the channels
    ''' flagged in bits 1 to 15 of SlavesFound(0). ReadAll (the status poll) also includes the
    ''' master, channel 0; otherwise (auto scroll of the expansion view) only expansion channels
    ''' count. With no such channel the result is 0.
    ''' </summary>
    Private Function NextSlave(ByVal Current As Short, ByVal ReadAll As Boolean) As Short
        Dim Bit(16) As Boolean
        Dim Chan, Tries As Short
        If SlavesFound(0) > 0 Then Bit = Inttobin(SlavesFound(0))
        Bit(0) = ReadAll
        Chan = Current
        For Tries = 1 To 16
            Chan += 1S
            If Chan > 15 Or Chan < 0 Then Chan = 0
            If Bit(Chan) Then Return Chan
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The expansion panels are shown only while the master reports expansion chargers.
    ''' </summary>
    Private Sub ShoworHideSlaves()
        Dim ShowSlaves As Boolean = CountSlaves() > 0
        CellsSPanel.Visible = ShowSlaves
        IRSPanel.Visible = ShowSlaves
        SupplySPanel.Visible = ShowSlaves
    End Sub

    ''' <summary>
    ''' After each graph sample, keeps line 2 of the recording's Info row equal to line 2 the
    ''' charger shows now, which follows the live manual current.
    ''' </summary>
    Private Sub VerifyLCD2(ByVal SlaveNum As Short)
        Dim L2 As String
        If DataSetRenrafen.Info.Rows.Count > 0 And Preset(SlaveNum) > 0 And PresetGood(SlaveNum) Then
            L2 = PresetNameL2AutoTextRAM(Preset(SlaveNum))
            If L2 <> "" And DataSetRenrafen.Info(0).LCD2 <> L2 Then DataSetRenrafen.Info(0).LCD2 = L2
        End If
    End Sub

    ''' <summary>
    ''' Random record ID of 1 to 999,999,999, so it fits the nine-digit file names.
    ''' </summary>
    Public Function RandomIDNum() As Long
        ' Seeded from the clock here, since the graph code seeds Rnd with a fixed value.
        Randomize()
        Return CLng(Int(Rnd() * 999999999.0#)) + 1
    End Function
#End Region

#Region " MEMORY DUMP "
    ''' <summary>
    ''' Manual memory dump asked for from the Help menu. It reads the charger's memory dump into
    ''' MemoryDump with the same read as the safety-code log (ReadErrorLogs) and, like that read,
    ''' leaves Timer1_Tick to open it as a new report. Runs on the DoWork thread.
    ''' </summary>
    Private Sub MemoryDumpNow(ByVal SlaveNum As Short)
        If ReadErrorLogs(SlaveNum) Then
            WriteStatus("Manual Memory Dump...Done")
            NewErrorRead = True
        End If
    End Sub
#End Region

#Region " FIRMWARE UPDATE "
    ''' <summary>
    ''' Seconds as "m:ss" once they reach a minute, else as whole seconds.
    ''' </summary>
    Private Function MinSec(ByVal Secs As Integer) As String
        If Secs > 59 Then
            Return Format(Int(Secs / 60), "0") & ":" & Format(Secs Mod 60, "00")
        Else
            Return Format(Secs, "0")
        End If
    End Function

    ''' <summary>
    ''' Starts a new log in FirmLog and sets the time base of WriteLog.
    ''' </summary>
    Private Sub StartLog(ByVal LogTitle As String)
        LogmS = My.Computer.Clock.TickCount
        FirmLog = LogTitle & "   " & DateString & "  " & TimeString
    End Sub

    ''' <summary>
    ''' Adds a line with the milliseconds since StartLog to FirmLog. It touches no control, so the
    ''' firmware timer thread can call it; the log is shown in FirmwareBox by its callers.
    ''' </summary>
    Private Sub WriteLog(ByVal Line As String)
        FirmLog = FirmLog & vbCrLf & Format(My.Computer.Clock.TickCount - LogmS, "0") & " mS  " & Line
    End Sub

    Private Sub ShowFirmwareSteps()
        Dim T As String
        T = "                                                 Firmware Update Instructions"
        T &= vbCrLf & vbCrLf & "1)  Connect the " & Title & " to this computer with the USB cable and turn it on."
        T &= vbCrLf & "2)  Stop any charge or discharge.  The " & Title & " must be waiting to start."
        T &= vbCrLf & "3)  Choose the firmware version to install from the firmware list."
        T &= vbCrLf & "4)  Click UPDATE FIRMWARE and answer Yes."
        T &= vbCrLf & "5)  Wait for ""Firmware Programming Complete!"".  This takes about 2 to 4 minutes."
        T &= vbCrLf & vbCrLf & "Do not disconnect the " & Title & " or close this program while the firmware is being programmed."
        FirmwareBox.Text = T
    End Sub

    ''' <summary>
    ''' Troubleshooting steps after a failed search or download, followed by the firmware log.
    ''' </summary>
    Private Sub ShowProblemSteps()
        Dim T As String
        T = "                                                 Firmware Update Problems"
        T &= vbCrLf & vbCrLf & "1)  Check that the USB cable is connected and the " & Title & " is turned on."
        T &= vbCrLf & "2)  Check the Comm Port, or choose Auto to search every port."
        T &= vbCrLf & "3)  Close any other program that uses the Comm Port."
        T &= vbCrLf & "4)  Unplug the USB cable, plug it in again and click UPDATE FIRMWARE again."
        T &= vbCrLf & "5)  If the " & Title & " shows nothing after a failed update, it is still waiting for firmware.  Leave it connected and click UPDATE FIRMWARE again."
        If FirmLog <> "" Then T &= vbCrLf & vbCrLf & FirmLog
        FirmwareBox.Text = T
    End Sub

    ''' <summary>
    ''' The beta entry of FirmwareList is offered only when the Beta Password allows it.
    ''' </summary>
    Private Sub UpdateBetaFirmware()
        Const BetaPrefix As String = "Click to install beta V"
        Dim AllowBeta As Boolean = (UCase(GetSetting(RegTitle, "config", "Beta Password", "Blank")) = "ALLOW BETA")
        Dim BetaFound As Boolean = False
        Dim i As Integer

        For i = FirmwareList.Items.Count - 1 To 0 Step -1
            If Mid(FirmwareList.Items(i).ToString, 1, 23) = BetaPrefix Then
                If AllowBeta Then
                    BetaFound = True
                Else
                    FirmwareList.Items.RemoveAt(i)
                End If
            End If
        Next
        If AllowBeta And Not BetaFound Then
            FirmwareList.Items.Add(BetaPrefix & Format(3.19, "0.00") & " firmware")
        End If
        If FirmwareList.SelectedIndex < 0 And FirmwareList.Items.Count > 0 Then
            FirmwareList.SelectedIndex = FirmwareList.Items.Count - 1
        End If
    End Sub

    Private Sub UpdateFirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateFirm.Click
        Dim Msg As String

        ' 0 means no release is chosen (instructions or history selected).
        If Firmware.UpdateVersion = 0 Then
            MsgBox("Choose the firmware version to install from the firmware list first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        If Not Firmware.LoadFirmware() Then
            MsgBox("Firmware V" & Format(Firmware.UpdateVersion / 100, "0.00") & " is not available in this program.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        Msg = "Install firmware V" & Format(Firmware.UpdateVersion / 100, "0.00") & " on the " & Title & "?"
        Msg &= vbCrLf & vbCrLf & "Do not disconnect the " & Title & " or close this program until the update is complete."
        If MsgBox(Msg, MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub

        FirmwareBox.Text = "Starting firmware update V" & Format(Firmware.UpdateVersion / 100, "0.00") & "..."
        If SerialPort1.IsOpen Then StartUpdate()

        ' No charger answered on the open port: ScanPorts tries every port in turn.
        If Not SendCode Then
            FirmwareBox.Text = FirmwareBox.Text & vbCrLf & "Searching the ports for the " & Title & "..."
            ScanItemNum = 1
            ScanFirmware = True
        End If
    End Sub

    ''' <summary>
    ''' Starts programming the chosen firmware on the open port. The PC sends "Updt" and the
    ''' product code at 19200 baud; a charger of that product that is ready for new firmware
    ''' echoes the same five bytes. The image then goes out in 2048-byte blocks from TXTimer
    ''' (OnTimedEvent), at 115200 baud when the port passed the fast echo probe. Without the echo
    ''' nothing is sent, and a port scan goes on to the next port.
    ''' </summary>
    Private Sub StartUpdate()
        Dim Request As String
        Dim Reply(10) As Byte
        Dim Index, Waited As Short
        Dim Ready As Boolean = False

        StartUpdateBusy = True

        ' Let a poll already on the wire finish first.
        Waited = 0
        Do While DoWorkBusy And Waited < 100
            Thread.Sleep(50)
            Waited += 1S
        Loop

        If Not Firmware.LoadFirmware() Then
            WriteStatus("Firmware V" & Format(Firmware.UpdateVersion / 100, "0.00") & " not available")
            StartUpdateBusy = False
            Exit Sub
        End If

        StartLog("Firmware Update V" & Format(Firmware.UpdateVersion / 100, "0.00"))
        Request = "Updt" & Firmware.ProductCode

        Try
            WriteLog("Port " & SerialPort1.PortName & ", " & Format(Firmware.CodeLen, "0") & " bytes")
            SerialPort1.BaudRate = 19200
            RXThresholdNum(Len(Request))
            SerialPort1.Write(Request)
        Catch ex As Exception
            WriteLog("Write failed: " & ex.Message)
        End Try

        ' WaitRXData ends at once where ReceivedBytesThreshold is not supported (Mono), so the
        ' wait of up to 500 mS for the echo counts the bytes itself.
        Waited = 0
        Try
            Do While SerialPort1.BytesToRead < Len(Request) And Waited < 10
                Thread.Sleep(50)
                Waited += 1S
            Loop
        Catch ex As Exception
        End Try

        For Index = 0 To 10
            Reply(Index) = 0
        Next
        Try
            ' Read only what has arrived, so a silent port cannot block the UI thread.
            If SerialPort1.BytesToRead >= Len(Request) Then SerialPort1.Read(Reply, 0, Len(Request))
        Catch ex As Exception
        End Try

        Ready = True
        For Index = 0 To Len(Request) - 1
            If Reply(Index) <> Asc(Mid(Request, Index + 1, 1)) Then Ready = False
        Next

        If Ready Then
            WriteLog("Charger ready for firmware")
            ScanFirmware = False
            Try
                If FUIM3Detected Then SerialPort1.BaudRate = 115200
            Catch ex As Exception
            End Try
            SentBits = 0
            DownloadSecCount = 0
            WriteStatus("Programming V" & Format(Firmware.UpdateVersion / 100, "0.00"))
            SendCode = True
            TXTimer.Interval = 800
            TXTimer.Start()
        Else
            WriteLog("No reply from the charger")
            WriteStatus("No reply from " & Title)
        End If

        StartUpdateBusy = False
    End Sub
#End Region

End Class
