Imports System.IO
Imports System.Reflection
Imports NordaVo

''' <summary>
''' The shipped data files (src/Factory Defaults, copied next to the program) read at start-up and
''' written to the charger stand-in by the program's own Factory Restore and Update Library code.
''' The stand-in starts with 25 plain user presets of 1 A; the shipped ones are three example presets
''' and empty slots, so a restore visibly changes what the stand-in holds.
''' </summary>
<Collection("MainForm")>
Public Class FactoryRestoreTests
    Implements IClassFixture(Of ChargerLine)

    Private ReadOnly Line As ChargerLine
    ' The program's working folder: the data files are copied there with their folders.
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
    Private Shared BoxesClosed As Integer

    Public Sub New(ByVal Line As ChargerLine)
        Me.Line = Line
    End Sub

    ' Under Mono a message box is a form; this timer, ticking inside the box's modal loop, closes
    ' it as a user pressing OK would, and counts it.
    Private Shared Function CloseMessageBoxes() As Timer
        Dim T As New Timer()
        T.Interval = 200
        AddHandler T.Tick, Sub(sender As Object, e As EventArgs)
                               Dim Open As New List(Of Form)
                               For Each W As Form In Application.OpenForms
                                   Open.Add(W)
                               Next
                               For Each W As Form In Open
                                   If W.GetType().Name.Contains("MessageBox") Then
                                       BoxesClosed += 1
                                       W.Close()
                                   End If
                               Next
                           End Sub
        T.Start()
        Return T
    End Function

    ''' <summary>
    ''' The main form loaded with the shipped files in its working folder, its own poll stopped,
    ''' and its port opened on the stand-in.
    ''' </summary>
    Private Function Connect() As MainForm
        Dim F As New MainForm()
        F.LibraryDirectory = Folder
        F.Show()
        Application.DoEvents()
        CType(Member(F, "Timer1"), Timer).Enabled = False
        Run(F, "openport", Line.Port)
        Threading.Thread.Sleep(500)
        F.NoDataCNT = F.NoDataMAX
        Run(F, "DoWork")
        Run(F, "ConvertData", CShort(0))
        Return F
    End Function

    Private Shared Sub Disconnect(ByVal F As MainForm)
        Run(F, "openport", "")
        F.Dispose()
    End Sub

    ' The program's PStart (Module1): the first row of preset P; each segment of 5 presets ends in a
    ' checksum row.
    Private Shared Function PStart(ByVal P As Integer) As Integer
        Return (P - 1) * 51 + (P - 1) \ 5
    End Function

    ' The charger's presets (read back into PresetData) against the file's, loaded by the program.
    Private Shared Sub AssertChargerHolds(ByVal F As MainForm, ByVal FileName As String, ByVal First As Short, ByVal Last As Short)
        Dim I, J As Integer
        Assert.True(F.LoadPresetToTemp(FileName, First))
        For I = PStart(First) To PStart(Last + 1) - 1
            For J = 0 To 15
                Assert.True(MainForm.PresetTemp(I, J) = MainForm.PresetData(I, J), "row " & I & " bit " & J)
            Next
        Next
    End Sub

    <Fact>
    Public Sub StartUpAndFactoryRestoreUseTheShippedFiles()
        Dim Closer As Timer = CloseMessageBoxes()
        Dim F As MainForm = Nothing
        Dim I As Integer
        Try
            BoxesClosed = 0
            F = Connect()
            ' Start-up shows the example presets without a message.
            Assert.True(F.StartWithPresets())
            Assert.Equal(0, BoxesClosed)

            Assert.True(F.ReadPresetSegments())
            Assert.Equal(1000.0F, F.LoadChargeAmpsVal(1))

            Run(F, "FactoryRestoreAll")
            ' Only the closing "has been Factory Restored" box.
            Assert.Equal(1, BoxesClosed)

            Assert.True(F.ReadPresetSegments())
            AssertChargerHolds(F, Path.Combine(Folder, "Factory Defaults", "Factory Default User Presets.PB8"), 1, 25)
            AssertChargerHolds(F, Path.Combine(Folder, "Factory Defaults", "Factory Default Library Presets.LB8"), 26, 75)

            Assert.True(F.ReadInfoSegments())
            Dim Charger(31) As Integer
            For I = 0 To 31
                Charger(I) = MainForm.EEPROM(64 + I)
            Next
            Assert.True(F.LoadFileToOptions(Path.Combine(Folder, "Factory Defaults", "Factory Default Options.8OP"), True))
            For I = 0 To 31
                Assert.Equal(MainForm.EEPROM(64 + I), Charger(I))
            Next
        Finally
            Closer.Stop()
            If F IsNot Nothing Then Disconnect(F)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateLibraryWritesTheShippedLibrary()
        Dim Closer As Timer = CloseMessageBoxes()
        Dim F As MainForm = Nothing
        Try
            F = Connect()
            ' Library preset 26 changed on the charger first.
            Assert.True(F.ReadPresetSegments())
            F.SaveChargeAmpsVal(26, 2.5F)
            F.SaveAllChecksums()
            Assert.True(F.SavePresetSegments())

            BoxesClosed = 0
            Run(F, "FactoryRestoreLibrary")
            Assert.Equal(1, BoxesClosed)

            Assert.True(F.ReadPresetSegments())
            AssertChargerHolds(F, Path.Combine(Folder, "Factory Defaults", "Factory Default Library Presets.LB8"), 26, 75)
        Finally
            Closer.Stop()
            If F IsNot Nothing Then Disconnect(F)
        End Try
    End Sub

End Class
