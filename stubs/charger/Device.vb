' Charger stand-in (a plain stand-in for the charger device, not charger firmware): the state the
' device holds and that Charger.vb answers from. The 75-preset memory, the options words and the
' safety-code log, and one channel per charger (the master, 0, and expansion chargers 1 to 15) with
' a plain charge model that makes the cell volts, amps and Ah move. Layouts and scales follow the
' program's own code: ConvertData (src/MainForm.StatusFrameDecode.vb), ReadPresetSegments and ReadInfoSegments
' (src/MainForm.SegmentLogTransfer.vb), PStart, CRC16Byte and RollLeftC (src/Module1.vb), BADCMult and HADC.
Module Device

    ' Firmware version x100 in every status frame; the newest the program knows.
    Public Const Version As Integer = 336

    ' Presets: 15 segments of 256 words, each 5 presets of 51 words and a check word (255).
    Public Presets(3839) As Integer
    ' EEPROM words: calibration 0 to 63, options 64 to 95 (sent by PrsI, written by WrtC).
    Public Options(127) As Integer
    Public SafetyLog(1023) As Byte
    Public LogLength As Integer
    ' Zero-based index of the selected preset (SelP).
    Public PresetIndex As Integer
    ' Bits 1 to 15: the expansion chargers present, reported in the master's frames.
    Public SlaveMask As Integer
    Public Channels(15) As Channel

    Public Sub Setup(ByVal Cells As Integer, ByVal Slaves As Integer, ByVal SafetyCode As Integer)
        Dim P, Ch As Integer
        ' User presets 1 to 25 hold a name, chemistry 1 and 1 A; library presets 26 to 75 are empty.
        For P = 1 To 25
            SetText(Presets, PStart(P) + 2, 14, "Preset " & P)
            Presets(PStart(P) + 16) = 200 * 16
            Presets(PStart(P) + 29) = 1 * 64
        Next
        For P = 1 To 75
            Presets(PStart(P) + 50) = PresetChecksum(P)
        Next
        SegmentChecks()
        SetText(Options, 66, 8, "Charger stand-in")
        SetText(Options, 74, 8, "")
        Options(63) = Sum(0, 62)
        Options(95) = Sum(64, 92)
        For Ch = 0 To 15
            Channels(Ch) = New Channel(Cells)
        Next
        For Ch = 1 To Slaves
            SlaveMask = SlaveMask Or (1 << Ch)
        Next
        If SafetyCode > 0 Then
            Channels(0).Mode = 99
            Channels(0).ErrorCode = SafetyCode
            ' The log holds the status frame of that moment, each word low byte first (the
            ' program's ReadErrorLogs swaps them back; the core dump view reads it as a frame).
            Dim Frame() As Byte = Channels(0).Status(True)
            For P = 0 To 146
                SafetyLog(P Xor 1) = Frame(P)
            Next
            LogLength = 148
        End If
    End Sub

    ' The words of a program's preset file (FileSavePresetToFile writes it, LoadPresetToTemp reads
    ' it): each "DW" line holds one word as 16 binary digits, the highest bit first, in memory
    ' order from the file's first preset (1 for .PB8 user presets, 26 for .LB8 library presets);
    ' a line with "//" in column 1 is a comment. The segment check words are computed again.
    Public Sub LoadPresets(ByVal FileName As String)
        Dim Line As String
        Dim Word As Integer = PStart(1)
        If FileName.ToUpper().EndsWith(".LB8") Then Word = PStart(26)
        For Each Line In IO.File.ReadAllLines(FileName)
            If Line.StartsWith("//") Then Continue For
            Line = Line.TrimStart()
            If Line.StartsWith("DW") Then
                Line = Line.Substring(2).TrimStart()
                If Line.Length >= 16 And Word < Presets.Length Then
                    Presets(Word) = Convert.ToInt32(Line.Substring(0, 16), 2)
                    Word += 1
                End If
            End If
        Next
        SegmentChecks()
    End Sub

    ' The words of a program's options file (FileSaveOptionsToFile writes it, LoadFileToOptions
    ' reads it): each "DW" line holds one EEPROM word in decimal, then "//" and its number (64 to
    ' 95, 95 being the checksum).
    Public Sub LoadOptions(ByVal FileName As String)
        Dim Line As String
        Dim Parts() As String
        For Each Line In IO.File.ReadAllLines(FileName)
            Line = Line.Trim()
            If Line.StartsWith("DW") And Line.Contains("//") Then
                Parts = Line.Substring(2).Split(New String() {"//"}, StringSplitOptions.None)
                Options(CInt(Parts(1))) = CInt(Parts(0))
            End If
        Next
    End Sub

    ' The program's PStart: the first word of preset P (1 to 75).
    Public Function PStart(ByVal P As Integer) As Integer
        Return (P - 1) * 51 + (P - 1) \ 5
    End Function

    ' Text two characters per word, the first in the low byte, padded with spaces (preset names,
    ' greeting lines).
    Private Sub SetText(ByVal Words() As Integer, ByVal First As Integer, ByVal Count As Integer, ByVal Text As String)
        Dim I As Integer
        Text = Text.PadRight(Count * 2)
        For I = 0 To Count - 1
            Words(First + I) = Asc(Text(2 * I)) + 256 * Asc(Text(2 * I + 1))
        Next
    End Sub

    Private Function Sum(ByVal First As Integer, ByVal Last As Integer) As Integer
        Dim I, S As Integer
        For I = First To Last
            S = (S + Options(I)) And &HFFFF
        Next
        Return S
    End Function

    ' The program's preset checksums: from a seed, add each word (16 bits), then rotate left by 2.
    Private Function RollSum(ByVal Seed As Integer, ByVal First As Integer, ByVal Last As Integer) As Integer
        Dim I, S As Integer
        S = Seed
        For I = First To Last
            S = (S + Presets(I)) And &HFFFF
            S = ((S << 2) Or (S >> 14)) And &HFFFF
        Next
        Return S
    End Function

    Private Function PresetChecksum(ByVal P As Integer) As Integer
        Return RollSum(45, PStart(P), PStart(P) + 49)
    End Function

    Public Sub SegmentChecks()
        Dim K As Integer
        For K = 0 To 14
            Presets(K * 256 + 255) = RollSum(200, K * 256, K * 256 + 254)
        Next
    End Sub

    ' The program's CRC16Byte: reflected, polynomial &H8408, no final XOR; the seed differs per reply.
    Public Function Crc16(ByVal Data() As Byte, ByVal First As Integer, ByVal Count As Integer, ByVal Seed As Integer) As Integer
        Dim I, Bit, B As Integer
        Dim Crc As Integer = Seed
        For I = First To First + Count - 1
            B = Data(I)
            For Bit = 1 To 8
                If ((Crc Xor B) And 1) = 1 Then Crc = (Crc >> 1) Xor &H8408 Else Crc = Crc >> 1
                B >>= 1
            Next
        Next
        Return Crc
    End Function

    ' The selected preset's charge amps, as the program's LoadChargeAmpsVal decodes word 16.
    Public Function PresetAmps() As Double
        Dim Raw As Integer = (Presets(PStart(PresetIndex + 1) + 16) >> 4) And &H7FF
        If Raw = 0 Or Raw = &H7FF Then Return 1
        If Raw < 200 Then Return Raw * 0.005
        Return 1 + (Raw - 200) * 0.05
    End Function

    Public Function PresetChemistry() As Integer
        Return (Presets(PStart(PresetIndex + 1) + 29) >> 6) And 31
    End Function

End Module

' One charger on the link. Mode codes as the program shows them (MainForm.MasterViewerUpdate.vb): 0 waiting,
' 6 charging, 8 discharging, 9 monitoring, 30 slave mode, 99 safety code.
Public Class Channel
    Public Mode, StartMode, ErrorCode, CycleCount As Integer
    Public CellMv() As Double
    Public Amps, SetAmps As Double
    Public MahIn, MahOut, Seconds As Double
    Public Complete, GenerateFuel As Boolean
    ' Set by the Technical tab's commands: a manual PWM (-1: none, the PWM follows the amps), the
    ' discharge PWM, the balance-port PWMs and the flags word #2.
    Public Pwm As Integer = -1
    Public DschPwm, Flags2 As Integer
    Public BpPwm(7) As Integer
    ' Cell mV per amp-second, and the mV per amp the shown cell volts carry above the resting ones.
    Private Pace, Rise As Double
    ' The resistance measurement: each cell's voltage drop (mV) at the charge amps, taken 3 minutes
    ' into a charge that started below 75% fuel (MeasureAt, its Seconds; -1: none due) and reported
    ' until the next charge starts.
    Private VrMv(7) As Double
    Private VrAmps, MeasureAt As Double
    ' Modes still to run after the present one (a cycle discharges, then charges; a generate-fuel
    ' run charges first).
    Private NextModes As New List(Of Integer)
    Private LastTick As Long = Clock.ElapsedMilliseconds
    Private Shared Clock As Stopwatch = Stopwatch.StartNew()

    Public Sub New(ByVal Cells As Integer)
        Dim I As Integer
        ReDim CellMv(Cells - 1)
        For I = 0 To Cells - 1
            CellMv(I) = 3700 + (I Mod 3) * 3
        Next
    End Sub

    ' The front-panel buttons (Se + pack letter + this letter).
    Public Sub Button(ByVal Key As Char)
        If Key = "E"c Then
            ' Enter: stops a run or clears a safety code.
            Mode = 0
            ErrorCode = 0
            Amps = 0
            Complete = False
            GenerateFuel = False
            Exit Sub
        End If
        If Mode <> 0 Then Exit Sub
        Select Case Char.ToUpper(Key)
            Case "C"c : Start(0, 6)
            Case "D"c : Start(1, 8)
            Case "M"c : Start(2, 9)
            Case "Y"c : Start(3, 8, 6)
            Case "F"c
                ' Generate fuel: a charge at half the set current (cycle 1), a discharge of what it
                ' put in, a charge at the set current (cycle 2). The pack takes 5.5 mV/s at the set
                ' current and shows 80 mV of resistance rise there; the run lasts about 7 minutes.
                Start(0, 6, 8, 6)
                GenerateFuel = True
                CycleCount = 1
                Pace = 5.5 / SetAmps
                Rise = 80 / SetAmps
                SetAmps /= 2
        End Select
    End Sub

    ' The Technical tab's commands (Man + this letter): balance-port PWMs by pairs (1, 3, 5, 7),
    ' manual PWM, discharge PWM, cell count, flags; End and Reset go back to waiting, Reset also
    ' clears a safety code and the run's counts; Slave Mode is mode 30.
    Public Sub Manual(ByVal Key As Char, ByVal Word1 As Integer, ByVal Word2 As Integer)
        Dim I As Integer
        Select Case Key
            Case "1"c, "3"c, "5"c, "7"c
                I = AscW(Key) - AscW("1"c)
                BpPwm(I) = Word1 And &HFF
                BpPwm(I + 1) = Word2 And &HFF
            Case "P"c : Pwm = Word1
            Case "D"c : DschPwm = Word1
            Case "F"c : Flags2 = Word1
            Case "C"c
                I = CellMv.Length
                ReDim Preserve CellMv(Math.Max(1, Math.Min(8, Word1)) - 1)
                For I = I To CellMv.Length - 1
                    CellMv(I) = 3700
                Next
            Case "S"c : Mode = 30
            Case "E"c, "R"c
                Pwm = -1
                DschPwm = 0
                Flags2 = 0
                Array.Clear(BpPwm, 0, 8)
                Mode = 0
                Amps = 0
                If Key = "R"c Then
                    ErrorCode = 0
                    StartMode = 0
                    MahIn = 0
                    MahOut = 0
                    Seconds = 0
                    CycleCount = 0
                    Complete = False
                End If
        End Select
    End Sub

    Private Sub Start(ByVal How As Integer, ByVal ParamArray Modes() As Integer)
        StartMode = How
        Mode = Modes(0)
        NextModes = New List(Of Integer)(Modes)
        NextModes.RemoveAt(0)
        SetAmps = PresetAmps()
        MahIn = 0
        MahOut = 0
        Seconds = 0
        CycleCount = 0
        Complete = False
        GenerateFuel = False
        ' Cell mV per amp-second, so that a 1 A charge visibly moves the volts, and 80 mV of
        ' resistance rise at the set current.
        Pace = 2
        Rise = 80 / SetAmps
        LastTick = Clock.ElapsedMilliseconds
        If Mode = 6 Then NewCharge()
    End Sub

    Private Sub NewCharge()
        Array.Clear(VrMv, 0, 8)
        VrAmps = 0
        MeasureAt = If((CellMv.Min() - 3300) / 0.9 < 750, Seconds + 180, -1)
    End Sub

    ' Runs the charge model up to now.
    Public Sub Advance()
        Dim I As Integer
        Dim Now As Long = Clock.ElapsedMilliseconds
        Dim Dt As Double = (Now - LastTick) / 1000
        LastTick = Now
        If Complete Or (Mode <> 6 And Mode <> 8 And Mode <> 9) Then Exit Sub
        Seconds += Dt
        If Mode = 6 Then
            ' Current ramps up over 5 s and tapers once the highest cell shows 4.15 V at the set
            ' current (CV), so that it never shows more than 4.2 V.
            Amps = SetAmps * Math.Min(1, Seconds / 5)
            If InCV() Then Amps = Math.Min(Amps, SetAmps * (4200 - CellMv.Max()) / (50 + SetAmps * Rise))
            If MeasureAt >= 0 And Seconds >= MeasureAt Then
                ' Each cell's rise at these amps, with the cells' spread of the charge pace.
                MeasureAt = -1
                VrAmps = Amps
                For I = 0 To CellMv.Length - 1
                    VrMv(I) = Amps * Rise * (1 + I / 50)
                Next
            End If
            If Seconds > 5 And Amps < SetAmps / 10 Then NextMode()
            MahIn += Amps * Dt / 3.6
        ElseIf Mode = 8 Then
            Amps = -SetAmps
            If CellMv.Min() < 3300 Or (GenerateFuel And MahOut >= MahIn) Then NextMode()
            MahOut += SetAmps * Dt / 3.6
        End If
        For I = 0 To CellMv.Length - 1
            CellMv(I) = Math.Min(4200, CellMv(I) + Amps * Dt * Pace * (1 + I / 50))
        Next
    End Sub

    Private Function InCV() As Boolean
        Return CellMv.Max() + SetAmps * Rise > 4150
    End Function

    Private Sub NextMode()
        If NextModes.Count > 0 Then
            Mode = NextModes(0)
            NextModes.RemoveAt(0)
            SetAmps = PresetAmps()
            ' A charge starts a new cycle, its Ah in counted from 0.
            If Mode = 6 Then
                CycleCount += 1
                MahIn = 0
                NewCharge()
            End If
        Else
            Complete = True
        End If
        Amps = 0
    End Sub

    ' The 147 status bytes, at the offsets ConvertData reads (words high byte first).
    Public Function Status(ByVal Master As Boolean) As Byte()
        Dim P(146) As Byte
        Dim I, Flags As Integer
        Dim Ir As Double = Amps * Rise
        Dim PackV As Double = (CellMv.Sum() + Ir * CellMv.Length) / 1000
        Dim Secs As Integer = CInt(Math.Floor(Seconds))
        Put(P, 0, Version)
        For I = 0 To Math.Min(7, CellMv.Length - 1)
            Put(P, 2 + 2 * I, CInt((CellMv(I) + Ir) / 4550 * 65536))    ' x BADCMult (4.55 V) / 65536
        Next
        Put(P, 18, If(Pwm >= 0, Pwm, CInt(Math.Abs(Amps) * 100)))  ' PWM
        If Mode = 6 Then Put(P, 20, CInt(SetAmps * 600))          ' CSET, 600 per A
        Put(P, 22, 1200 * 16)                                    ' supply 12.00 V (x HADC / 4095 / 16)
        Put(P, 24, 1200)                                         ' supply volts x 100
        Put(P, 26, 1760)                                         ' CPU temperature, about 25 C
        If Secs < 64799 Then
            Put(P, 28, Secs)
        Else
            Put(P, 28, 64800 + Secs Mod 60)
            Put(P, 78, Secs \ 60)
        End If
        Put(P, 30, CInt(Amps * 600))                             ' amps ADC
        Put(P, 32, CInt(PackV * 100))                            ' battery + volts
        Put32(P, 34, CLng(MahIn * 2160))                          ' Ah in, 2160 per mAh
        Put(P, 38, CInt(Math.Max(0, Math.Min(1000, (CellMv.Min() - 3300) / 0.9))))  ' fuel x 10
        Put(P, 42, CInt(Amps * 600))                             ' average amps
        Flags = 0
        If GenerateFuel Then Flags = Flags Or (1 << 5)
        If Complete Then Flags = Flags Or (1 << 8)
        If VrAmps > 0 Then Flags = Flags Or (1 << 12)            ' ShowVR: resistances measured
        Put(P, 44, Flags)
        Put(P, 46, Flags2 Or If(Mode = 8, 1 << 1, 0))            ' flags #2, bit 1 discharge enabled
        For I = 0 To 7
            Put(P, 52 + 2 * I, CInt(VrMv(I) / 4550 * 4095 * 8))  ' cell voltage drops (x BADCMult / 4095 / 8)
        Next
        Put(P, 68, CInt(VrAmps * 600))                           ' amps of the measurement
        Put(P, 74, CInt((CellMv.Max() + Ir) / 4550 * 4095 * 16)) ' highest cell volts
        Flags = 1 << 5                                           ' preset good
        If Mode = 6 And InCV() Then Flags = Flags Or (1 << 4)     ' CV stage
        If Master And LogLength > 0 Then Flags = Flags Or (1 << 15)   ' safety codes logged
        Put(P, 76, Flags)
        Put(P, 80, CInt(Math.Abs(PackV * Amps) / 12 * 150))      ' supply amps x 150
        Put(P, 82, CInt(PackV * 1600))                           ' battery + average volts
        Put32(P, 84, CLng(MahOut * 2160))                         ' Ah out
        If Mode = 8 Then Put(P, 92, CInt(SetAmps * 600))          ' DSET
        Put(P, 94, DschPwm)
        Put(P, 104, 1200)                                        ' supply at start
        Put(P, 114, 0)                                           ' VROffset: no lead resistance
        Put(P, 116, CInt(Amps * 600))                            ' slow average amps
        Put(P, 118, CInt(If(Mode = 6, SetAmps, PresetAmps()) * 600))   ' charge amps: the charge's, else the preset's
        If Master Then Put(P, 120, SlaveMask)
        For I = 0 To 7
            P(124 + I) = BpPwm(I)                                ' balance-port PWMs
        Next
        P(132) = CellMv.Length
        P(133) = Mode
        P(134) = ErrorCode
        P(135) = PresetChemistry()
        P(136) = 1                                               ' parallel packs
        P(137) = PresetIndex
        P(142) = CycleCount
        P(144) = StartMode
        Return P
    End Function

    Private Shared Sub Put(ByVal P() As Byte, ByVal At As Integer, ByVal Value As Integer)
        P(At) = (Value >> 8) And &HFF
        P(At + 1) = Value And &HFF
    End Sub

    Private Shared Sub Put32(ByVal P() As Byte, ByVal At As Integer, ByVal Value As Long)
        Put(P, At, CInt((Value >> 16) And &HFFFF))
        Put(P, At + 2, CInt(Value And &HFFFF))
    End Sub

End Class
