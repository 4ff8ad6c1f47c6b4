' Moves preset and option data between the form and a device on SerialPort1, and reports progress
' in a status label and a log box. Each transfer sends a four-character command, calls
' RXThresholdNum with the reply length it expects, and waits with WaitRXData and Thread.Sleep. It
' then reads a fixed-length reply and checks its header, an acknowledgement value or a CRC16Byte
' checksum before accepting it. Saves first send an erase command and stream the packed block only
' after the erase reply matches. Accepted data lands in shared arrays such as PresetData,
' InitPresetData, EEPROM and MemoryDump, and the remaining functions format codes, numbers and
' durations for display.
Option Explicit On
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Diagnostics

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirror of the last status text, kept even when the label itself is not updated because
    ''' SendCode is set.
    ''' </summary>
    Private PresetStatusVar As String
    ''' <summary>
    ''' Reloaded to 5 by every status writer below.
    ''' </summary>
    Public Shared PresetStatusSec As Int16
    ''' <summary>
    ''' Set by the save and read routines for the length of a transfer and cleared before they
    ''' return, whatever the outcome.
    ''' </summary>
    Public Shared PresetBusy As Boolean
    Private Const TrickleTimeout2Val As Integer = 60
    ''' <summary>
    ''' Maps a termination code to display text, and any code outside 0 to 4 yields "UNKNOWN
    ''' TERMINATION". Code 2 depends on CheckingPeek for the channel, and code 4 embeds the manual
    ''' termination text for that channel's preset.
    ''' </summary>
    Public Function TermModeText(ByVal TM As Int16, ByVal SlaveNum As Int16) As String
        Dim T As String
        T = "UNKNOWN TERMINATION"
        Select Case TM
            Case 0
                T = "ERROR TERMINATION"
            Case 1
                T = "LITHIUM TERMINATION"
            Case 2
                If CheckingPeek(SlaveNum) Then T = "FALLBACK TERMINATION" Else T = "FALLBACK DELAYED"
            Case 3
                T = "V.SETPOINT TERMINATION"
            Case 4
                T = "MANUAL " & LoadManualTermText(Preset(SlaveNum)) & " TERMINATION"
        End Select
        TermModeText = T
    End Function
    ''' <summary>
    ''' Writes all 3840 sixteen-flag preset words to the device in one 7684-byte frame. Returns True
    ''' only when the port is open, the erase reply matches and the device echoes the same checksum.
    ''' On a closed port nothing is sent and the result is False.
    ''' </summary>
    Public Function SavePresetSegments() As Boolean
        Dim BitCount, Num As Int16
        Dim CRCbeep As Int32
        Dim InBytes(), OutBytes() As Byte
        Dim Index As Int16
        Dim E1, E2, E4, E5, E6 As Exception
        Dim SaveStatusVar As Boolean
        SaveStatusVar = False
        ' Buffers are sized larger than the 7684 bytes sent and the 7686 bytes read.
        ReDim OutBytes(7730)
        ReDim InBytes(7730)
        PresetBusy = True
        WriteStatus("Saving Presets...")
        If SerialPort1.IsOpen Then
            Try
            Catch E1
            End Try
            Thread.Sleep(50)
            ' Only the first header byte depends on SelreDex. The other three bytes are fixed.
            If SelreDex.Checked Then OutBytes(0) = 119 Else OutBytes(0) = 87 '"W"=Wait
            OutBytes(1) = 114
            OutBytes(2) = 116
            OutBytes(3) = 80
            Index = 4
            ' Checksum seed for this frame. Every packed data byte, but none of the four header
            ' bytes, goes through CRC16Byte with CRCbeep, which is later compared with the
            ' device's echo.
            CRCbeep = 1233
            For Num = 0 To 3839
                OutBytes(Index) = 0
                OutBytes(Index + 1) = 0
                For BitCount = 0 To 7
                    ' Flags 0 to 7 build the first byte and flags 8 to 15 the second. For example,
                    ' flags 0, 3 and 9 set give bytes 9 and 2.
                    If PresetData(Num, BitCount) Then OutBytes(Index) = OutBytes(Index) + 2 ^ BitCount
                    If PresetData(Num, BitCount + 8) Then OutBytes(Index + 1) = OutBytes(Index + 1) + 2 ^ BitCount
                Next
                CRC16Byte(OutBytes(Index), CRCbeep)
                CRC16Byte(OutBytes(Index + 1), CRCbeep)
                ' After the loop Index is 7684, the exact number of bytes sent.
                Index = Index + 2
            Next
            Try
                Thread.Sleep(50)
                ' The reply to the erase command is six bytes, and its last two form a big-endian
                ' value checked below.
                RXThresholdNum(6)
                SerialPort1.Write("ErsP")
            Catch E2
            End Try
            WaitRXData(15)
            For Num = 0 To 10
                InBytes(Num) = 0
            Next
            Try
                SerialPort1.Read(InBytes, 0, 6)
            Catch E4
            End Try
            ' For example, reply bytes 4 and 5 of 34 and 27 give 34*256+27 = 8731. Any other
            ' value, including the zeros left by a read that timed out, stops the save before the
            ' data frame goes out.
            If (InBytes(4) * 256 + InBytes(5) <> 8731) Then    'Ack Code
                AppendStatus("Error")
                WriteLogBox("ErsP Error")
            Else
                Try
                    Thread.Sleep(50)
                    ' The device answers the data frame with 7686 bytes, and only the last two,
                    ' holding its checksum, are examined.
                    RXThresholdNum(7686)
                    SerialPort1.Write(OutBytes, 0, 7684)
                Catch E6
                    WriteLogBox("ERROR Aborting Save")
                End Try
                WaitRXData(20)
                ' The extra pause lets the long reply finish arriving before the single Read call.
                Thread.Sleep(250)
                ' Zeroing the buffer means a short read leaves zeros in place of the checksum,
                ' which then fails the compare.
                For Num = 0 To 7730
                    InBytes(Num) = 0
                Next
                Try
                    SerialPort1.Read(InBytes, 0, 7686)
                Catch E5
                    WriteLogBox("ERROR SavePresetSegments Read")
                End Try
                If CRCbeep = (InBytes(7684) * 256 + InBytes(7685)) Then
                    SaveStatusVar = True
                    AppendStatus("Done")
                    WriteLogBox("Presets Saved TXCRC16=" & Format$(CRCbeep, "0") & "  InBts=" & Format$(InBytes(7684) * 256 + InBytes(7685), "0"))
                Else
                    WriteLogBox("ERROR Saving TXCRC16=" & Format$(CRCbeep, "0") & "  InBts=" & Format$(InBytes(7684) * 256 + InBytes(7685), "0"))
                    WriteStatus("Save CRC Errors Found")
                End If
            End If
        End If
        PresetBusy = False
        SavePresetSegments = SaveStatusVar
    End Function
    ''' <summary>
    ''' Requests the whole preset table and verifies it at two levels. Only if both checks pass does
    ''' it replace PresetData and InitPresetData with identical copies of the received words, and
    ''' only then does it return True.
    ''' </summary>
    Public Function ReadPresetSegments() As Boolean
        Dim Num As Int16
        Dim BoolStatusVar, BoolStatusVar2 As Boolean
        Dim CRCbeep As Integer
        Dim E3, E4 As Exception
        Dim InBytes() As Byte
        Dim Index, LoadStatus, MSB, LSB As Int16
        Dim IncTest As Integer
        Dim TempBin() As Boolean
        Dim stopWatch As New Stopwatch()

        ReDim InBytes(7730)
        ReDim TempBin(16)
        ReadPresetSegments = False
        BoolStatusVar = False
        stopWatch.Start()
        PresetBusy = True
        LoadStatus = 1
        ' With LoadStatus 1 this shows Int(5 - 0.33) = 4 seconds remaining.
        WriteStatus("Loading Presets " & Format$(Int(5 - LoadStatus / 3), "0") & " Sec Remain")
        If SerialPort1.IsOpen Then
            Try
            Catch E3
            End Try
            Thread.Sleep(50)
            Try
                RXThresholdNum(7686)
                SerialPort1.Write("Prst")
            Catch E4
            End Try
            ' Fifteen sleeps of 290 ms give about 4.35 s for the device to reply. On every third
            ' step the countdown drops, so step 6 shows Int(5 - 2) = 3 and step 15 shows 0.
            For LoadStatus = 1 To 15
                Thread.Sleep(290)
                If (LoadStatus / 3 = Int(LoadStatus / 3)) Then WriteStatus("Loading Presets " & Format$(Int(5 - LoadStatus / 3), "0") & " Sec Remain")
            Next
            WaitRXData(10)
            For Num = 0 To 7730
                InBytes(Num) = 0
            Next
            Try
                SerialPort1.Read(InBytes, 0, 7686)
            Catch E3
            End Try
            ' The reply must start with the expected four header bytes. Otherwise neither error
            ' flag is set and the result stays False.
            If (InBytes(0) = 80 And InBytes(1) = 114 And InBytes(2) = 115 And InBytes(3) = 116) Then
                ' Seed for the whole-frame checksum over data bytes 4 to 7683, which is compared
                ' with bytes 7684 and 7685 read big-endian.
                CRCbeep = 6372
                For Num = 4 To 7683
                    CRC16Byte(InBytes(Num), CRCbeep)
                Next
                If (InBytes(7684) * 256 + InBytes(7685) = CRCbeep) Then
                    ' Second check: the 3840 words form 15 blocks of 256. Words 0 to 254 of a
                    ' block feed a running value that starts at 200, adds each word modulo 65536
                    ' and is rotated through Inttobin, RollLeftC and bintoint. The result must
                    ' equal the block's word 255.
                    For Num = 0 To 14
                        IncTest = 200
                        MSB = Num * 256
                        LSB = Num * 256 + 254
                        Index = MSB
                        While Index <= LSB
                            ' Word N sits at bytes N*2+4 (high) and N*2+5 (low), so block 0's
                            ' check word 255 is read from bytes 514 and 515.
                            IncTest = IncTest + InBytes(Index * 2 + 4) * 256 + InBytes(Index * 2 + 5)
                            If IncTest > 65535 Then IncTest = IncTest - 65536
                            TempBin = Inttobin(IncTest)
                            RollLeftC(TempBin)
                            IncTest = bintoint(TempBin)
                            Index = Index + 1
                        End While
                        ' On loop exit Index is Num*256+255, the block's check word.
                        If IncTest <> InBytes(Index * 2 + 4) * 256 + InBytes(Index * 2 + 5) Then BoolStatusVar = True
                    Next
                    ' A mismatch in any block leaves both arrays as they were.
                    If Not BoolStatusVar Then
                        For Num = 0 To 3840
                            For LSB = 0 To 15
                                PresetData(Num, LSB) = False
                                InitPresetData(Num, LSB) = False
                            Next
                        Next
                        ' Inttobin splits each word into 16 flags, which are copied into both
                        ' PresetData and InitPresetData so the two start out equal.
                        For Num = 0 To 3840
                            TempBin = Inttobin(InBytes(Num * 2 + 4) * 256 + InBytes(Num * 2 + 5))
                            PresetData(Num, 0) = TempBin(0)
                            PresetData(Num, 1) = TempBin(1)
                            PresetData(Num, 2) = TempBin(2)
                            PresetData(Num, 3) = TempBin(3)
                            PresetData(Num, 4) = TempBin(4)
                            PresetData(Num, 5) = TempBin(5)
                            PresetData(Num, 6) = TempBin(6)
                            PresetData(Num, 7) = TempBin(7)
                            PresetData(Num, 8) = TempBin(8)
                            PresetData(Num, 9) = TempBin(9)
                            PresetData(Num, 10) = TempBin(10)
                            PresetData(Num, 11) = TempBin(11)
                            PresetData(Num, 12) = TempBin(12)
                            PresetData(Num, 13) = TempBin(13)
                            PresetData(Num, 14) = TempBin(14)
                            PresetData(Num, 15) = TempBin(15)
                            InitPresetData(Num, 0) = TempBin(0)
                            InitPresetData(Num, 1) = TempBin(1)
                            InitPresetData(Num, 2) = TempBin(2)
                            InitPresetData(Num, 3) = TempBin(3)
                            InitPresetData(Num, 4) = TempBin(4)
                            InitPresetData(Num, 5) = TempBin(5)
                            InitPresetData(Num, 6) = TempBin(6)
                            InitPresetData(Num, 7) = TempBin(7)
                            InitPresetData(Num, 8) = TempBin(8)
                            InitPresetData(Num, 9) = TempBin(9)
                            InitPresetData(Num, 10) = TempBin(10)
                            InitPresetData(Num, 11) = TempBin(11)
                            InitPresetData(Num, 12) = TempBin(12)
                            InitPresetData(Num, 13) = TempBin(13)
                            InitPresetData(Num, 14) = TempBin(14)
                            InitPresetData(Num, 15) = TempBin(15)
                        Next
                        WriteStatus("Loading Presets Done")
                        ' Both error flags are cleared only on full success. A whole-frame
                        ' checksum failure sets PresetCRCErrorsFound, and a block failure sets
                        ' SegmentCRCErrorsFound.
                        SegmentCRCErrorsFound = False
                        PresetCRCErrorsFound = False
                        BoolStatusVar2 = True
                    Else
                        SegmentCRCErrorsFound = True
                        WriteStatus("Preset CRC Errors Found")
                    End If
                Else
                    PresetCRCErrorsFound = True
                    WriteStatus("Error Loading Presets")
                End If
            End If
        End If
        stopWatch.Stop()
        ' Elapsed time is logged on every path, including a closed port.
        WriteLogBox("******ReadPresetSegments " & stopWatch.ElapsedMilliseconds.ToString() & "mS ******")
        ReadPresetSegments = BoolStatusVar2
        PresetBusy = False
    End Function
    ''' <summary>
    ''' Appends a line to the log box and scrolls to it. Lines that arrive while LogBox is hidden
    ''' are dropped, and exceptions are caught so a logging failure does not abort the caller.
    ''' </summary>
    Public Sub WriteLogBox(ByVal Tstr As String)
        Try
            ' Called from another thread (DoWork), the write is passed to the window's own thread.
            If LogBox.InvokeRequired Then
                LogBox.BeginInvoke(New Action(Of String)(AddressOf WriteLogBox), Tstr)
                Exit Sub
            End If
            If LogBox.Visible Then
                LogBox.Text = LogBox.Text & vbNewLine & Tstr
                ' The caret is moved to the end so ScrollToCaret shows the newest line.
                LogBox.SelectionStart = Len(LogBox.Text)
                LogBox.ScrollToCaret()
                LogBox.Refresh()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same as WriteStatus but without forcing a repaint. While SendCode is true, or when the text
    ''' is unchanged, the label is left alone. PresetStatusVar and PresetStatusSec are still
    ''' refreshed.
    ''' </summary>
    Public Sub WriteStatusNoRefresh(ByVal Tstr As String)
        If Not SendCode And (Not (PresetStatus.Text = Tstr)) Then
            Try
                PresetStatus.Text = Tstr
            Catch ex As Exception
            End Try
        End If
        PresetStatusVar = Tstr
        PresetStatusSec = 5
    End Sub
    ''' <summary>
    ''' Also repaints the label and the form at once, so the message becomes visible even though the
    ''' transfer routines then block in Thread.Sleep on the calling thread.
    ''' </summary>
    Public Sub WriteStatus(ByVal Tstr As String)
        If Not SendCode And (Not (PresetStatus.Text = Tstr)) Then
            Try
                PresetStatus.Text = Tstr
                PresetStatus.Refresh()
                Me.Refresh()
            Catch ex As Exception
            End Try
        End If
        PresetStatusVar = Tstr
        PresetStatusSec = 5
    End Sub
    ''' <summary>
    ''' Appends to both the label and PresetStatusVar without the SendCode check. "Saving
    ''' Presets..." followed by AppendStatus("Done") shows "Saving Presets...Done".
    ''' </summary>
    Public Sub AppendStatus(ByVal Tstr As String)
        Try
            PresetStatus.Text = PresetStatus.Text & Tstr
            PresetStatus.Refresh()
            Me.Refresh()
        Catch ex As Exception
        End Try
        PresetStatusVar = PresetStatusVar & Tstr
        PresetStatusSec = 5
    End Sub
    ''' <summary>
    ''' Writes EEPROM words 64 to 95 to the device as a 68-byte frame: four header bytes, then 32
    ''' words, each sent as EEPROMlsb before EEPROMmsb. It uses the same erase, write and
    ''' echoed-checksum sequence as SavePresetSegments, with its own seed and acknowledgement value.
    ''' Returns True only when the checksum in reply bytes 68 and 69 matches.
    ''' </summary>
    Public Function SaveInfoSegmentC() As Boolean
        Dim CRCbeep As Int32
        Dim OutBytes(100), InBytes(100) As Byte
        Dim Index, Num As Int16
        Dim E1, E2, E5, E6 As Exception

        SaveInfoSegmentC = False
        PresetBusy = True
        WriteStatus("Saving Options...")

        If SerialPort1.IsOpen Then
            Try
            Catch E1
            End Try
            Thread.Sleep(50)
            If SelreDex.Checked Then OutBytes(0) = 119 Else OutBytes(0) = 87 '"W"=Wait
            OutBytes(1) = 114
            OutBytes(2) = 116
            OutBytes(3) = 67
            Index = 4
            CRCbeep = 245
            ' Index runs 4, 6, ... 66, so the last word occupies bytes 66 and 67.
            For Num = 64 To 95
                OutBytes(Index) = EEPROMlsb(Num)
                OutBytes(Index + 1) = EEPROMmsb(Num)
                CRC16Byte(OutBytes(Index), CRCbeep)
                CRC16Byte(OutBytes(Index + 1), CRCbeep)
                Index = Index + 2
            Next
            Try
                RXThresholdNum(6)
                SerialPort1.Write("ErsC")
            Catch E2
            End Try
            WaitRXData(10)
            For Num = 0 To 10
                InBytes(Num) = 0
            Next
            Try
                SerialPort1.Read(InBytes, 0, 6)
            Catch E5
            End Try
            If (InBytes(4) * 256 + InBytes(5) <> 3332) Then
                AppendStatus("Error")
            Else
                Try
                    ' The reply is the 68 bytes plus a two-byte checksum.
                    RXThresholdNum(68 + 2)
                    SerialPort1.Write(OutBytes, 0, 68)
                Catch E6
                End Try
                WaitRXData(10)
                For Num = 0 To 100
                    InBytes(Num) = 0
                Next
                Try
                    SerialPort1.Read(InBytes, 0, 70)
                Catch E2
                End Try
                If CRCbeep = (InBytes(68) * 256 + InBytes(69)) Then
                    AppendStatus("Done")
                    SaveInfoSegmentC = True
                Else
                    AppendStatus("Error")
                End If
            End If
        End If
        PresetBusy = False
    End Function
    ''' <summary>
    ''' Reads the option block into EEPROM, EEPROMmsb and EEPROMlsb, and returns True when both the
    ''' header and the checksum match.
    ''' </summary>
    Public Function ReadInfoSegments() As Boolean
        Dim Index As Int16
        Dim ReadStatus As Boolean
        Dim CRCbeep As Integer
        Dim E1, E2, E5 As Exception
        Dim InBytes() As Byte
        Dim TempBin() As Boolean
        ReDim InBytes(3100)
        ReDim TempBin(16)
        ReadInfoSegments = False
        ReadStatus = False
        ' The arrays are zeroed first, so any failure leaves them all zero rather than holding
        ' stale values.
        For Index = 0 To 300
            EEPROM(Index) = 0
            EEPROMmsb(Index) = 0
            EEPROMlsb(Index) = 0
        Next
        PresetBusy = True
        WriteStatus("Reading Options")

        If SerialPort1.IsOpen Then
            Try
                ' Stale bytes are flushed so the 262-byte reply starts at index 0.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                SerialPort1.ReadExisting()
            Catch E1
            End Try
            Thread.Sleep(50)
            Try
                RXThresholdNum(262)
                SerialPort1.Write("PrsI")
            Catch E2
            End Try
            WaitRXData(10)
            Thread.Sleep(500)
            For Index = 0 To 3100
                InBytes(Index) = 0
            Next
            Try
                SerialPort1.Read(InBytes, 0, 262)
            Catch E5
            End Try
            ' Frame layout: four header bytes, 256 data bytes at 4 to 259, and a big-endian
            ' checksum at 260 and 261.
            If (InBytes(0) = 80 And InBytes(1) = 114 And InBytes(2) = 115 And InBytes(3) = 73) Then
                CRCbeep = 834
                For Index = 4 To 259
                    CRC16Byte(InBytes(Index), CRCbeep)
                Next
                If (InBytes(260) * 256 + InBytes(261) = CRCbeep) Then
                    For Index = 0 To 128
                        ' Each word is read high byte first, so Index 10 comes from bytes 24 and
                        ' 25. EEPROM keeps the combined value, and the two byte arrays keep its
                        ' halves.
                        EEPROM(Index) = InBytes(Index * 2 + 4) * 256 + InBytes(Index * 2 + 5)
                        EEPROMmsb(Index) = InBytes(Index * 2 + 4)
                        EEPROMlsb(Index) = InBytes(Index * 2 + 5)
                    Next
                    WriteStatus("Reading Options Done")
                    ReadStatus = True
                Else
                    WriteStatus("Error Reading Options 1")
                End If
            Else
                WriteStatus("Error Reading Options 2")
            End If
        End If
        PresetBusy = False
        ReadInfoSegments = ReadStatus
    End Function
    ''' <summary>
    ''' Sends the clear-log command for one channel and expects a seven-byte reply whose bytes 5 and
    ''' 6 form a fixed value. Unlike the other transfers, it neither checks SerialPort1.IsOpen nor
    ''' sets PresetBusy, so a closed port surfaces as a caught exception and a False result.
    ''' </summary>
    Public Function DeleteErrorLogs(ByVal SlaveNum As Int16) As Boolean
        Dim E1, E2 As Exception
        Dim ErrorStatus As Boolean
        Dim Index As Int16
        Dim InBytes(10) As Byte
        DeleteErrorLogs = False
        ErrorStatus = False
        WriteStatus("Clearing Log...")
        Try
            RXThresholdNum(7)
            If SelreDex.Checked Then
                ' Chr(SlaveNum) sends the channel number as one trailing character. SelreDex
                ' selects the command prefix.
                SerialPort1.Write("HamE" & Chr(SlaveNum))
            Else
                SerialPort1.Write("RamE" & Chr(SlaveNum))
            End If
        Catch E1
            ErrorStatus = True
        End Try
        WaitRXData(10)
        For Index = 0 To 10
            InBytes(Index) = 0
        Next
        Try
            SerialPort1.Read(InBytes, 0, 7)
        Catch E2
            ErrorStatus = True
        End Try
        ' A timed-out read leaves zeros here, so it counts as an error even without an exception.
        If (InBytes(5) * 256 + InBytes(6) <> 1538) Then
            AppendStatus("Error")
            ErrorStatus = True
        Else
            AppendStatus("Done")
        End If
        ' False when the write or read threw, or when the reply value differed.
        DeleteErrorLogs = Not ErrorStatus
    End Function
    ''' <summary>
    ''' Reads one channel's 1024-byte safety code dump into MemoryDump. Returns True only when the
    ''' header, the echoed channel number and the checksum all match.
    ''' </summary>
    Public Function ReadErrorLogs(ByVal SlaveNum As Int16) As Boolean
        Dim TempBin() As Boolean
        Dim Index As Int16
        Dim CRCbeep As Int32
        Dim InBytes() As Byte
        Dim E1, E2, E3 As Exception
        ReadErrorLogs = False
        ReDim InBytes(3100)
        ReDim TempBin(16)
        PresetBusy = True
        WriteStatus("Reading Safety Codes")
        If SerialPort1.IsOpen Then
            Try
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                SerialPort1.ReadExisting()
            Catch E1
            End Try
            Thread.Sleep(50)
            Try
                ' The reply is 4 header bytes, the channel byte, 1024 data bytes and a two-byte
                ' checksum, 1031 bytes in all.
                RXThresholdNum(1028 + 3)
                If SelreDex.Checked Then
                    SerialPort1.Write("HamD" & Chr(SlaveNum))
                Else
                    SerialPort1.Write("RamD" & Chr(SlaveNum))
                End If
            Catch E2
            End Try
            WaitRXData(10)
            Thread.Sleep(500)
            For Index = 0 To 3100
                InBytes(Index) = 0
            Next
            Try
                SerialPort1.Read(InBytes, 0, 1031)
            Catch E3
            End Try
            ' Byte 4 must equal SlaveNum, so a reply for another channel is rejected.
            If (InBytes(0) = 82 And InBytes(1) = 97 And InBytes(2) = 109 And InBytes(3) = 68 And InBytes(4) = SlaveNum) Then
                CRCbeep = 926
                ' The checksum covers only data bytes 5 to 1028, not the header or the channel
                ' byte.
                For Index = 5 To 1028
                    CRC16Byte(InBytes(Index), CRCbeep)
                Next
                If (InBytes(1029) * 256 + InBytes(1030) = CRCbeep) Then
                    ' Bytes are swapped in pairs while the data is split into two 512-byte pages.
                    ' For Index 0, MemoryDump(0,0) gets byte 6 and MemoryDump(1,0) gets byte 5,
                    ' and page 1 takes bytes 517 to 1028 the same way.
                    For Index = 0 To 511 Step 2
                        MemoryDump(Index, 0) = InBytes(Index + 6)
                        MemoryDump(Index + 1, 0) = InBytes(Index + 5)
                        MemoryDump(Index, 1) = InBytes(Index + 512 + 6)
                        MemoryDump(Index + 1, 1) = InBytes(Index + 512 + 5)
                    Next
                    WriteStatus("Reading Safety Codes Done")
                    ReadErrorLogs = True
                Else
                    WriteStatus("Error Reading Safety Codes 1")
                End If
            Else
                WriteStatus("Error Reading Safety Codes 2")
            End If
        End If
        PresetBusy = False
    End Function
    ''' <summary>
    ''' Formats a value with four or three decimals depending on Show4Decimals, so 1.23456 becomes
    ''' "1.2346" or "1.235".
    ''' </summary>
    Public Function PrintCell(ByVal X As Single) As String
        If Show4Decimals.Checked Then PrintCell = Format$(X, "0.0000") Else PrintCell = Format$(X, "0.000")
    End Function
    ''' <summary>
    ''' Pads single-character results to two digits: 5 gives "05", 123 stays "123", and -5 stays
    ''' "-5" because it already has two characters.
    ''' </summary>
    Public Function PrtZero(ByVal X As Integer) As String
        Dim ZZstr As String
        ZZstr = ""
        ZZstr = Format$(X, "0")
        If Len(ZZstr) = 1 Then ZZstr = "0" & ZZstr
        PrtZero = ZZstr
    End Function
    ''' <summary>
    ''' Splits a second count into days, hours, minutes and seconds. For example, 90061 gives 1 day
    ''' with 3661 left, then 1 hour with 61 left, then 1 minute and 1 second, shown as "1D
    ''' 01:01:01". Hours appear only when hours or days are non-zero, so 75 gives "01:15".
    ''' </summary>
    Public Function TimerText(ByVal Sec As Integer) As String
        Dim Min, Hour, Day As Integer
        Dim DTstr As String
        DTstr = ""
        Day = Int(Sec / 86400)
        Sec = Sec - Day * 24 * 3600
        Hour = Int(Sec / 3600)
        Sec = Sec - Hour * 3600
        Min = Int(Sec / 60)
        Sec = Sec - Min * 60
        If Day > 0 Then DTstr = DTstr & Format$(Day, "0") & "D "
        If Hour > 0 Or Day > 0 Then DTstr = DTstr & PrtZero(Hour) & ":"
        DTstr = DTstr & PrtZero(Min) & ":" & PrtZero(Sec)
        TimerText = DTstr
    End Function
End Class
