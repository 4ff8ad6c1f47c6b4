' Handles preset tab filtering, importing fuel data from a single-preset file, and building a fuel
' table from a recorded two-cycle graph. An import loads the chosen file into PresetTemp with
' LoadPresetToTemp and checks its checksum. It then copies chosen rows and bits into PresetData at
' the selected preset's start row and reloads the presets. Generation scans the DataSetRenrafen
' rows several times: it averages mid-charge voltages of mode 6 in cycle 1 and cycle 2 and derives
' an offset from them. It then samples cycle 2 at each tenth of its pre-CV row count to fill the
' 0–90% fuel entries and uses the charge voltage for 100%. FuelWizardWin.Command is shared with
' the wizard: it is set to 98 on any failure, and changed from 3 to 10 before presets are sent to
' the charger.
Option Strict On
Option Explicit On

Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    'This class has been split into several files for readability

    'Presets

    Public Sub FilterPresetTabs()
        ' Times the tab filtering and logs the elapsed milliseconds, tagged with the branch that
        ' ran.
        Dim Timer As New Stopwatch
        Dim TimerMsg As String = ""
        Timer.Start()
        ' Whatever ShowDeveloper holds, the whole expression is true exactly when
        ' AdvancedProperties is checked, so only that box decides which tabs show.
        If AdvancedProperties.Checked = True Or (AdvancedProperties.Checked = True And ShowDeveloper = True) Then
            TimerMsg = "ShowALL  "
            Call ShowAllPresetTabs()
        Else
            TimerMsg = "PropONLY  "
            Call ShowOnlyPropertiesTab()
        End If
        Timer.Stop()
        WriteLogBox("FilterPresetTabs " & TimerMsg & CStr(Timer.ElapsedMilliseconds) & "mS")
    End Sub

    Private Sub ImportFuelfromPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFuelfromPreset.Click
        Dim Cancel As Boolean
        Dim N As Short
        ' The folder of the last preset file comes from saved settings; an empty result sends the
        ' dialog to My Documents instead.
        Dim D As String = GetDirectory(GetSetting(RegTitle, "config", "Preset File", ""))
        Dim i As Short
        Dim tmr As Short

        Cancel = False
        ' Runs before the dialog opens, so it happens even when the user cancels.
        Call ChangePreset(PresetSelected, True)
        If D = "" Then
            OpenDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments 'Set default file to load
        Else
            OpenDialog.InitialDirectory = D 'Set default file to load
        End If
        OpenDialog.FileName = ""
        OpenDialog.Filter = "Single Preset (*.PS8)|*.PS8"
        OpenDialog.DefaultExt = "PS8"
        OpenDialog.Title = "Open a Preset"
        If OpenDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The path is saved before the existence check, so even a missing file's folder
            ' becomes the next starting directory.
            SaveSetting(RegTitle, "config", "Preset File", OpenDialog.FileName)
            If File.Exists(OpenDialog.FileName) Then
                ' Slot 1 of the temporary buffer receives the file; if reading fails, nothing in
                ' PresetData changes and only the corruption message is shown.
                If LoadPresetToTemp(OpenDialog.FileName, 1) Then
                    ' A failed checksum also leaves PresetData untouched, because all copying
                    ' happens in the Else branch.
                    If False = ValidPresetChecksum(1, True) Then  'True Argument will prevent the function from provinding error message box.
                        MsgBox("The preset checksum does not add up." & vbCrLf & _
                                              "Could not load preset from file", MsgBoxStyle.Critical, Title)
                    Else
                        ' This block always runs once the checksum passes.
                        If True Then    'Validate Fuel and Citerion
                            i = PStart(PresetSelected)
                            ' Row offsets are relative to the preset's start, PStart. Rows
                            ' i+30 through i+40 (11 rows, 16 bits each) are taken
                            ' from the same rows 30 to 40 of the loaded file.
                            tmr = CShort(i + 30)
                            ' N - i turns an absolute row back into a file row. With PStart = 100,
                            ' rows 130 to 140 receive file rows 30 to 40.
                            For N = tmr To CShort(i + 40)
                                For c As Short = 0 To 15
                                    PresetData(N, c) = PresetTemp(CShort(N - i), c) 'Start at i=0
                                Next
                            Next
                            ' Only bits 7 to 13 of row 45 (the fuel offset) and bits 9 to 13 of row 48
                            ' come from the file. The other bits in those rows keep the selected
                            ' preset's own values.
                            PresetData(CShort(i + 45), 13) = PresetTemp(45, 13)
                            PresetData(CShort(i + 45), 12) = PresetTemp(45, 12)
                            PresetData(CShort(i + 45), 11) = PresetTemp(45, 11)
                            PresetData(CShort(i + 45), 10) = PresetTemp(45, 10)
                            PresetData(CShort(i + 45), 9) = PresetTemp(45, 9)
                            PresetData(CShort(i + 45), 8) = PresetTemp(45, 8)
                            PresetData(CShort(i + 45), 7) = PresetTemp(45, 7)
                            PresetData(CShort(i + 48), 13) = PresetTemp(48, 13)
                            PresetData(CShort(i + 48), 12) = PresetTemp(48, 12)
                            PresetData(CShort(i + 48), 11) = PresetTemp(48, 11)
                            PresetData(CShort(i + 48), 10) = PresetTemp(48, 10)
                            PresetData(CShort(i + 48), 9) = PresetTemp(48, 9)

                            ' LoadAllPresets runs after the copy, so it works with the updated
                            ' PresetData.
                            ChargerTabs.SelectTab("TabPresets")
                            Call LoadAllPresets(False, False)

                            WriteStatus(PresetNumText2(PresetSelected) & " Fuel Updated")
                        End If
                    End If
                Else
                    MsgBox("File " & OpenDialog.FileName & " did not read correctly." & vbCrLf & _
                           "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                End If
            Else
                MsgBox("File " & OpenDialog.FileName & " could not be opened.", MsgBoxStyle.Critical, Title)
                Cancel = True
            End If
        End If
        ' Clears the dialog's folder and file name so later uses of OpenDialog start fresh.
        OpenDialog.InitialDirectory = "" 'Set default file to load
        OpenDialog.FileName = ""
    End Sub

    ''' <summary>
    ''' Each check below runs only while StopProcess is still False, so the user sees just the first
    ''' failure message and every later stage is skipped.
    ''' </summary>
    Private Sub GenerateFuelTable()
        'Analyzes the graph for a mode 6 Cycle 1 and Mode 6 Cycle 2 for a generate fuel cycle and calculates the fuel table

        Dim StopProcess As Boolean = False
        Dim HalfwayPoint1 As Integer
        Dim HalfwayPoint2 As Integer
        Dim RenrafenGraphEntry As DataSetRenrafen.DataRow
        Dim AhrIN1 As Single
        Dim AhrIN2 As Single
        Dim RenrafenOffset As Single
        Dim N As Integer
        Dim FuelTmrShort As String = ""
        Dim MyDFile As String = DFile
        Dim Cycle1CVCount As Integer
        Dim Cycle2CVCount As Integer
        Dim Cycle1AvgVolts As Single
        Dim Cycle2AvgVolts As Single
        Dim VarV As Single
        Dim SetV As Single
        Dim MaxFuel(10) As Integer
        Dim ErrMsg() As String
        Dim M6AvgVoltMax1 As Single 'Max Cell Volt
        Dim M6AvgVoltMax2 As Single
        Dim M6AvgVoltMin1 As Single 'Min Cell Volt
        Dim M6AvgVoltMin2 As Single
        Dim M6AmpMax1 As Single
        Dim M6AmpMax2 As Single
        Dim M6AmpMin1 As Single
        Dim M6AmpMin2 As Single

        ' Read while the original preset is still selected, before the switch to Preset(0); this
        ' value becomes the 100% fuel entry.
        SetV = LoadChargeVoltsVal(PresetSelected)

        ChargerTabs.SelectTab("TabPresets")
        Call ChangePreset(Preset(0), False)

        'Preset Number for fuel change to select Seems to be required to display default magnitudes
        Call SelectPreset(Preset(0))
        Me.Refresh()

        If StopProcess = False Then
            ' The graph must have at least 100 data rows and an info row, and it must be flagged
            ' as a Generate Fuel run.
            If Me.DataSetRenrafen.Data.Rows.Count < 100 Then
                StopProcess = True
                MsgBox("There is not enough data in the graph to calculate fuel.", MsgBoxStyle.Information, Title)
            End If
        End If
        If StopProcess = False Then
            If Me.DataSetRenrafen.Info.Rows.Count = 0 Then
                StopProcess = True
                MsgBox("The graph doesn't have charge info attached.  The graph is incomplete.", MsgBoxStyle.Information, Title)
            End If
        End If
        If StopProcess = False Then
            If Me.DataSetRenrafen.Info(0).GenerateFuel = False Then
                StopProcess = True
                MsgBox("The graph needs to be from a Generate Fuel cycle on the " & Title & ".", MsgBoxStyle.Information, Title)
            End If
        End If

        'Increment and Generate
        If StopProcess = False Then
            'Loop through data to find the last Cycle 1 mode 6 and first Cycle 2 mode 6
            M6AvgVoltMin1 = 1000.0! : M6AvgVoltMax1 = -1000.0!
            ' The sentinels of 1000 and -1000 guarantee that the first matching row replaces them.
            ' If no row matches, max minus min is negative, so the current check below passes and
            ' the zero-average check reports the problem instead.
            M6AmpMin1 = 1000.0! : M6AmpMax1 = -1000.0!
            Cycle1CVCount = 0
            For Each RenrafenGraphEntry In Me.DataSetRenrafen.Data
                With RenrafenGraphEntry
                    If .Mode = 6 And .Cycle = 1 Then
                        If .AvgCellVolts > M6AvgVoltMax1 Then M6AvgVoltMax1 = .AvgCellVolts
                        If .AvgCellVolts < M6AvgVoltMin1 Then M6AvgVoltMin1 = .AvgCellVolts
                        If .SetAmps > M6AmpMax1 Then M6AmpMax1 = .SetAmps
                        ' Only a set current of exactly zero is left out of the cycle 1 minimum;
                        ' cycle 2 leaves out every value that is not positive.
                        If .SetAmps < M6AmpMin1 And .SetAmps <> 0.0! Then M6AmpMin1 = .SetAmps
                        ' Ends up holding the AhrIN of the last matching row in table order.
                        AhrIN1 = .AhrIN
                        ' Counts the rows of cycle 1 that were recorded before CV started.
                        If .CVStarted = False Then Cycle1CVCount = Cycle1CVCount + 1
                    End If
                End With
            Next

            HalfwayPoint1 = 0
            Cycle1AvgVolts = 0.0!
            For Each RenrafenGraphEntry In Me.DataSetRenrafen.Data
                With RenrafenGraphEntry
                    ' Averages only rows between 25% and 75% of the final charge. With AhrIN1 =
                    ' 2.0, rows from 0.5 to 1.5 count. Unlike cycle 2, CV rows are included here.
                    If .Mode = 6 And .Cycle = 1 And .AhrIN >= (AhrIN1 * 0.25) And .AhrIN <= (AhrIN1 * 0.75) Then
                        Cycle1AvgVolts = Cycle1AvgVolts + .AvgCellVolts
                        HalfwayPoint1 = HalfwayPoint1 + 1
                    End If
                End With
            Next
            ' With no rows in the window, the average stays 0, and that triggers the
            ' cycle-not-found error below.
            If HalfwayPoint1 > 0 Then Cycle1AvgVolts = Cycle1AvgVolts / HalfwayPoint1

            M6AvgVoltMin2 = 1000.0! : M6AvgVoltMax2 = -1000.0!
            M6AmpMin2 = 1000.0! : M6AmpMax2 = -1000.0!
            Cycle2CVCount = 0
            For Each RenrafenGraphEntry In Me.DataSetRenrafen.Data
                With RenrafenGraphEntry
                    If .Mode = 6 And .Cycle = 2 Then
                        If .AvgCellVolts > M6AvgVoltMax2 Then M6AvgVoltMax2 = .AvgCellVolts
                        If .AvgCellVolts < M6AvgVoltMin2 Then M6AvgVoltMin2 = .AvgCellVolts
                        If .SetAmps > M6AmpMax2 Then M6AmpMax2 = .SetAmps
                        If .SetAmps < M6AmpMin2 And .SetAmps > 0.0! Then M6AmpMin2 = .SetAmps
                        AhrIN2 = .AhrIN
                        If .CVStarted = False Then Cycle2CVCount = Cycle2CVCount + 1
                    End If
                End With
            Next

            'Find the midpoint of the cycle 2 data
            HalfwayPoint2 = 0
            Cycle2AvgVolts = 0.0!
            For Each RenrafenGraphEntry In Me.DataSetRenrafen.Data
                With RenrafenGraphEntry
                    If .Mode = 6 And .Cycle = 2 And .AhrIN >= (AhrIN2 * 0.25) And .AhrIN <= (AhrIN2 * 0.75) Then
                        ' Cycle 2 averages only pre-CV rows, the same population that is sampled
                        ' later for the table.
                        If .CVStarted = False Then
                            Cycle2AvgVolts = Cycle2AvgVolts + .AvgCellVolts
                            HalfwayPoint2 = HalfwayPoint2 + 1
                        End If
                    End If
                End With
            Next
            If HalfwayPoint2 > 0 Then Cycle2AvgVolts = Cycle2AvgVolts / HalfwayPoint2
        End If

        '*** Check for Errors ***
        If StopProcess = False And Cycle1AvgVolts = 0 Then
            StopProcess = True
            MsgBox("Could not find a charge cycle 1." & vbCrLf & vbCrLf & _
                   "Please make sure the graph as a manual 1C charge and manual 1C discharge set to 2 cycles.", _
                   MsgBoxStyle.Information, Title)
        End If
        If StopProcess = False And Cycle2AvgVolts = 0 Then
            StopProcess = True
            MsgBox("Could not find a charge cycle 2." & vbCrLf & vbCrLf & _
                   "Please make sure the graph as a manual 1C charge and manual 1C discharge set to 2 cycles.", _
                   MsgBoxStyle.Information, Title)
        End If


        ' The set current must stay within 0.01 A across the whole cycle.
        If StopProcess = False And M6AmpMax1 - M6AmpMin1 > 0.01 Then
            StopProcess = True
            ErrMsg = New String(4) {}
            ErrMsg(0) = "The set charge current varied from "
            ErrMsg(1) = Format(M6AmpMin1, "0.00")
            ErrMsg(2) = "A to "
            ErrMsg(3) = Format(M6AmpMax1, "0.00")
            ErrMsg(4) = "A." & vbCrLf & vbCrLf & _
                "Please select a graph with a manual current setting equal to the capacity of the pack."

            MsgBox(String.Concat(ErrMsg), MsgBoxStyle.Information, Title)
        End If

        If StopProcess = False And M6AmpMax2 - M6AmpMin2 > 0.01 Then
            StopProcess = True
            ErrMsg = New String(4) {}
            ErrMsg(0) = "The set charge current varied from "
            ErrMsg(1) = Format(M6AmpMin2, "0.00")
            ErrMsg(2) = "A to "
            ErrMsg(3) = Format(M6AmpMax2, "0.00")
            ErrMsg(4) = "A." & vbCrLf & vbCrLf & _
                 "Please select a graph with a manual current setting equal to the capacity of the pack."
            MsgBox(String.Concat(ErrMsg), MsgBoxStyle.Information, Title)
        End If

        ' Both cycles need at least 50 pre-CV rows. Cycle 2's count sets how far apart the table
        ' samples are.
        If StopProcess = False And Cycle1CVCount < 50 Then
            StopProcess = True
            MsgBox("Could not find a charge cycle that was long enough provide fuel data.", MsgBoxStyle.Information, Title)
        End If

        If StopProcess = False And Cycle2CVCount < 50 Then
            StopProcess = True
            MsgBox("Could not find a charge cycle that was long enough provide fuel data.", MsgBoxStyle.Information, Title)
        End If

        '*** Continue Processing *** 
        RenrafenOffset = 0.0!
        If StopProcess = False Then
            ' Example: averages of 3.30 V and 3.45 V give 0.15, which is clipped to 0.127. A
            ' result of zero or below stops processing.
            RenrafenOffset = Cycle2AvgVolts - Cycle1AvgVolts
            If RenrafenOffset > 0.127 Then RenrafenOffset = 0.127!
            If RenrafenOffset <= 0.0! Then
                StopProcess = True
                MsgBox("The Calculated Charge Offset Voltage is negative.", MsgBoxStyle.Information, Title)
            End If
        End If


        '*** Process Logic ***
        If StopProcess = False Then
            For N = 0 To 10
                ' The sample positions fall at each tenth of cycle 2's pre-CV rows. With 57 rows,
                ' MaxFuel(3) = CInt(17.1) = 17, and MaxFuel(5) = CInt(28.5) = 28 because CInt
                ' rounds half to even.
                MaxFuel(N) = CInt(Cycle2CVCount * N / 10)
            Next N

            ' N counts only mode 6, cycle 2, pre-CV rows, the same set counted in Cycle2CVCount,
            ' so it runs from 0 to that count minus 1. MaxFuel(10) is never reached, which is why
            ' 100% is written separately.
            N = 0 'Index into the Fuel Table
            For Each RenrafenGraphEntry In Me.DataSetRenrafen.Data
                With RenrafenGraphEntry
                    If .Mode = 6 And .CVStarted = False And .Cycle = 2 Then
                        If N = MaxFuel(0) Then
                            ' Only the 0% entry is capped at 3.3 V; the other entries are the
                            ' offset-adjusted voltages as read.
                            VarV = .AvgCellVolts - RenrafenOffset
                            If VarV > 3.3 Then VarV = 3.3!
                            Call SaveFuelTableVal(VarV, 0)
                        End If
                        If N = MaxFuel(1) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 10)
                        If N = MaxFuel(2) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 20)
                        If N = MaxFuel(3) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 30)
                        If N = MaxFuel(4) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 40)
                        If N = MaxFuel(5) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 50)
                        If N = MaxFuel(6) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 60)
                        If N = MaxFuel(7) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 70)
                        If N = MaxFuel(8) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 80)
                        If N = MaxFuel(9) Then Call SaveFuelTableVal(.AvgCellVolts - RenrafenOffset, 90)
                        N = N + 1
                    End If
                End With
            Next

            ' The 100% entry is the preset's charge voltage, not a measured value, and the offset
            ' is not subtracted from it.
            Call SaveFuelTableVal(SetV, 100)
            SaveRenrafenOffsetVal(PresetSelected, RenrafenOffset)
            SaveCustomFuelVal(1)  'This tells the charger that the fuel was generated by the PC and will cause the GENREADY bit to switch from false to true, causing the PC warning that fuel may not be up to date to go away.
        End If

        If StopProcess = False Then
        Else
            ' 98 is set for every failure path; success leaves Command unchanged here.
            FuelWizardWin.Command = 98
        End If

        '*** Display Results ***
        If StopProcess = False Then
            Call LoadAllPresets(True, True)
            ' The fuel tab is brought forward only when both AdvancedProperties and ShowDeveloper
            ' are set.
            If AdvancedProperties.Checked And ShowDeveloper Then
                PresetTabs.SelectTab("fuel") 'Display Fuel Table tab to user after loading graph.
                FuelTable100List.Select()

            End If

        End If


        If StopProcess = False Then
            ' Presets are sent only when the wizard set Command to 3; it is changed to 10 before
            ' sending. The wizard hides whether the send succeeds or fails; only the message
            ' differs.
            If FuelWizardWin.Command = 3 Then
                FuelWizardWin.Command = 10
                If SendPresetsToCharger() Then
                    MsgBox("Generate Fuel is Complete!", MsgBoxStyle.Information, Title)
                    FuelWizardWin.Hide()
                Else
                    MsgBox("The new fuel table could not be saved to the " & Title, MsgBoxStyle.Information, Title)
                    FuelWizardWin.Hide()
                End If
            End If
        End If

    End Sub


End Class 'MainForm
