Imports System.Reflection
Imports System.Runtime.Serialization
Imports NordaVo

''' <summary>
''' Live status and slaves (MainForm.Link.vb, MainForm.Constants.vb). The members are Private, so
''' they are reached through reflection.
''' </summary>
<Collection("MainForm")>
Public Class LinkTests


    ''' <summary>
    ''' Module1.CRC16Byte (Friend) over Frame(First..Last), as DoWork checks a status frame.
    ''' </summary>
    Private Shared Function Crc(ByVal Frame() As Byte, ByVal First As Integer, ByVal Last As Integer, ByVal Init As Integer) As Integer
        Dim CrcByte As MethodInfo = GetType(MainForm).Assembly.GetType("NordaVo.Module1").GetMethod("CRC16Byte", Flags)
        Dim Args() As Object = {0, Init}
        For I As Integer = First To Last
            Args(0) = CInt(Frame(I))
            CrcByte.Invoke(Nothing, Args)
        Next
        Return CInt(Args(1))
    End Function

    <Fact>
    Public Sub NextSlaveFollowsTheSlavesFoundMask()
        ' NextSlave uses no instance state, so the form is not constructed.
        Dim F As MainForm = CType(FormatterServices.GetUninitializedObject(GetType(MainForm)), MainForm)
        GC.SuppressFinalize(F)
        Dim Saved As Integer = MainForm.SlavesFound(0)
        Try
            ' Expansion channels 2 and 5; bit 0 is not a channel.
            MainForm.SlavesFound(0) = &H25
            Dim Order As New List(Of Short)
            Dim Chan As Short = 0
            For I As Integer = 1 To 6
                Chan = CShort(Run(F, "NextSlave", Chan, True))
                Order.Add(Chan)
            Next
            Assert.Equal(New Short() {2, 5, 0, 2, 5, 0}, Order.ToArray())

            ' Without ReadAll only the expansion channels take turns.
            Assert.Equal(CShort(2), CShort(Run(F, "NextSlave", CShort(0), False)))
            Assert.Equal(CShort(5), CShort(Run(F, "NextSlave", CShort(2), False)))
            Assert.Equal(CShort(2), CShort(Run(F, "NextSlave", CShort(5), False)))
            Assert.Equal(2, CInt(Run(F, "CountSlaves")))

            ' No expansion charger: the poll stays on the master.
            MainForm.SlavesFound(0) = 0
            Assert.Equal(CShort(0), CShort(Run(F, "NextSlave", CShort(0), True)))
            Assert.Equal(CShort(0), CShort(Run(F, "NextSlave", CShort(3), False)))
        Finally
            MainForm.SlavesFound(0) = Saved
        End Try
    End Sub

    <Fact>
    Public Sub StatusFrameDecodesToCellAndSupplyVolts()
        Const Cell1ADC As Integer = 48000
        Const SupplyRaw As Integer = 1200
        Dim F As New MainForm()
        Try
            ' "Ram" + channel 0 + 147 payload bytes + CRC, payload byte k at frame byte k + 4.
            Dim Frame(1000) As Byte
            Frame(0) = Asc("R") : Frame(1) = Asc("a") : Frame(2) = Asc("m") : Frame(3) = 0
            Frame(4 + 0) = 1 : Frame(4 + 1) = &H50                       ' firmware 336
            For Cell As Integer = 0 To 3                                ' cells 1-4, cells 5-8 unused
                Frame(4 + 2 + Cell * 2) = CByte(Cell1ADC \ 256)
                Frame(4 + 3 + Cell * 2) = CByte(Cell1ADC Mod 256)
            Next
            Frame(4 + 24) = CByte(SupplyRaw \ 256) : Frame(4 + 25) = CByte(SupplyRaw Mod 256)
            Frame(4 + 132) = 4                                          ' cells
            Frame(4 + 133) = 6                                          ' mode: charging
            Dim Check As Integer = Crc(Frame, 4, 150, 2342)
            Frame(151) = CByte(Check \ 256) : Frame(152) = CByte(Check Mod 256)

            ' The checks and the copy DoWork makes before the timer calls ConvertData.
            Assert.Equal(Check, Frame(151) * 256 + Frame(152))
            For W As Integer = 0 To 172
                MainForm.MSInBytes(0, W) = Frame(4 + W)
            Next
            ' The first frame sets Mode; cells read in mode 0 are blanked, so decode twice.
            Run(F, "ConvertData", CShort(0))
            Run(F, "ConvertData", CShort(0))

            Dim CellMilliVolts As Single = CSng(GetType(MainForm).GetField("MAXCELLDEC", Flags).GetValue(Nothing))
            Dim Expected As Single = CSng(Int(Cell1ADC * CellMilliVolts / 65536) / 1000)
            Assert.Equal(Expected, F.B1Volts(0))
            Assert.Equal(3.332F, F.B1Volts(0))
            Assert.Equal(3.332F, F.B4Volts(0))
            Assert.Equal(0.0F, F.B5Volts(0))
            Assert.Equal(12.0, MainForm.SupplyVolts(0), 3)
            Assert.Equal(CShort(6), F.Mode(0))
            Assert.Equal(336, F.FirmVersion(0))
        Finally
            F.Dispose()
        End Try
    End Sub

End Class
