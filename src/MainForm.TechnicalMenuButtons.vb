' Refreshes the main form's technical tab, menu and command buttons from per-charger state arrays
' indexed by SlaveNum, and turns numeric status codes into display text. UpdateMenu sets menu
' items, tabs and check-box fonts from stored settings and live flags, then always ends by calling
' UpdateButtons, so button states follow every menu refresh. UpdateTechnical formats raw readings
' into labels and, when the calibration window is open, passes on to ShowCalibration. PowerStatus
' and PrintRFailReason map codes to fixed strings and fall back to a default for codes they do not
' list. The update methods read shared form-level state such as NoDataCNT, SendCode and the busy
' flags rather than taking it as arguments.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.io
Imports System.Deployment.Application

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes one charger's readings into the technical-tab labels. SlaveNum indexes every
    ''' per-charger array, so it must be a valid index for all of them. Most lines only format a
    ''' value; the PWM percentage, temperature and input-difference steps below derive new numbers.
    ''' </summary>
    Public Sub UpdateTechnical(ByVal SlaveNum As Short)
        Dim Temp As Single
        Dim TempF As Single

        MaxCellOUT.Text = Format(MaxCellVolts(SlaveNum), "0.000V")

        ' The fuel indicator shows only while a run is active (Mode neither 0 nor 99), the run is
        ' not complete, and GenerateFuel is set. VB And evaluates every operand and does not
        ' short-circuit.
        GenerateFuelOUT.Visible = (Mode(SlaveNum) <> 0) And (Mode(SlaveNum) <> 99) And CDComplete(SlaveNum) = False And GenerateFuel(SlaveNum)

        HighTempOUT.Visible = HighTemp(SlaveNum)

        VRAmpsOUT.Text = Format(VRAmps(SlaveNum), "0.00") & "A"
        ' NDFallBackVolts, like SlowAvgAmps and CheckPack1Volts below, is stored in base units and
        ' multiplied by 1000 for milli-unit display.
        NDFallBackOUT.Text = Format(NDFallBackVolts(SlaveNum) * 1000, "0.0 mV")

        DschPWMOUT.Text = Format(DSCHPWM(SlaveNum), "0")

        RawAmpsADCOUT.Text = Format(RawAmpsADC(SlaveNum), "0")
        RegenVSetOUT.Text = Format(RegenVSet(SlaveNum), "0.00V")
        StartSupplyOUT.Text = Format(StartSupply(SlaveNum), "0.00") & "V"
        MeasuredDutyOUT.Text = Format(MeasuredDuty(SlaveNum), "0.0") & "%"
        VDropOUT.Text = Format(NegVDrop(SlaveNum), "0.00V") & "   " & Format(PosVDrop(SlaveNum), "0.00V")
        BattNegOUT.Text = Format(BattNeg(SlaveNum), "0.00V")
        Debug216OUT.Text = Format(Debug2(SlaveNum), "0")
        Debug316OUT.Text = Format(Debug3(SlaveNum), "0")

        PresetOUT.Text = Format(Preset(SlaveNum), "0")
        MenuOUT.Text = Format(ScreenNumber(SlaveNum), "0")
        FuelOffsetOUT.Text = Format(FuelOffset(SlaveNum), "0mV")
        SlowAvgAmpsOUT.Text = Format(SlowAvgAmps(SlaveNum) * 1000, "0mA")

        LSupplyOUT.Text = Format(LSupplyVolts(SlaveNum), "0.00V")

        Debug16OUT.Text = Format(Debug1(SlaveNum), "0")

        ' Copies whatever SupplyMOUT shows at this moment, so this label is only as current as
        ' that label was when this ran.
        SupplyOUT2.Text = SupplyMOUT.Text
        StartFuelOUT.Text = Format(StartFuel116(SlaveNum), "0")

        BattPosOUT.Text = Format(BattPosVolts(SlaveNum), "0.000") & " V  " & Format(CheckPack1Volts(SlaveNum) * 1000, "0") & " mV"
        AmpsADCOUT.Text = Format(AMPSADCS(SlaveNum), "0") & " / " & Format(CSET(SlaveNum), "0") & " / " & Format(DSET(SlaveNum), "0")
        ' BadFramesCRC and BadFrames are not indexed by SlaveNum, so the same totals appear
        ' whichever charger is selected.
        BadFramesCRCOUT.Text = Format(BadFramesCRC, "0") & "  " & Format(BadFrames, "0")

        ' MAXPWMDUTY is a shared field chosen from the preset's load-frequency setting. For any
        ' value other than 0 to 3, it keeps whatever an earlier call set.
        Select Case LoadFrequencyVal(Preset(SlaveNum))
            Case 0
                MAXPWMDUTY = 61036
            Case 1
                MAXPWMDUTY = 63286
            Case 2
                MAXPWMDUTY = 64411
            Case 3
                MAXPWMDUTY = 10000
            Case Else

        End Select

        ' Below MAXPWMDUTY the output is shown as full duty. Otherwise the percentage is (65536 -
        ' PWMDUTY) * 100 / (65536 - MAXPWMDUTY). Example with setting 3 (MAXPWMDUTY 10000) and
        ' PWMDUTY 37768: 27768 * 100 / 55536 = 50%. PWMDUTY equal to MAXPWMDUTY gives 100%, and
        ' 65536 gives 0%.
        If PWMDUTY(SlaveNum) < MAXPWMDUTY Then
            PWMOUT.Text = Format(PWM(SlaveNum), "0") & "  100%"
        Else
            PWMOUT.Text = Format(PWM(SlaveNum), "0") & "  " & Format((((65536 - (PWMDUTY(SlaveNum)))) * 100) / (65536 - MAXPWMDUTY), "0") & "%" 'first val=allow bits then convert to pwm duty then to %
        End If


        ' Scales the ADC count by 2.5/4095, subtracts 0.986 and divides by 0.00355; the next line
        ' converts that with *9/5 + 32 for the °F label. TempF, despite its name, holds the value
        ' before that conversion. Example: ADC 1638 gives 1.0, minus 0.986 is 0.014, divided by
        ' 0.00355 is about 3.94, shown as 39°F.
        TempF = ((2.5 * CPUTempADC(SlaveNum) / 4095) - 0.986) / 0.00355
        Temp = ((TempF) * 9 / 5) + 32
        TempOUT.Text = Format(Temp, "0") & "°F " & Format(CPUTempADC(SlaveNum), "0")

        CellsOUT.Text = Format(CH1CELLS(SlaveNum), "0")
        ' Text, colour and font are reset on every refresh, which overrides any styling set on
        ' this label elsewhere.
        TempLabel.Text = "Temp ="
        TempLabel.ForeColor = System.Drawing.SystemColors.WindowText
        TempLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        Dim CBASE(16) As Boolean
        Dim VinDIF As Single

        ' Element 4 of the Boolean array built from EEPROM entry &H55 selects whether the live
        ' SupplyVolts or StartSupply is compared with LSupplyVolts.
        CBASE = Inttobin(EEPROM(&H55S))

        If CBASE(4) = True Then
            VinDIF = SupplyVolts(SlaveNum) - LSupplyVolts(SlaveNum)
        Else
            VinDIF = StartSupply(SlaveNum) - LSupplyVolts(SlaveNum)
        End If

        ' The difference only gates the update: at 6 V or more, LVinOUT keeps its previous text.
        ' When it does update, it shows SupplyVolts minus LSupplyVolts even if StartSupply was the
        ' value checked. Example: StartSupply 13.0 and LSupplyVolts 12.5 pass the check (0.5), and
        ' the label shows the live SupplyVolts difference.
        If Abs(VinDIF) < 6 Then
            LVinOUT.Text = Format(SupplyVolts(SlaveNum) - LSupplyVolts(SlaveNum), "0.00") & " V"
        End If

        ' Calibration values refresh only while that window is open, at the same cadence as this
        ' method.
        If CalibrationWin.Visible = True Then
            ShowCalibration()
        End If

    End Sub
    ''' <summary>
    ''' Select Case True takes the first true case, so the order sets the priority. ReduceAmps and
    ''' SafetyRenrafen override every LowerPWMReason, and reasons 1-16 override the auto amps check.
    ''' </summary>
    Public Function PowerStatus(ByVal SlaveNum As Short) As String
        Dim result As String = ""

        Select Case True

            Case ReduceAmps(SlaveNum) = True
                result = "Low Volt Restore"
            Case SafetyRenrafen(SlaveNum) = True
                result = "Safety Charge"
            Case LowerPWMReason(SlaveNum) = 1 'NEGATIVE INPUT CUTTBACK TOO LOW
                result = "Reduced (Supply Limit)"
            Case LowerPWMReason(SlaveNum) = 2 'Cutback due to MAX INPUT CURRENT
                result = "Maximum (Max Input Limit)"
            Case LowerPWMReason(SlaveNum) = 3 'Cutback due to CELL SUM ERROR
                result = "Reduced (Cell Sum Error)"
            Case LowerPWMReason(SlaveNum) = 4 'Cutback due to CELL SUM ERROR CALCULATION
                result = "Reduced (Supply Noise)"
            Case LowerPWMReason(SlaveNum) = 5 'Cutback due to HIGH TEMP SHUTDOWN
                result = "Reduced (High Temp)"
            Case LowerPWMReason(SlaveNum) = 6 'Cutback due to LOW CELL VOLTAGE
                result = "Reduced (Low Voltage)"
            Case LowerPWMReason(SlaveNum) = 7 'Cutback due to C.V. OUTPUT
                result = "Normal (C.V. Output)"
            Case LowerPWMReason(SlaveNum) = 8 'Cutback due to PEAK WATTS CUTBACK
                result = "Dsch. Reduced (100W Max)"
            Case LowerPWMReason(SlaveNum) = 9 'Cutback due to DISCHARGE TEMP SHUTDOWN
                result = "Dsch. Reduced (High Temp)"
            Case LowerPWMReason(SlaveNum) = 10 '"DISCHARGE INPUT CUTBACK TOO LOW"
                result = "Dsch. Reduced (Max Supply)"
            ' Reasons 9 and 11 produce the same text, so the status string alone cannot tell them
            ' apart.
            Case LowerPWMReason(SlaveNum) = 11 '"Cutback due to HIGH TEMP SHUTDOWN" Doesnt seem to be used
                result = "Dsch. Reduced (High Temp)"
            Case LowerPWMReason(SlaveNum) = 12 'Cutback due to CELL SUM ERROR
                result = "Dsch. Reduced (Cell Error)"
            Case LowerPWMReason(SlaveNum) = 13 'Cutback due to CELL VOLTAGE
                result = "Dsch. Reduced (Volt Limit)"
            Case LowerPWMReason(SlaveNum) = 14 ' Cutback because of target capacity
                result = "Dsch. Reduced (Below Avg.)"
            Case LowerPWMReason(SlaveNum) = 15 ' Cutback because of target capacity
                result = "Reduced (Above Avgerage)"
            Case LowerPWMReason(SlaveNum) = 16 'Low Input Voltage - Reduce Dsch amps (moved up to here so it shows "Pos-Reduced" rather than "Low input current limit reached"
                result = "Reduced for Low Supply V."

            ' This case is reached only when LowerPWMReason is 0 or outside 1 to 16, so it
            ' outranks the plain normal message but not any listed reason. Example: Mode 6, both
            ' auto rates above 0, fuel gauge on, max auto amps 5.00 and SetAmps 4.95 differ by
            ' 0.05 < 0.1, which gives this text. SetAmps 4.85 would fall through to the next case.
            Case Mode(SlaveNum) = 6 And LoadAutoRenrafenRateVal(Preset(SlaveNum)) > 0 And LoadMaxAutoRenrafenRateVal(Preset(SlaveNum)) > 0 And LoadUseFuelVal(Preset(SlaveNum)) = 1 And Abs(LoadMaxAutoAmpsVal(Preset(SlaveNum)) - SetAmps(SlaveNum)) < 0.1 'Auto Amps, Fuel Gauge, and Max Auto Amps reached, ran 01/15/2014
                result = "Max Auto Amps Reached"

            Case LowerPWMReason(SlaveNum) = 0
                result = "Normal (No Limiting)"

            ' Any LowerPWMReason above 16 or below 0 that did not match the auto-amps case ends
            ' here.
            Case Else

                result = "Unknown"

        End Select

        Return result
    End Function
    ''' <summary>
    ''' The starting value is the result for 0 and for any code other than 1 to 4, because Case Else
    ''' leaves it untouched.
    ''' </summary>
    Public Function PrintRFailReason(ByVal X As Short) As String

        Dim result As String = "Switched to Internal Discharge"

        Select Case True

            Case X = 1
                result = "Switched to Int. Disch. (Supply V. Rise Too Fast)"
            Case X = 2
                result = "Switched to Int. Disch. (Amps less than 25% of SetPoint)"
            Case X = 3
                result = "Switched to Int. Disch. (Exp. Channel is Internal)"
            Case X = 4
                result = "Switched to Int. Disch. (Primary Channel is Internal)"
            Case Else

        End Select

        Return result

    End Function
    ''' <summary>
    ''' Syncs menu items, tabs and option fonts with the current state. Vali, the row count of the
    ''' Data table, gates the file commands.
    ''' </summary>
    Private Sub UpdateMenu(ByVal SlaveNum As Short)
        Dim Vali As Integer = 0
        Vali = DataSetRenrafen.Data.Rows.Count

        ViewGraphs.Checked = GraphsWin.Visible
        ViewCalibration.Checked = CalibrationWin.Visible

        UpdateFirm.Enabled = SendCode = False And PresetBusy = False And CommandBusy = False And ScanFirmware = False
        CommList.Enabled = ScanFirmware = False
        ' Export needs at least two rows, while Close, Save and Save As below need only one.
        FileExport.Enabled = DataSetRenrafen.Data.Rows.Count > 1

        ' CopyPreset is checked first, so a pending copy wins over a pending cut when both are
        ' set. Either one above 0 enables Paste, with a caption naming the source and
        ' PresetSelected.
        Select Case True
            Case CopyPreset > 0
                EditPaste.Text = "&Paste " & PresetNumText2(CopyPreset) & " to " & PresetNumText2(PresetSelected)
                EditPaste.Enabled = True
            Case CutPreset > 0
                EditPaste.Enabled = True
                EditPaste.Text = "&Paste " & PresetNumText2(CutPreset) & " to " & PresetNumText2(PresetSelected)
            Case Else
                EditPaste.Text = "&Paste Preset"
                EditPaste.Enabled = False
        End Select

        ' While SendCode is set, all four file commands are disabled. Otherwise Open and Close are
        ' blocked while data is still arriving (NoDataCNT at or below NoDataMAX) during modes 6,
        ' 7, 8, 9 or 11 of an unfinished run.
        If SendCode Then
            FileOpen.Enabled = False
            FileSave.Enabled = False
            FileSaveAs.Enabled = False
            FileClose.Enabled = False
        Else
            FileOpen.Enabled = Not ((NoDataCNT <= NoDataMAX) And (Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7 Or Mode(SlaveNum) = 8 Or Mode(SlaveNum) = 9 Or Mode(SlaveNum) = 11) And CDComplete(SlaveNum) = False)
            FileClose.Enabled = Vali > 0 And Not ((NoDataCNT <= NoDataMAX) And (Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7 Or Mode(SlaveNum) = 8 Or Mode(SlaveNum) = 9 Or Mode(SlaveNum) = 11) And CDComplete(SlaveNum) = False)
            ' Save also needs a file name in DFile; Save As does not.
            FileSave.Enabled = Vali > 0 And DFile <> ""
            FileSaveAs.Enabled = Vali > 0
        End If

        ' Graphing can be turned off only outside modes 6, 7, 8, 9 and 11.
        DisableGraphing.Enabled = Not (Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7 Or Mode(SlaveNum) = 8 Or Mode(SlaveNum) = 9 Or Mode(SlaveNum) = 11)
        ' An empty WebEdit password setting removes the web tab, and any other value adds it; the
        ' key check keeps the tab from being added twice. A separate fixed value also turns on the
        ' web developer items below.
        If (GetSetting(RegTitle, "config", "WebEdit Password", "")) = "" Then
            If ChargerTabs.Controls.ContainsKey("TabWeb") = True Then ChargerTabs.Controls.Remove(TabWeb)
        Else
            If ChargerTabs.Controls.ContainsKey("TabWeb") = False Then ChargerTabs.Controls.Add(TabWeb)
        End If

        If (GetSetting(RegTitle, "config", "WebEdit Password", "")) = "ALLOW WEBEDIT" Then
            ShowWebDeveloper = True

            SaveWebBut.Visible = True
        Else
            ShowWebDeveloper = False
            SaveWebBut.Visible = False
            ' The statistics items in GraphsWin are only hidden here; the other branch leaves
            ' their visibility as it was.
            GraphsWin.ViewStatistics.Visible = False
            GraphsWin.StatisticsSeparator.Visible = False
        End If

        OEMPassword = GetSetting(RegTitle, "config", "OEM Password", "")
        If OEMPassword = "" Then
            OEMPasswordOUT.Visible = False
        Else
            OEMPasswordOUT.Text = OEMPassword & " OEM"
            OEMPasswordOUT.Visible = True
        End If


        ' A matching technical password adds the five technical tabs and shows the extra options.
        ' Any other value, including the "Blank" default when the setting is missing, removes the
        ' tabs and hides the options. ContainsKey looks tabs up by Name, so these strings must
        ' match the tab controls' Name properties.
        If (GetSetting(RegTitle, "config", "Technical Password", "Blank")) = "monolisa8" Then
            ShowTechnical = True
            If ChargerTabs.Controls.ContainsKey("TabTechnical") = False Then
                ChargerTabs.Controls.Add(TabTechnical)
            End If
            If ChargerTabs.Controls.ContainsKey("TabData") = False Then
                ChargerTabs.Controls.Add(TabData)
            End If
            If ChargerTabs.Controls.ContainsKey("TabInfo") = False Then
                ChargerTabs.Controls.Add(TabInfo)
            End If
            If ChargerTabs.Controls.ContainsKey("TabErrorLog") = False Then
                ChargerTabs.Controls.Add(TabErrorLog)
            End If
            If ChargerTabs.Controls.ContainsKey("TabPCErrorLog") = False Then
                ChargerTabs.Controls.Add(TabPCErrorLog)
            End If
            OptionsChecksumOUT.Visible = True
            Show4Decimals.Visible = True
            CellDisplayOptions.Visible = True
            CalOscillator.Visible = True
            FileBackupLibrary.Visible = True
        Else
            ShowTechnical = False

            If ChargerTabs.Controls.ContainsKey("TabTechnical") = True Then


                ChargerTabs.Controls.Remove(TabTechnical)

            End If

            If ChargerTabs.Controls.ContainsKey("TabData") = True Then
                ChargerTabs.Controls.Remove(TabData)
            End If
            If ChargerTabs.Controls.ContainsKey("TabInfo") = True Then
                ChargerTabs.Controls.Remove(TabInfo)
            End If
            If ChargerTabs.Controls.ContainsKey("TabErrorLog") = True Then
                ChargerTabs.Controls.Remove(TabErrorLog)
            End If
            If ChargerTabs.Controls.ContainsKey("TabPCErrorLog") = True Then
                ChargerTabs.Controls.Remove(TabPCErrorLog)
            End If
            OptionsChecksumOUT.Visible = False
            Show4Decimals.Visible = False
            CellDisplayOptions.Visible = False

            FileBackupLibrary.Visible = False
        End If
        ' ViewCalibration is shown for a second fixed password value or for technical access; this
        ' method only ever shows it and never hides it.
        If VB.UCase(GetSetting(RegTitle, "config", "Technical Password", "Blank")) = "METER" Or ShowTechnical = True Then
            ViewCalibration.Visible = True
        End If
        'Shunt Switch
        If ShuntSwitch(SlaveNum) = True Then
            ' Each option check box below is drawn bold when its flag is True and regular
            ' otherwise, as a cue for the charger's current setting. Every assignment creates a
            ' new Font.
            CheckShuntFET.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        Else
            CheckShuntFET.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        End If
        'Discharge Enable
        If DschEnable(SlaveNum) = True Then
            CheckDschEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        Else
            CheckDschEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        End If

        'Regen Enable
        If RegenEnable(SlaveNum) = True Then
            CheckRegenEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        Else
            CheckRegenEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))

        End If

        'Fast Average
        If FastCellAvg(SlaveNum) = True Then
            CheckFastAVG.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckFastAVG.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If

        'Charge Enable
        If RENRAFENEnable(SlaveNum) = True Then
            CheckRenrafenEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckRenrafenEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If

        'Balance Enable
        If BPEnable(SlaveNum) = True Then
            CheckBPEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckBPEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If

        'Use Nodes
        If UseNodes(SlaveNum) = True Then
            CheckUseNodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckUseNodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If
        'Low Current Range
        If AmpsLowRange(SlaveNum) = True Then
            CheckAmpsLowRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckAmpsLowRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If

        'Discharge Low Current Range
        If AmpsDschRange(SlaveNum) = True Then
            CheckAmpsDschRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Else
            CheckAmpsDschRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        End If
        ' UpdateButtons runs at the end of every menu refresh, so button states always follow the
        ' menu state set above.
        UpdateButtons(SlaveNum)

    End Sub
    ''' <summary>
    ''' Starting and EditStart differ only in CommandBusy: a running command blocks Update, Factory
    ''' Restore and Update Library, but not preset editing or Start/Stop. Both become true once
    ''' NoDataCNT reaches NoDataMAX.
    ''' </summary>
    Private Sub UpdateButtons(ByVal SlaveNum As Short)
        Dim Starting As Boolean = NoDataCNT >= NoDataMAX Or PresetBusy Or CommandBusy Or SendCode = True Or StartUpdateBusy
        Dim EditStart As Boolean = NoDataCNT >= NoDataMAX Or PresetBusy Or SendCode = True Or StartUpdateBusy
        ' More than 10 Data rows counts as changed presets. UploadGraph needs this and at least
        ' one web preset row.
        Dim ChangedPresets As Boolean = DataSetRenrafen.Data.Rows.Count > 10
        Dim PresetsCustomized As Boolean = DataSetWeb.WebPresets.Rows.Count > 0

        SaveErrorBut.Enabled = DataSetLog.ErrorLog.Rows.Count > 0
        CountErrorBut.Enabled = DataSetLog.ErrorLog.Rows.Count > 0
        SaveWebBut.Enabled = PresetsCustomized
        DownloadPresetsBut.Enabled = SendCode = False
        DownloadErrorsBut.Enabled = SendCode = False
        UploadGraph.Enabled = PresetsCustomized And ChangedPresets

        ' Cancel needs only pending changes; Update also requires that nothing is starting or
        ' busy.
        CancelBut.Enabled = OptionsChanged = True Or PresetsChanged = True
        UpdateBut.Enabled = (OptionsChanged = True Or PresetsChanged = True) And Not Starting
        FactoryRestore.Enabled = Not Starting
        UpdateLibrary.Enabled = Not Starting
        CurrentPresetOUTL1.Enabled = Not EditStart
        CurrentPresetOUTL2.Enabled = Not EditStart
        ' While SkipButtonUpdateCNT is nonzero, Start/Stop's enabled state is left as it is, but
        ' its caption and colour below are still updated.
        If SkipButtonUpdateCNT = 0 Then
            StartStopBut.Enabled = Not EditStart And Mode(SlaveNum) <> 10 And StartWin.Visible = False And WaitForPreset = False
        End If
        EditPresetBut.Enabled = Not EditStart
        ' Stale data is tested first, so the button shows START even when Mode is 99. Any mode
        ' other than 0 and 99 shows STOP.
        Select Case True
            Case Mode(SlaveNum) = 0 Or NoDataCNT >= NoDataMAX
                StartStopBut.Text = "START"
                StartStopBut.ForeColor = Color.DarkGreen
            Case Mode(SlaveNum) = 99
                StartStopBut.Text = "RESET"
                StartStopBut.ForeColor = SystemColors.WindowText
            Case Else
                StartStopBut.Text = "STOP"
                StartStopBut.ForeColor = Color.Red
        End Select
        GraphsWin.Notes.Enabled = DataSetRenrafen.Info.Rows.Count > 0
    End Sub
End Class
