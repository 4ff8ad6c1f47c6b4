Imports NordaVo

''' <summary>
''' A preset name typed into its name box (Preset1NameL1_TextChanged, which saves it while
''' NameL1KeyPressed is set) and Help > Submit Memory Dump (MemoryDumpNow, then the Timer1 tick
''' that opens the report), with the charger stand-in on the line for the dump, and Edit > Cut
''' and Paste of a preset.
''' </summary>
<Collection("MainForm")>
Public Class PresetNameTests
    Implements IClassFixture(Of ChargerLine)

    Private ReadOnly Line As ChargerLine

    Public Sub New(ByVal Line As ChargerLine)
        Me.Line = Line
    End Sub

    <Fact>
    Public Sub TypedNameIsSavedAsTyped()
        Dim F As New MainForm()
        Dim Saved As Boolean(,) = CType(MainForm.PresetData.Clone(), Boolean(,))
        Try
            Dim Box As TextBox = CType(Member(F, "Preset1NameL1"), TextBox)
            Box.Text = ""
            For Each C As Char In "LiPo 4S Race 2A"
                ' Preset1NameL1_KeyPress sets NameL1KeyPressed before each key changes the text.
                GetType(MainForm).GetField("NameL1KeyPressed", Flags).SetValue(F, True)
                Box.AppendText(C)
            Next
            Assert.Equal("LiPo 4S Race 2A", Box.Text)
            Assert.Equal("LiPo 4S Race 2A", RTrim(F.PresetNameL1Text(1)))
        Finally
            Array.Copy(Saved, MainForm.PresetData, Saved.Length)
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MemoryDumpOpensTheReport()
        Dim F As New MainForm()
        Dim Report As SubmitError = CType(Member(F, "SubmitWin"), SubmitError)
        Try
            Run(F, "openport", Line.Port)
            Threading.Thread.Sleep(500)
            Run(F, "MemoryDumpNow", CShort(0))
            ' The next Timer1 tick opens the report; with NoDataCNT at NoDataMAX its DoWork only polls.
            F.NoDataCNT = F.NoDataMAX
            Run(F, "Timer1_Tick", Nothing, EventArgs.Empty)
            Assert.True(Report.Visible)
            Assert.True(Report.NewError)
        Finally
            For i As Integer = 1 To 100
                If Not CBool(Member(F, "DoWorkBusy")) Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Report.Hide()
            Run(F, "openport", "")
            F.Dispose()
        End Try
    End Sub


    <Fact>
    Public Sub CutPresetPastesOnce()
        Dim F As New MainForm()
        Dim Saved As Boolean(,) = CType(MainForm.PresetData.Clone(), Boolean(,))
        Try
            F.Show()
            Application.DoEvents()
            CType(Member(F, "Timer1"), Timer).Enabled = False
            F.SavePresetNameL1(1, "Cut Me")
            MainForm.PresetSelected = 1
            Run(F, "EditCut_Click", Nothing, EventArgs.Empty)
            MainForm.PresetSelected = 2
            Run(F, "EditPaste_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Cut Me", RTrim(F.PresetNameL1Text(2)))
            Assert.Equal("", RTrim(F.PresetNameL1Text(1)))
            ' The erased preset 1 can't be pasted again over the next preset chosen.
            Run(F, "UpdateMenu", CShort(0))
            Assert.False(CType(Member(F, "EditPaste"), MenuItem).Enabled)
        Finally
            Array.Copy(Saved, MainForm.PresetData, Saved.Length)
            MainForm.PresetSelected = 1
            F.Dispose()
        End Try
    End Sub

End Class
