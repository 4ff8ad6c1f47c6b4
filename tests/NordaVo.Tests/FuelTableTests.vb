Imports System.IO
Imports System.Reflection
Imports NordaVo

''' <summary>
''' The fuel table made from a generate-fuel graph (GenerateFuelTable, MainForm.FuelTableGenerator.vb): the graph is
''' recorded by the program's own OutputLine and AttachChargeInfo from the values ConvertData sets.
''' </summary>
<Collection("MainForm")>
Public Class FuelTableTests

    ' One charge of N samples: the volts rise with the Ah in, the last 10 samples in the CV stage.
    Private Shared Sub RecordCharge(ByVal F As MainForm, ByVal Cycle As Short, ByVal Amps As Single, ByVal Volts As Single, ByVal N As Integer)
        Dim I As Integer
        F.Mode(0) = 6
        F.CycleCNT(0) = Cycle
        F.SetAmps(0) = Amps
        For I = 1 To N
            F.AvgCellVolts(0) = Volts + 0.5F * I / N
            F.AHSUMIN(0) = I * 2160.0F
            F.CVStarted(0) = I > N - 10
            Run(F, "OutputLine")
        Next
    End Sub

    ' The main window shown with the example presets of its build folder, its timer stopped.
    Private Shared Sub ShowWithExamplePresets(ByVal F As MainForm)
        F.LibraryDirectory = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        F.Show()
        Application.DoEvents()
        CType(Member(F, "Timer1"), Timer).Enabled = False
        Assert.True(F.StartWithPresets())
    End Sub

    <Fact>
    Public Sub AGenerateFuelGraphFillsTheFuelTable()
        Dim F As New MainForm()
        ' A failed analysis says why in a message box (under Mono a form); it is closed and counted.
        Dim Boxes As Integer
        Dim Closer As New Timer With {.Interval = 200}
        AddHandler Closer.Tick, Sub()
                                    For Each W As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If W.GetType().Name.Contains("MessageBox") Then Boxes += 1 : W.Close()
                                    Next
                                End Sub
        Closer.Start()
        Try
            ShowWithExamplePresets(F)
            ' The 1 A example preset's second line, as the Presets tab shows it.
            Assert.Equal("Set1.00A BAL 0Cy", F.PresetNameL2AutoText(1))
            MainForm.Preset(0) = 1
            Dim DS As DataSetRenrafen = CType(Member(F, "DataSetRenrafen"), DataSetRenrafen)
            DS.Clear()
            F.GenerateFuel(0) = True
            ' Cycle 1 charges at half the current of cycle 2, whose volts are 40 mV higher.
            RecordCharge(F, 1, 0.5F, 3.7F, 70)
            Run(F, "AttachChargeInfo")
            F.Mode(0) = 8
            Run(F, "OutputLine")
            RecordCharge(F, 2, 1.0F, 3.74F, 70)

            Run(F, "GenerateFuelTable")
            Assert.Equal(0, Boxes)

            ' Cycle 2's pre-CV samples less the 40 mV offset (0% at most 3.3 V): at 50%, its 31st of
            ' 60; at 100%, the preset's charge volts.
            Assert.Equal(40.0F, F.LoadRenrafenOffsetVal(1))
            Assert.Equal(3.3F, F.LoadFuelTableVal(1, 0), 2)
            Assert.Equal(3.7F + 0.5F * 31 / 70, F.LoadFuelTableVal(1, 50), 2)
            Assert.Equal(F.LoadChargeVoltsVal(1), F.LoadFuelTableVal(1, 100), 2)
            Assert.Equal(1, F.LoadCustomFuelVal(1))
        Finally
            Closer.Stop()
            F.Dispose()
        End Try
    End Sub

    ' File > Import Fuel Table > from Preset (ImportFuelfromPreset_Click), the open dialog answered
    ' with a .PS8 of preset 1 saved by FileSavePresetToFile: preset 2 takes its 7-bit offset.
    <Fact>
    Public Sub ImportedFuelTableKeepsTheOffset()
        Dim F As New MainForm()
        Dim PS8 As String = Path.Combine(Path.GetTempPath(), "ImportFuel.PS8")
        Dim Answer As New Timer With {.Interval = 300}
        AddHandler Answer.Tick, Sub()
                                    For Each W As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        Dim Name As Control = Find(W, GetType(ComboBox), "")
                                        Dim Open As Control = Find(W, GetType(Button), "Open")
                                        If Name IsNot Nothing And Open IsNot Nothing Then Name.Text = PS8 : CType(Open, Button).PerformClick()
                                    Next
                                End Sub
        Try
            ShowWithExamplePresets(F)
            F.SaveRenrafenOffsetVal(1, 0.036F)
            F.SaveChecksum(1, F.CalcPresetChecksum(1, False))
            Assert.True(F.FileSavePresetToFile(PS8, 1, False, "", "", Date.Now, 0, ""))
            F.ChangePreset(2, True)
            Answer.Start()
            Run(F, "ImportFuelfromPreset_Click", Nothing, EventArgs.Empty)
            Assert.Equal(36.0F, F.LoadRenrafenOffsetVal(2))
        Finally
            Answer.Stop()
            F.Dispose()
        End Try
    End Sub

    Friend Shared Function Find(ByVal Parent As Control, ByVal Kind As Type, Optional ByVal Text As String = Nothing) As Control
        For Each C As Control In Parent.Controls
            If C.GetType() Is Kind And (Text Is Nothing OrElse C.Text = Text) Then Return C
            Dim Inner As Control = Find(C, Kind, Text)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function

End Class
