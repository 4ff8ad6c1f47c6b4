Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports NordaVo

''' <summary>
''' The charger stand-in (stubs/charger) on a pseudo-terminal, brought up by
''' "stubs/run.sh --stand-in-only" for the tests of one class and stopped after them. The test
''' process itself opens the port, so it must run with the serial-line shim preloaded:
''' LD_PRELOAD=&lt;repo&gt;/stubs/build/ptyshim.so (.ci/run builds and preloads it).
''' </summary>
Public Class ChargerLine
    Implements IDisposable

    Public ReadOnly Port As String = Path.Combine(Path.GetTempPath(), "nordavo-charger-tests-" & Process.GetCurrentProcess().Id)
    Private ReadOnly Script As String
    ' A good status frame saves its port as the program's last good port; the user's is put back.
    Private ReadOnly LastGoodPort As String = GetSetting(MainForm.RegTitle, "config", "Last Good Viewer Serial Port", "")

    Public Sub New()
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do While Folder IsNot Nothing AndAlso Not File.Exists(Path.Combine(Folder, "stubs", "run.sh"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        If Folder Is Nothing Then Throw New InvalidOperationException("stubs/run.sh not found above " & AppDomain.CurrentDomain.BaseDirectory)
        Script = Path.Combine(Folder, "stubs", "run.sh")
        If InStr(Environment.GetEnvironmentVariable("LD_PRELOAD") & "", "ptyshim") = 0 Then
            Throw New InvalidOperationException("The charger tests open a pseudo-terminal with Mono's SerialPort: " &
                "run them with LD_PRELOAD=" & Path.Combine(Folder, "stubs", "build", "ptyshim.so") &
                " (built by bash stubs/run.sh --build), as .ci/run does.")
        End If
        Assert.Equal(Port, RunScript("--stand-in-only", "--port", Port))
    End Sub

    Private Function RunScript(ByVal ParamArray Args() As String) As String
        Dim Info As New ProcessStartInfo("bash", """" & Script & """ " & String.Join(" ", Args))
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        ' The shim is for the process that opens the port, not for the builds and the stand-in.
        Info.EnvironmentVariables.Remove("LD_PRELOAD")
        Using Script As Process = Process.Start(Info)
            Dim Output As String = Script.StandardOutput.ReadToEnd()
            Script.WaitForExit()
            If Script.ExitCode <> 0 Then Throw New InvalidOperationException("stubs/run.sh " & String.Join(" ", Args) & " failed")
            Return Output.Trim()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        RunScript("--stop", "--port", Port)
        If LastGoodPort = "" Then
            If GetSetting(MainForm.RegTitle, "config", "Last Good Viewer Serial Port", "") <> "" Then
                DeleteSetting(MainForm.RegTitle, "config", "Last Good Viewer Serial Port")
            End If
        Else
            SaveSetting(MainForm.RegTitle, "config", "Last Good Viewer Serial Port", LastGoodPort)
        End If
    End Sub

End Class

''' <summary>
''' The program's own serial code against the charger stand-in: openport with its speed probe,
''' DoWork's status poll and start command, ConvertData, ReadPresetSegments and
''' SavePresetSegments. The stand-in starts with 4 cells at about 3.7 V, 25 user presets of 1 A,
''' preset 1 selected and waiting (mode 0). Private members are reached through reflection.
''' </summary>
<Collection("MainForm")>
Public Class ChargerLinkTests
    Implements IClassFixture(Of ChargerLine)

    Private ReadOnly Line As ChargerLine

    Public Sub New(ByVal Line As ChargerLine)
        Me.Line = Line
    End Sub

    ''' <summary>
    ''' A main form with its port opened on the stand-in by openport, as the program opens a port.
    ''' </summary>
    Private Function Connect() As MainForm
        Dim F As New MainForm()
        Run(F, "openport", Line.Port)
        Assert.True(CType(Member(F, "SerialPort1"), IO.Ports.SerialPort).IsOpen)
        ' The echo of the last speed probe may still be on its way; the next command drains it.
        Threading.Thread.Sleep(500)
        Return F
    End Function

    Friend Shared Sub Disconnect(ByVal F As MainForm)
        ' An empty port name only closes the port.
        Run(F, "openport", "")
        F.Dispose()
    End Sub

    ''' <summary>
    ''' One status poll by DoWork, decoded by ConvertData as the next Timer1 tick does. With
    ''' NoDataCNT at NoDataMAX, DoWork loads no presets or options and polls.
    ''' </summary>
    Friend Shared Sub Poll(ByVal F As MainForm)
        F.NoDataCNT = F.NoDataMAX
        Run(F, "DoWork")
        Assert.Equal(CShort(0), F.SlaveRecievedNum)
        Run(F, "ConvertData", CShort(0))
    End Sub

    <Fact>
    Public Sub StatusPollIsDecoded()
        Dim F As MainForm = Connect()
        Try
            Poll(F)
            Assert.True(F.ChargerFound(0))
            Assert.Equal(336, F.FirmVersion(0))
            Assert.Equal(CShort(4), F.CH1CELLS(0))
            Assert.Equal(CShort(0), F.Mode(0))
            ' About 3.7 V per cell: 3.7 / 4.55 x 65536 = 53290 counts.
            Assert.InRange(F.B1AvgADC(0), 53200, 53400)
            Assert.InRange(F.B4AvgADC(0), 53200, 53400)
            Assert.Equal(0, F.B5AvgADC(0))
            Assert.Equal(12.0, CDbl(MainForm.SupplyVolts(0)), 2)
            Assert.Equal(CShort(1), MainForm.Preset(0))
            Assert.Equal(0, CInt(Member(F, "BadFrames")))
            Assert.Equal(0, CInt(Member(F, "BadFramesCRC")))
        Finally
            Disconnect(F)
        End Try
    End Sub

    <Fact>
    Public Sub PresetsAreReadAndWrittenBack()
        Dim F As MainForm = Connect()
        Try
            Poll(F)
            Assert.True(F.ReadPresetSegments())
            Assert.Equal(1000.0F, F.LoadChargeAmpsVal(2))
            Assert.True(F.ValidPresetChecksum(2, False))

            ' Preset 2 to 2.5 A, with the checksums UPDATE computes, written to the charger.
            F.SaveChargeAmpsVal(2, 2.5F)
            F.SaveAllChecksums()
            Assert.True(F.SavePresetSegments())

            ' Reading back replaces the local copy with the charger's.
            F.SaveChargeAmpsVal(2, 1.0F)
            Assert.True(F.ReadPresetSegments())
            Assert.Equal(2500.0F, F.LoadChargeAmpsVal(2))
            Assert.True(F.ValidPresetChecksum(2, False))

            F.SaveChargeAmpsVal(2, 1.0F)
            F.SaveAllChecksums()
            Assert.True(F.SavePresetSegments())
        Finally
            Disconnect(F)
        End Try
    End Sub

    <Fact>
    Public Sub StartCommandChangesTheMode()
        Dim F As MainForm = Connect()
        Try
            Poll(F)
            Assert.Equal(CShort(0), F.Mode(0))

            ' The START window's Charge button: DoWork sends it as "Se" + pack code + C or c.
            Dim StartWin As Object = Member(F, "StartWin")
            StartWin.Command = 1S
            Run(F, "DoWork")
            Assert.Equal(CShort(0), CShort(StartWin.Command))

            Poll(F)
            Assert.Equal(CShort(6), F.Mode(0))
            Assert.Equal(CShort(0), F.StartMode(0))
            Threading.Thread.Sleep(1500)
            Poll(F)
            Assert.True(F.AvgAmps(0) > 0, "charge amps " & F.AvgAmps(0))
            Assert.True(F.AHSUMIN(0) > 0, "charged " & F.AHSUMIN(0))

            ' STOP sends Enter.
            MainForm.EnterButtonNow = True
            Run(F, "DoWork")
            Poll(F)
            Assert.Equal(CShort(0), F.Mode(0))
        Finally
            ' Leaves the stand-in waiting for the other tests.
            MainForm.EnterButtonNow = True
            Run(F, "DoWork")
            Disconnect(F)
        End Try
    End Sub

    ''' <summary>
    ''' A stand-in channel's status frame 3 minutes into a 1 A charge from below 75% fuel, decoded by
    ''' ConvertData: each cell's resistance is the stand-in's rise, 80 mV at the set amps, with its
    ''' cells' spread; ConvertData takes an eighth off the top cell's. The charge amps, x 600, are what
    ''' the preset's second line shows (PresetNameL2AutoTextRAM).
    ''' </summary>
    <Fact>
    Public Sub ChargeReportsTheCellResistances()
        Dim Ch As New Charger.Channel(4)
        Ch.Button("C"c)
        Ch.Seconds = 180
        Ch.Advance()
        Dim Frame() As Byte = Ch.Status(True)
        Using F As New MainForm()
            For I = 0 To 146
                MainForm.MSInBytes(0, I) = Frame(I)
            Next
            ' The cell count is read after the resistances, so the second frame knows the top cell.
            Run(F, "ConvertData", 0S)
            Run(F, "ConvertData", 0S)
            Assert.Equal(600.0F, MainForm.ManualRenrafenAmps(0))
            Assert.True(F.ShowVR(0))
            Assert.Equal(0.0F, F.VROffset(0))
            Assert.Equal(80.0, F.mOhm1(0), 0.1)
            Assert.Equal(81.6, F.mOhm2(0), 0.1)
            Assert.Equal(83.2, F.mOhm3(0), 0.1)
            Assert.Equal(84.8 * 7 / 8, F.mOhm4(0), 0.1)
        End Using
    End Sub

End Class
