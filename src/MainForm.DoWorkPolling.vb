' Drives the serial link to the controllers one step per DoWork call. Each call performs at most
' one action and then leaves through a single exit that clears DoWorkBusy. Requests raised by the
' start, fuel wizard and technical windows, and by the memory dump and error log flags, are
' handled first in a fixed order. Next come one-time loads of the preset and info segments. When
' nothing is pending, the next slave is polled, and its reply is checked by header and CRC before
' the payload is copied into MSInBytes and SlaveRecievedNum is set.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public SlaveRecievedNum As Int16, SlaveReadNum As Int16
    Dim DoWorkBusy As Boolean, SkipButtonUpdateCNT As Int16
    Public Shared EnterButtonNow As Boolean
    Dim ShowSafetyScreens As Boolean, Safety5Shown As Boolean, Safety6Shown As Boolean, Safety110Shown As Boolean
    Dim LastDebug As Int16, PresetsLoaded As Boolean, OptionsLoaded As Boolean
    Dim ShowStartPacksUpgrade As Boolean
    Public Shared PopulateOptions As Boolean, PopulateLoadedPresets As Boolean
    Dim BadFrames As Integer, BadFramesCRC As Integer
    Public Shared ShowTechnical As Boolean
    ''' <summary>
    ''' While NoDataCNT is below NoDataMAX, the preset and info loads may run. A successful load
    ''' sets it to -3, and three failed preset reads raise it to NoDataMAX.
    ''' </summary>
    Public NoDataCNT As Int16, NoDataMAX As Int16
    Dim PresetCRCErrorsFound As Boolean, SegmentCRCErrorsFound As Boolean, InfoErrorsFound As Boolean

    Dim PrintBuff As String

    Friend WithEvents SelreDex As CheckBox

    ''' <summary>
    ''' Pulls BV toward Bavg by at most 90 per call, and only for a positive BV while four-decimal
    ''' display is off. For example, BV 1000 with Bavg 800 gives a difference of 200, clamped to 90,
    ''' so BV becomes 910. BV 850 with the same average lands exactly on 800.
    ''' </summary>
    Private Sub BAverage(ByRef BV As Int32, ByVal Bavg As Int32)
        Dim Bdif As Single
        If BV > 0 And Not Show4Decimals.Checked Then
            Bdif = BV - Bavg
            If BV >= Bavg Then
                If Bdif > 90 Then Bdif = 90
            Else
                If Bdif < -90 Then Bdif = -90
            End If
            BV = CInt(BV - Bdif)
        End If
    End Sub

    Private Sub DoWork()
        Dim w As Int16, W32 As Int32
        Dim str As String
        Dim CRC16Var As System.Exception, SerialErr As System.Exception
        ' Every branch below reaches ExitDoEvents, so DoWorkBusy is true for exactly the length of
        ' this pass.
        DoWorkBusy = True

        ' While the submit window shows a core dump, telemetry and EEPROM are read instead of
        ' polling, and the options are flagged for repopulation.
        If SubmitWin.Visible = True And SubmitWin.ShowCoreDump.Checked = True Then
            SubmitWin.GetTelemetry()
            SubmitWin.GetEEPROM()
            PopulateOptions = True
            SlaveRecievedNum = 0
            GoTo ExitDoEvents
        End If

        If SerialPort1.IsOpen = False Then GoTo ExitDoEvents
        If SubmitWin.Visible = True And ShowTechnical Then GoTo ExitDoEvents

        If EnterButtonNow Then
            EnterButtonNow = False
            SetButton("l"c, "E"c)
            GoTo ExitDoEvents
        End If

        ' Start commands 1 to 4 each send the selected pack with their own letter, upper case when
        ' UseBananas is checked. Each clears the command so it is sent once, and re-arms the three
        ' safety screens.
        If StartWin.Command = 1 Then
            StartWin.Command = 0
            SkipButtonUpdateCNT = 2
            If StartWin.UseBananas.Checked Then
                SetButton(StartWin.PackStr, "C"c)
            Else
                SetButton(StartWin.PackStr, "c"c)
            End If
            ShowSafetyScreens = True
            Safety5Shown = False
            Safety6Shown = False
            Safety110Shown = False
            GoTo ExitDoEvents
        End If
        If StartWin.Command = 2 Then
            StartWin.Command = 0
            SkipButtonUpdateCNT = 2
            If StartWin.UseBananas.Checked Then
                SetButton(StartWin.PackStr, "D"c)
            Else
                SetButton(StartWin.PackStr, "d"c)
            End If
            ShowSafetyScreens = True
            Safety5Shown = False
            Safety6Shown = False
            Safety110Shown = False
            GoTo ExitDoEvents

        End If
        If StartWin.Command = 3 Then
            StartWin.Command = 0
            SkipButtonUpdateCNT = 2
            If StartWin.UseBananas.Checked Then
                SetButton(StartWin.PackStr, "M"c)
            Else
                SetButton(StartWin.PackStr, "m"c)
            End If
            ShowSafetyScreens = True
            Safety5Shown = False
            Safety6Shown = False
            Safety110Shown = False
            GoTo ExitDoEvents

        End If
        If StartWin.Command = 4 Then
            StartWin.Command = 0
            SkipButtonUpdateCNT = 2
            If StartWin.UseBananas.Checked Then
                SetButton(StartWin.PackStr, "Y"c)
            Else
                SetButton(StartWin.PackStr, "y"c)
            End If
            ShowSafetyScreens = True
            Safety5Shown = False
            Safety6Shown = False
            Safety110Shown = False
            GoTo ExitDoEvents
        End If

        ' Once this request is sent, wizard command 2 is moved on to 3 rather than cleared.
        If FuelWizardWin.Command = 2 Then
            FuelWizardWin.Command = 3
            SkipButtonUpdateCNT = 2
            SetButton("l"c, "F"c)
            ShowSafetyScreens = True
            Safety5Shown = False
            Safety6Shown = False
            Safety110Shown = False
            GoTo ExitDoEvents
        End If

        ' One pending Technical tab command per call, in button order.
        For w = 0 To 10
            If TechNext(w) Then
                TechNext(w) = False
                SetTechnical(w)
                GoTo ExitDoEvents
            End If
        Next

        ' Preset segments are tried up to three times, with a one-second pause after each failure.
        ' Success sets w to 10 so the loop ends. After three failures w is 4, and NoDataCNT is
        ' raised to NoDataMAX, which keeps both segment loads from running again.
        If NoDataCNT < NoDataMAX And Not PresetsLoaded And Not PresetCRCErrorsFound And Not SegmentCRCErrorsFound Then
            Dim w2 As Int16
            For w = 1 To 3
                If ReadPresetSegments() Then
                    NoDataCNT = -3
                    PresetsLoaded = True
                    PopulateLoadedPresets = True
                    w = 10
                Else
                    System.Threading.Thread.Sleep(1000)
                End If
            Next
            If w = 4 Then
                NoDataCNT = NoDataMAX
            Else
                ' Only firmware within this version range scans the 75 start pack values for an 8,
                ' which turns on the start pack upgrade notice.
                If FirmVersion(0) > &H12C And FirmVersion(0) <= &H146 Then
                    For w2 = 1 To 75
                        If LoadStartPacksVal(w2) = 8 Then
                            ShowStartPacksUpgrade = True
                            Exit For
                        End If
                    Next
                End If
            End If
            LastDebug = 1
            GoTo ExitDoEvents
        End If

        If NoDataCNT < NoDataMAX And Not OptionsLoaded And Not InfoErrorsFound Then
            ' InfoErrorsFound is set before trying and cleared only on success, so three failed
            ' reads stop this branch from running on later passes.
            InfoErrorsFound = True
            For w = 1 To 3
                If ReadInfoSegments() Then
                    NoDataCNT = -3
                    OptionsLoaded = True
                    PopulateOptions = True
                    InfoErrorsFound = False
                    Exit For
                Else
                    System.Threading.Thread.Sleep(1000)
                End If
            Next
            GoTo ExitDoEvents
        End If

        If MemoryDumpNext(0) Then
            MemoryDumpNext(0) = False
            MemoryDumpNow(0)
            GoTo ExitDoEvents
        End If
        If ReadErrorLog(0) Then
            ReadErrorLog(0) = False
            If ReadErrorLogs(0) Then
                NewErrorRead = True
            End If
            GoTo ExitDoEvents
        End If
        If DeleteErrorLog(0) Then
            DeleteErrorLog(0) = False
            ' After a failed delete, the flag is re-armed while the attempt counter is at most 3,
            ' giving three tries when the counter starts at 0. The counter is capped at 1000.
            If DeleteLogCNT(0) < 1000 Then DeleteLogCNT(0) += 1
            If Not DeleteErrorLogs(0) Then
                If DeleteLogCNT(0) <= 3 Then
                    DeleteErrorLog(0) = True
                End If
            End If
            GoTo ExitDoEvents
        End If

        LastDebug = 2
        ' With no request pending, the next slave is polled.
        SlaveReadNum = NextSlave(SlaveReadNum, True)
        Try
        Catch SerialErr
        End Try

        Try
            RXThresholdNum(152)
            If SelreDex.Checked Then
                ' The request is the three-letter header followed by the slave number as one byte.
                ' The checkbox picks the H or R form, and the reply must echo the same first
                ' letter.
                SerialPort1.Write("Ham" & Chr(SlaveReadNum))
            Else
                SerialPort1.Write("Ram" & Chr(SlaveReadNum))
            End If
        Catch CRC16Var
        End Try

        WaitRXData(10)

        ' Clearing the buffer means a short or failed read leaves zeros, which fail the header
        ' check instead of matching stale bytes.
        For w = 0 To 184
            InBytes(w) = 0
        Next

        ' -1 marks that no valid frame arrived on this pass.
        SlaveRecievedNum = -1
        Try
            SerialPort1.Read(InBytes, 0, 153)
        Catch SerialErr
        End Try

        str = "R"
        If SelreDex.Checked Then str = "H"
        ' A frame is 153 bytes: four header bytes, payload in bytes 4 to 150, and a CRC in bytes
        ' 151 and 152, high byte first.
        If InBytes(0) = Asc(str) And InBytes(1) = Asc("a") _
         And InBytes(2) = Asc("m") And InBytes(3) = SlaveReadNum Then
            ' The CRC starts from 2342 and runs over bytes 4 to 150. A match copies 173 bytes from
            ' offset 4 into this slave's row of MSInBytes.
            W32 = 2342
            PrintBuff = ""
            For w = 4 To 150
                CRC16Byte(InBytes(w), W32)
            Next
            If InBytes(151) * 256 + InBytes(152) = W32 Then
                For w = 0 To 172
                    MSInBytes(SlaveReadNum, w) = InBytes(4 + w)
                Next
                SlaveRecievedNum = SlaveReadNum
            Else
                ' Both frame error tallies stop at 10000.
                If BadFramesCRC < 10000 Then BadFramesCRC += 1
            End If
        Else
            If BadFrames < 10000 Then BadFrames += 1
        End If

ExitDoEvents:
        DoWorkBusy = False
    End Sub

End Class
