' Charger stand-in (a plain stand-in for the charger device, which can't be had here): a console
' program on the far end of the program's serial line, a pseudo-terminal (stubs/run.sh makes it).
' It reads the commands the program sends and answers each one with the reply length, header,
' acknowledge value or CRC the program checks, every reply computed from the device state
' (Device.vb) and from what was sent. Bytes that are no command (the speed probe, the firmware
' update) are echoed, with "P" after every 2048 bytes of firmware, until a pause ends the run.
'
'   mono Charger.exe <pty path> [--cells N] [--slaves N] [--safety-code N] [--bad-crc N] [--presets FILE] [--options FILE]
'
'   --cells N        cells on the master and on every expansion charger (1 to 8, default 4)
'   --slaves N       expansion chargers 1 to N on the link (default 0)
'   --safety-code N  starts with safety code N shown and in the log
'   --bad-crc N      sends the Nth status frame once with a wrong CRC
'   --presets FILE   starts with the presets of a program's preset file (.PB8 from preset 1,
'                    .LB8 from preset 26) in place of the plain ones it holds otherwise
'   --options FILE   starts with the options words of a program's options file (.8OP)
'
' One line per command goes to standard output.
Imports System.IO

Module Charger

    ' The commands, matched at the start of the unused input: "#" is a channel byte (0 to 15),
    ' "?" any byte. The first pattern that matches, or could still match, wins.
    Private ReadOnly Commands() As String = {"RamD?", "RamE?", "HamD?", "HamE?", "Ram#", "Ham#",
        "Prst", "PrsI", "ErsP", "ErsC", "WrtP", "wrtP", "WrtC", "wrtC", "SelP?", "Se??", "Man?#????"}
    ' A gap this long (ms) ends an echoed run and drops an unfinished command.
    Private Const Pause As Integer = 50

    Private Line As FileStream
    Private Pending As New List(Of Byte)
    ' Bytes echoed in the present run, or -1 outside a run.
    Private EchoRun As Integer = -1
    Private BadCrcFrame, FramesSent As Integer

    Sub Main(ByVal Args() As String)
        Dim I As Integer
        Dim Cells As Integer = 4
        Dim Slaves As Integer = 0
        Dim SafetyCode As Integer = 0
        Dim PresetFile As String = ""
        Dim OptionFile As String = ""
        Dim Buffer(8191) As Byte
        Dim Count As Integer
        Dim LastData As Long
        Dim Clock As Stopwatch = Stopwatch.StartNew()

        If Args.Length < 1 Then
            Console.Error.WriteLine("usage: mono Charger.exe <pty path> [--cells N] [--slaves N] [--safety-code N] [--bad-crc N] [--presets FILE] [--options FILE]")
            Environment.Exit(2)
        End If
        For I = 1 To Args.Length - 2 Step 2
            Select Case Args(I)
                Case "--cells" : Cells = Math.Max(1, Math.Min(8, CInt(Args(I + 1))))
                Case "--slaves" : Slaves = Math.Max(0, Math.Min(15, CInt(Args(I + 1))))
                Case "--safety-code" : SafetyCode = CInt(Args(I + 1))
                Case "--bad-crc" : BadCrcFrame = CInt(Args(I + 1))
                Case "--presets" : PresetFile = Args(I + 1)
                Case "--options" : OptionFile = Args(I + 1)
            End Select
        Next
        Device.Setup(Cells, Slaves, SafetyCode)
        If PresetFile <> "" Then Device.LoadPresets(PresetFile)
        If OptionFile <> "" Then Device.LoadOptions(OptionFile)

        ' The script has set the line raw (stty); a buffer of 1 makes every read and write direct.
        Line = New FileStream(Args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        If PresetFile <> "" Then Console.WriteLine("presets from " & PresetFile)
        Console.WriteLine("charger stand-in on " & Args(0))

        Do
            Count = Line.Read(Buffer, 0, Buffer.Length)
            If Count <= 0 Then
                Threading.Thread.Sleep(Pause)
                Continue Do
            End If
            If Clock.ElapsedMilliseconds - LastData > Pause Then
                EndRun()
                Pending.Clear()
            End If
            LastData = Clock.ElapsedMilliseconds
            For I = 0 To Count - 1
                Pending.Add(Buffer(I))
            Next
            Answer()
        Loop
    End Sub

    ' Answers every complete command in Pending, leaving an unfinished one for later.
    Private Sub Answer()
        Dim Length As Integer
        Dim Command() As Byte
        Do While Pending.Count > 0
            If EchoRun >= 0 Then
                Echo()
                Exit Sub
            End If
            Length = CommandLength()
            If Length = 0 Or Length > Pending.Count Then Exit Sub
            If Length < 0 Then
                EchoRun = 0
            Else
                Command = Pending.GetRange(0, Length).ToArray()
                Pending.RemoveRange(0, Length)
                Reply(Command)
            End If
        Loop
    End Sub

    ' The whole length of the command at the start of Pending, 0 while it can't be told yet, or
    ' -1 when no command starts there.
    Private Function CommandLength() As Integer
        Dim Pattern As String
        Dim I As Integer
        Dim Fits As Boolean
        For Each Pattern In Commands
            Fits = True
            For I = 0 To Math.Min(Pattern.Length, Pending.Count) - 1
                If Pattern(I) = "#"c Then
                    If Pending(I) > 15 Then Fits = False
                ElseIf Pattern(I) <> "?"c Then
                    If Pending(I) <> Asc(Pattern(I)) Then Fits = False
                End If
            Next
            If Fits Then
                If Pending.Count < Pattern.Length Then Return 0
                If Pattern.EndsWith("rtP") Then Return 4 + 7680
                If Pattern.EndsWith("rtC") Then Return 4 + 64
                Return Pattern.Length
            End If
        Next
        Return -1
    End Function

    Private Sub Reply(ByVal Command() As Byte)
        Dim Tag As String = Text.Encoding.ASCII.GetString(Command, 0, 4)
        Dim Ch As Integer = Command(Command.Length - 1)
        Dim Out As New List(Of Byte)
        Dim I As Integer

        Select Case Tag.Substring(1)
            Case "amD"
                ' The log comes back under "RamD" even when "HamD" was asked.
                Out.AddRange(Text.Encoding.ASCII.GetBytes("RamD"))
                Out.Add(Ch)
                Out.AddRange(SafetyLog)
                AddCrc(Out, 5, 926)
                Log("RamD " & Ch & ": safety-code log, " & LogLength & " bytes used")
            Case "amE"
                Array.Clear(SafetyLog, 0, SafetyLog.Length)
                LogLength = 0
                Out.AddRange(Command)
                Add16(Out, 1538)
                Log("RamE " & Ch & ": safety-code log deleted")
            Case "rst"
                Out.AddRange(Command)
                For I = 0 To 3839
                    Add16(Out, Presets(I))
                Next
                AddCrc(Out, 4, 6372)
                Log("Prst: presets sent")
            Case "rsI"
                Out.AddRange(Command)
                For I = 0 To 127
                    Add16(Out, Options(I))
                Next
                AddCrc(Out, 4, 834)
                Log("PrsI: options sent")
            Case "rsP"
                For I = 0 To 3839
                    Presets(I) = &HFFFF
                Next
                Out.AddRange(Command)
                Add16(Out, 8731)
                Log("ErsP: presets erased")
            Case "rsC"
                For I = 64 To 95
                    Options(I) = &HFFFF
                Next
                Out.AddRange(Command)
                Add16(Out, 3332)
                Log("ErsC: options erased")
            Case "rtP"
                ' Words arrive low byte first; the reply echoes them and adds their CRC.
                For I = 0 To 3839
                    Presets(I) = Command(4 + 2 * I) + 256 * Command(5 + 2 * I)
                Next
                Out.AddRange(Command)
                AddCrc(Out, 4, 1233)
                Log(Tag & ": presets written")
            Case "rtC"
                For I = 0 To 31
                    Options(64 + I) = Command(4 + 2 * I) + 256 * Command(5 + 2 * I)
                Next
                Out.AddRange(Command)
                AddCrc(Out, 4, 245)
                Log(Tag & ": options written")
            Case "elP"
                If Ch < 75 Then PresetIndex = Ch
                Out.AddRange(Command)
                Add16(Out, Crc16(Command, 4, 1, &H1114))
                Log("SelP: preset " & (Ch + 1) & " selected")
            Case Else
                If Tag.StartsWith("Man") Then
                    ' A Technical tab command: a letter, the channel and two words.
                    Ch = Command(4)
                    Channels(Ch).Manual(Tag(3), Command(5) * 256 + Command(6), Command(7) * 256 + Command(8))
                    Out.AddRange(Command)
                    Add16(Out, Crc16(Command, 4, 5, 1500))
                    Log(Tag & " " & Ch & ": " & (Command(5) * 256 + Command(6)) & " " & (Command(7) * 256 + Command(8)) & ", mode " & Channels(Ch).Mode)
                ElseIf Tag.StartsWith("Se") Then
                    ' A button reaches every charger on the link.
                    For I = 0 To 15
                        If I = 0 Or (SlaveMask And (1 << I)) <> 0 Then Channels(I).Button(Tag(3))
                    Next
                    Out.AddRange(Command)
                    Add16(Out, 1500)
                    Log(Tag & ": button " & Tag(3) & ", mode " & Channels(0).Mode)
                Else
                    ' Ram or Ham and a channel: its status frame.
                    Channels(Ch).Advance()
                    Out.AddRange(Command)
                    Out.AddRange(Channels(Ch).Status(Ch = 0))
                    AddCrc(Out, 4, 2342)
                    FramesSent += 1
                    If FramesSent = 1 Then Log(Tag.Substring(0, 3) & " " & Ch & ": first status frame")
                    If FramesSent = BadCrcFrame Then
                        Out(Out.Count - 1) = Out(Out.Count - 1) Xor &HFF
                        Log(Tag.Substring(0, 3) & " " & Ch & ": status frame " & FramesSent & " sent with a wrong CRC")
                    End If
                End If
        End Select
        Send(Out.ToArray())
    End Sub

    ' Echoes Pending, with "P" after each 2048 bytes of the run (a firmware block taken).
    Private Sub Echo()
        Dim Out As New List(Of Byte)
        Dim B As Byte
        For Each B In Pending
            Out.Add(B)
            EchoRun += 1
            If EchoRun Mod 2048 = 0 Then Out.Add(Asc("P"))
        Next
        Pending.Clear()
        Send(Out.ToArray())
    End Sub

    Private Sub EndRun()
        If EchoRun > 0 Then Log("echoed " & EchoRun & " bytes, " & (EchoRun \ 2048) & " blocks taken")
        EchoRun = -1
    End Sub

    Private Sub Add16(ByVal Out As List(Of Byte), ByVal Value As Integer)
        Out.Add((Value >> 8) And &HFF)
        Out.Add(Value And &HFF)
    End Sub

    ' Appends the CRC (high byte first) of Out from byte First to the end.
    Private Sub AddCrc(ByVal Out As List(Of Byte), ByVal First As Integer, ByVal Seed As Integer)
        Add16(Out, Crc16(Out.ToArray(), First, Out.Count - First, Seed))
    End Sub

    Private Sub Send(ByVal Data() As Byte)
        Line.Write(Data, 0, Data.Length)
        Line.Flush()
    End Sub

    Private Sub Log(ByVal Text As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & Text)
    End Sub

End Module
