Imports System.IO
Imports System.Reflection
Imports NordaVo

''' <summary>
''' Graph recording and graph files (MainForm.Recording.vb). The members are Private, so they are
''' reached through reflection.
''' </summary>
<Collection("MainForm")>
Public Class RecordingTests

    <Fact>
    Public Sub RecordSaveAndOpenGiveTheSameRows()
        Dim F As New MainForm()
        ' The temporary file is deleted before saving so that the File.Exists check shows SaveData
        ' wrote it.
        Dim FName As String = Path.Combine(Path.GetTempPath(), "RecordingTest.CP8")
        ' Opening a graph remembers it as the user's last graph file; the user's is put back.
        Dim LastFile As String = GetSetting(MainForm.RegTitle, "config", "Data File2", "")
        Try
            Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
            ' Clearing and then accepting commits the deletions, so HasChanges after SaveData
            ' reflects only what the save left pending.
            DS.Clear()
            DS.AcceptChanges()
            ' Mode 6 is the mode the status-frame test decodes as charging, and it is read back
            ' from the reloaded row.
            F.Mode(0) = 6
            F.CH1CELLS(0) = 2
            ' Three rows with seconds 10, 20 and 30; AHSUMIN rises by 2160000 per row, so the last
            ' row's 6480000 must load back as AhrIN 3.0.
            For I As Integer = 1 To 3
                F.ChargeSEC(0) = I * 10
                F.B1Volts(0) = 3.9F + I / 100.0F
                F.AHSUMIN(0) = I * 2160000.0F
                Run(F, "OutputLine")
            Next
            ' The last voltage is kept as the Single the form holds (3.9F + 3 / 100.0F), so the
            ' check after reloading needs no rounding tolerance.
            Dim Volts As Single = F.B1Volts(0)
            Run(F, "AttachChargeInfo")
            Assert.Equal(3, DS.Data.Rows.Count)
            Assert.Equal(1, DS.Info.Rows.Count)

            File.Delete(FName)
            MainForm.DFile = FName
            ' Because DFile is set first, SaveData writes to the temporary path instead of the
            ' user's graph file.
            Run(F, "SaveData", False)
            Assert.True(File.Exists(FName))
            Assert.False(DS.HasChanges())

            F.OpenGraph(FName)
            ' Timer1 is switched off right after OpenGraph so that its ticks can't alter the
            ' loaded rows while they are checked.
            CType(Member(F, "Timer1"), Timer).Enabled = False
            Assert.Equal(3, DS.Data.Rows.Count)
            Assert.Equal(30, DS.Data(2).SecTimer)
            Assert.Equal(Volts, DS.Data(2).Cell1Volts)
            Assert.Equal(3.0F, DS.Data(2).AhrIN)
            Assert.Equal(CShort(6), DS.Data(2).Mode)
            Assert.Equal(1, DS.Info.Rows.Count)
            Assert.Equal(102, DS.Info(0).PresetData.Length)
        Finally
            ' The user's last graph file is put back in the Finally block, even when an assertion
            ' fails.
            SaveSetting(MainForm.RegTitle, "config", "Data File2", LastFile)
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CompressXMLAndUnCompressXMLGiveTheFileBack()
        Dim F As New MainForm()
        Dim Src As String = Path.Combine(Path.GetTempPath(), "RecordingTestSrc.xml")
        Dim Packed As String = Path.Combine(Path.GetTempPath(), "RecordingTestPacked.xml")
        Dim Dest As String = Path.Combine(Path.GetTempPath(), "RecordingTestDest.xml")
        Dim Text As String = "<Errors><Row><IDNum>12</IDNum></Row></Errors>"
        Try
            File.WriteAllText(Src, Text)
            ' The ByRef third argument is written back into this array by Invoke, so Args(2) shows
            ' the flag the method set.
            Dim Args() As Object = {Src, Packed, False}
            Run(F, "CompressXML", Args)
            Assert.False(CBool(Args(2)))
            Dim Bytes() As Byte = File.ReadAllBytes(Packed)
            ' The bytes 1F 8B are the gzip header, so the packed file is gzip data rather than a
            ' copy of the text.
            Assert.Equal(CByte(&H1F), Bytes(0))
            Assert.Equal(CByte(&H8B), Bytes(1))

            Args = New Object() {Packed, Dest, False}
            Run(F, "UnCompressXML", Args)
            Assert.False(CBool(Args(2)))
            Assert.Equal(Text, File.ReadAllText(Dest))
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DecompressDataKeepsEveryFactorthRowAndSetsTheRate()
        Dim F As New MainForm()
        Try
            Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
            DS.Clear()
            ' Thirty rows one second apart with DataInterval 1; a factor of 10 should keep seconds
            ' 0, 10 and 20.
            For I As Integer = 0 To 29
                F.ChargeSEC(0) = I
                Run(F, "OutputLine")
            Next
            Run(F, "AttachChargeInfo")
            DS.Info(0).DataInterval = 1

            Run(F, "DecompressData", 10, 10)

            Assert.Equal(3, DS.Data.Rows.Count)
            Assert.Equal(0, DS.Data(0).SecTimer)
            Assert.Equal(10, DS.Data(1).SecTimer)
            Assert.Equal(20, DS.Data(2).SecTimer)
            Assert.Equal(10, CInt(Run(F, "GraphUpdateRateInfo")))
        Finally
            F.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Eight recorded cycles, each a charge then a 2 Ah discharge, the set amps varying only in the
    ''' first counted charge (cycle 2): its amps are automatic, the last cycle's are manual, and a
    ''' capacity that holds steady gives no cycle life instead of an overflow.
    ''' </summary>
    <Fact>
    Public Sub CycleTestStatistics()
        Dim F As New MainForm()
        Try
            Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
            DS.Clear()
            ' The amps vary only in cycle 2 (1.1 to 2.2 A); every other cycle holds 2.0 A.
            For Cycle As Short = 1 To 8
                F.CycleCNT(0) = Cycle
                F.Mode(0) = 6
                For I As Integer = 1 To 12
                    F.SetAmps(0) = If(Cycle = 2, 1.0F + I / 10.0F, 2.0F)
                    F.AHSUMIN(0) = I * 360000.0F
                    Run(F, "OutputLine")
                Next
                F.Mode(0) = 8
                ' Each discharge ends at 12 × 360000 = 4320000, which is 2.0 Ah in every cycle, so
                ' the capacity never fades and CycleLife80 stays 0.
                For I As Integer = 1 To 12
                    F.AHSUMOUT(0) = I * 360000.0F
                    Run(F, "OutputLine")
                Next
            Next
            Run(F, "AttachChargeInfo")

            Run(F, "CalcStatistics")

            Assert.False(DS.Info(0).ManualAmpsCyc1)
            Assert.True(DS.Info(0).ManualAmpsCycL)
            Assert.Equal(2.0F, DS.Info(0).DischargeAhrCycL)
            Assert.Equal(0, DS.Info(0).CycleLife80)
        Finally
            F.Dispose()
        End Try
    End Sub

End Class
