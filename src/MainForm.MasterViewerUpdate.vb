' Refreshes the master viewer panel of the main form from the shared per-unit arrays, all indexed
' by SlaveNum, plus preset values looked up through Preset(SlaveNum). Most sections are Select
' Case True chains in which the first case that holds wins, so the order of cases sets priority.
' The cell-voltage section picks a local row count, CellNum, which the block at the end uses to
' show or hide the eight cell, label and milliohm rows, so that section must run first. Besides
' writing label text and visibility, the method writes shared state: VoltsSum, OutputLineMode,
' WaitForPreset and NewCycleNumber, and, when data has timed out, FirmVersion and the
' presets/options loaded flags.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads from the shared arrays at index SlaveNum and from the form's check boxes, and writes
    ''' only UI text and visibility plus the shared fields set in the status section. It can be
    ''' called over and over. Labels that a branch does not touch keep whatever text an earlier call
    ''' gave them.
    ''' </summary>
    Private Sub UpdateMasterViewer(SlaveNum As Short)
        ' Starts as one visible cell row. The voltage section overwrites it, and the value 0 is
        ' turned back into 1 near the end.
        Dim CellNum As Short = 1
        Dim UseHighV As Short
        Dim PAckTotal As String
        Dim CycleCountHighV As Short
        Dim CoolTimeLeft As Short
        ' FirstTime is never changed, so Select Case FirstTime acts as Select Case True, and a
        ' final Case FirstTime works as an Else.
        Dim FirstTime As Boolean = True

        ' StartMode codes 0 to 3 map to names. Any other code, for example 5, shows "Unknown 5".
        Select Case FirstTime
            Case StartMode(SlaveNum) = 0
                StartModeOUT.Text = "Charge Only"
            Case StartMode(SlaveNum) = 1
                StartModeOUT.Text = "Discharge Only"
            Case StartMode(SlaveNum) = 2
                StartModeOUT.Text = "Monitor"
            Case StartMode(SlaveNum) = 3
                StartModeOUT.Text = "Cycle"
            Case FirstTime
                StartModeOUT.Text = "Unknown " & Format$(StartMode(SlaveNum), "0")
        End Select

        ' Unit count is CountSlaves() + 1. The limit is rounded before it is multiplied; with "20"
        ' and two counted slaves this shows "x3 = 60 A". Math.Round rounds halves to even, so 20.5
        ' gives 20 before multiplying.
        TotalBatteryCLimitOUT.Text = "x" & Format$(CountSlaves() + 1, "0") & " = " & Format$(Math.Round(RVal(BatteryCLimitList.Text), 0) * (CountSlaves() + 1), "0") & " A"
        TotalRegenMaxAmpsOUT.Text = "x" & Format$(CountSlaves() + 1, "0") & " = " & Format$(Math.Round(RVal(RegenMaxAmpsList.Text), 0) * (CountSlaves() + 1), "0") & " A"
        TotalCLimitOUT.Text = "x" & Format$(CountSlaves() + 1, "0") & " = " & Format$(Math.Round(RVal(SupplyCLimitList.Text), 0) * (CountSlaves() + 1), "0") & " A"
        If Mode(SlaveNum) = 6 Then
            NodeChargingOUT.Text = "Node Only Charging"
        End If
        If Mode(SlaveNum) = 8 Then
            NodeChargingOUT.Text = "Node Only Discharging"
        End If
        TimerOUT.Text = TimerText(ChargeSEC(SlaveNum))

        ' A firmware value of 0 is shown as unknown. The no-data branch below sets it to 0, and
        ' that takes effect on the next call, because these lines have already run.
        If FirmVersion(SlaveNum) = 0 Then
            FirmwareOUT.Text = "Installed Firmware is V-.--"
        Else
            ' Firmware is held as hundredths, so 321 shows "V3.21".
            FirmwareOUT.Text = "Installed Firmware is V" & Format$(FirmVersion(SlaveNum) / 100, "0.00")
        End If
        GreetingVersion.Text = Format$(FirmVersion(SlaveNum) / 100, VersionFormat)

        ReducedAmps.Visible = SafetyRenrafen(SlaveNum)
        ' These options show for firmware 321 or later, and also for 0 (unknown), so they do not
        ' vanish while no data is coming in.
        XHNodeWiring.Visible = FirmVersion(SlaveNum) >= 321 Or FirmVersion(SlaveNum) = 0
        DisableNetwork.Visible = FirmVersion(SlaveNum) >= 321 Or FirmVersion(SlaveNum) = 0

        ' The preset's cycle setting is read here and compared with 7 below. When it is 7, a raw
        ' count is shown with no total.
        UseHighV = LoadCyclesVal(Preset(SlaveNum))

        ' Outside Cycle start mode no count is shown. Otherwise the shown cycle is CycleCNT + 1,
        ' pulled back by one when it exceeds the total: with 3 cycles, CycleCNT 2 shows "3 of 3"
        ' and CycleCNT 3 also shows "3 of 3".
        Select Case True
            Case (StartMode(SlaveNum) <> 3)
                CyclesMOUT.Text = "None"
            Case (UseHighV = 7)
                CyclesMOUT.Text = Format$(CycleCNT(SlaveNum), "0")
            Case True
                CycleCountHighV = CycleCNT(SlaveNum) + 1
                If CycleCountHighV = LoadCyclesVal(Preset(SlaveNum)) + 1 Then
                    CycleCountHighV = CycleCountHighV - 1
                End If
                CyclesMOUT.Text = Format$(CycleCountHighV, "0") & " of " & Format$(LoadCyclesVal(Preset(SlaveNum)), "0")

        End Select

        NodeChargingOUT.Visible = NodeCurrent(SlaveNum)

        PowerStatusMOUT.Text = PowerStatus(SlaveNum)
        ' The failure text only appears while the failed flag is set. PrintRFailReason turns the
        ' stored reason code into its text.
        If RegenDschFailed(SlaveNum) Then
            RegenDschFailedMOUT.Text = PrintRFailReason(RFailReason(SlaveNum))
            RegenDschFailedMOUT.Visible = True
        Else
            RegenDschFailedMOUT.Visible = False
        End If

        SupplyMOUT.Text = Format$(SupplyVolts(SlaveNum), "0.00") & " V  @  " & Format$(SupplyAmps(SlaveNum), "0.0") & " A"

        ' *** CONFIGURE NODE/TOTAL WATTS OUTPUT ***
        Select Case True
            ' Charge modes 6 and 7 with nodes take pack voltage as the sum of eight cell readings
            ' plus both lead drops. Without nodes they take the positive-terminal voltage plus the
            ' drops. Either way it is multiplied by the absolute average current, so the sign of
            ' the current does not flip the watts.
            Case ((Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7) And (UseNodes(SlaveNum)))
                WattsMOUT.Text = PrintWatts((B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Math.Abs(AvgAmps(SlaveNum)))
                SupplyWattsMLabel.Text = "Output ="

            Case ((Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7) And Not (UseNodes(SlaveNum)))
                WattsMOUT.Text = PrintWatts((BattPosVolts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Math.Abs(AvgAmps(SlaveNum)))
                SupplyWattsMLabel.Text = "Output ="


            ' Discharge mode 8 computes watts the same way as charging. Only the caption changes,
            ' depending on whether regenerative discharge is enabled.
            Case (Mode(SlaveNum) = 8 And UseNodes(SlaveNum))
                WattsMOUT.Text = PrintWatts((B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Math.Abs(AvgAmps(SlaveNum)))
                If RegenEnable(SlaveNum) = True Then
                    SupplyWattsMLabel.Text = "Regen. Disch. ="
                Else
                    SupplyWattsMLabel.Text = "Discharge ="
                End If

            Case (Mode(SlaveNum) = 8 And Not UseNodes(SlaveNum))
                WattsMOUT.Text = PrintWatts((BattPosVolts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Math.Abs(AvgAmps(SlaveNum)))
                If RegenEnable(SlaveNum) = True Then
                    SupplyWattsMLabel.Text = "Regen. Disch. ="
                Else
                    SupplyWattsMLabel.Text = "Discharge ="
                End If

            Case True
                ' The caption label is not reset here, so it keeps the caption from the last
                ' active mode.
                WattsMOUT.Text = "0.0 Watts"
        End Select

        ' *** CONFIGURE BATTERY VOLTAGES OUTPUT ***
        Select Case FirstTime
            ' Chemistries 6 and 7 show two rows, average cell and fallback voltage in millivolts
            ' (0.0125 V shows 12.5mV), and hide the column headers. CellNum 2 leaves exactly those
            ' two rows visible.
            Case LoadChemistryVal(Preset(SlaveNum)) = 6 Or LoadChemistryVal(Preset(SlaveNum)) = 7
                Batt1MLabel.Text = "Avg. Cell ="
                If Show4Decimals.Checked Then
                    Battery1MOUT.Text = Format$(MaxCellVolts(SlaveNum), "0.0000V")
                Else
                    Battery1MOUT.Text = Format$(MaxCellVolts(SlaveNum), "0.000V")
                End If
                Batt2MLabel.Text = "Fallback V. ="
                Battery2MOUT.Text = Format$(FallBackVolts(SlaveNum) * 1000, "0.0mV")
                VoltsMHeader.Visible = False
                BypassMHeader.Visible = False
                CellNum = 2

            Case LoadChemistryVal(Preset(SlaveNum)) = 11
                ' *** DO NOT CHANGE ANYTHING
                CellNum = -1

            ' Without nodes, and with per-cell display off, only the average-cell row is shown.
            ' Cell 2 gets its label text but stays hidden because CellNum is 1.
            Case (Not UseNodes(SlaveNum) And Not ShowCells.Checked)
                Batt1MLabel.Text = "Avg. Cell ="
                Batt2MLabel.Text = "Cell 2 ="
                If Show4Decimals.Checked Then
                    Battery1MOUT.Text = Format$(MaxCellVolts(SlaveNum), "0.0000V")
                Else
                    Battery1MOUT.Text = Format$(MaxCellVolts(SlaveNum), "0.000V")
                End If
                VoltsMHeader.Visible = False
                BypassMHeader.Visible = False
                CellNum = 1

            ' Bypass duty is scaled from a 0–32 PWM value to percent with PWM * 99 / 32: PWM 32
            ' gives 99 and PWM 8 gives 24.75, which formats as "25". Because the display options
            ' are tested in this order, bypass percent wins over balance current, and balance
            ' current wins over charge current.
            Case ShowBypassPercent.Checked
                Batt1MLabel.Text = "Cell 1 ="
                Batt2MLabel.Text = "Cell 2 ="
                Battery1MOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " & PAD(Format$(BP1PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery2MOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " & PAD(Format$(BP2PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery3MOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " & PAD(Format$(BP3PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery4MOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " & PAD(Format$(BP4PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery5MOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " & PAD(Format$(BP5PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery6MOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " & PAD(Format$(BP6PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery7MOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " & PAD(Format$(BP7PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                Battery8MOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " & PAD(Format$(BP8PWM(SlaveNum) * 99 / 32, "0"), 2) & "%"
                VoltsMHeader.Visible = True
                BypassMHeader.Visible = True
                ' The visible row count follows the cell count of channel 1.
                CellNum = CH1CELLS(SlaveNum)
            ' Balance current in mA is PWM * 1000 / 32, so PWM 8 shows 250 mA. The 1.0F factor
            ' makes the product floating point.
            Case ShowBalanceCurrent.Checked
                Batt1MLabel.Text = "Cell 1 ="
                Batt2MLabel.Text = "Cell 2 ="
                Battery1MOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " & PAD(Format$(BP1PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery2MOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " & PAD(Format$(BP2PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery3MOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " & PAD(Format$(BP3PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery4MOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " & PAD(Format$(BP4PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery5MOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " & PAD(Format$(BP5PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery6MOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " & PAD(Format$(BP6PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery7MOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " & PAD(Format$(BP7PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                Battery8MOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " & PAD(Format$(BP8PWM(SlaveNum) * 1.0F * 1000 / 32, "0"), 3) & "mA"
                VoltsMHeader.Visible = True
                BypassMHeader.Visible = True
                CellNum = CH1CELLS(SlaveNum)
            ' Each cell's charge current is the absolute pack current minus the bypassed part, PWM
            ' / 32 amps. With 2.00 A and PWM 8 this is 2.00 - 0.25 = "1.75A".
            Case ShowChargeCurrent.Checked
                Batt1MLabel.Text = "Cell 1 ="
                Batt2MLabel.Text = "Cell 2 ="
                Battery1MOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP1PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery2MOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP2PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery3MOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP3PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery4MOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP4PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery5MOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP5PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery6MOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP6PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery7MOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP7PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery8MOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " & Format$(Math.Abs(AvgAmps(SlaveNum)) - (BP8PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                VoltsMHeader.Visible = True
                BypassMHeader.Visible = True
                CellNum = CH1CELLS(SlaveNum)
            ' The default branch shows plain voltages to three decimals, with no bypass figure.
            Case FirstTime
                Batt1MLabel.Text = "Cell 1 ="
                Batt2MLabel.Text = "Cell 2 ="
                Battery1MOUT.Text = Format$(B1Volts(SlaveNum), "0.000") & "V"
                Battery2MOUT.Text = Format$(B2Volts(SlaveNum), "0.000") & "V"
                Battery3MOUT.Text = Format$(B3Volts(SlaveNum), "0.000") & "V"
                Battery4MOUT.Text = Format$(B4Volts(SlaveNum), "0.000") & "V"
                Battery5MOUT.Text = Format$(B5Volts(SlaveNum), "0.000") & "V"
                Battery6MOUT.Text = Format$(B6Volts(SlaveNum), "0.000") & "V"
                Battery7MOUT.Text = Format$(B7Volts(SlaveNum), "0.000") & "V"
                Battery8MOUT.Text = Format$(B8Volts(SlaveNum), "0.000") & "V"
                VoltsMHeader.Visible = True
                BypassMHeader.Visible = True
                CellNum = CH1CELLS(SlaveNum)
        End Select

        ' With node current, milliohms are blanked and a note explains why. Otherwise real values
        ' appear only once ShowVR is set for this unit.
        If NodeCurrent(SlaveNum) Then
            mOhm1MOUT.Text = "-.- mΩ"
            mOhm2MOUT.Text = "-.- mΩ"
            mOhm3MOUT.Text = "-.- mΩ"
            mOhm4MOUT.Text = "-.- mΩ"
            mOhm5MOUT.Text = "-.- mΩ"
            mOhm6MOUT.Text = "-.- mΩ"
            mOhm7MOUT.Text = "-.- mΩ"
            mOhm8MOUT.Text = "-.- mΩ"
            mOhmBox.Text = "NOTE:  Milliohms can only be read with 4 point measurement using the balance connector and the battery power connector."
            VROffsetOUT.Text = "-.- mΩ"
        Else
            If ShowVR(SlaveNum) Then
                mOhm1MOUT.Text = Format$(mOhm1(SlaveNum), "0.0") & " mΩ"
                mOhm2MOUT.Text = Format$(mOhm2(SlaveNum), "0.0") & " mΩ"
                mOhm3MOUT.Text = Format$(mOhm3(SlaveNum), "0.0") & " mΩ"
                mOhm4MOUT.Text = Format$(mOhm4(SlaveNum), "0.0") & " mΩ"
                mOhm5MOUT.Text = Format$(mOhm5(SlaveNum), "0.0") & " mΩ"
                mOhm6MOUT.Text = Format$(mOhm6(SlaveNum), "0.0") & " mΩ"
                mOhm7MOUT.Text = Format$(mOhm7(SlaveNum), "0.0") & " mΩ"
                mOhm8MOUT.Text = Format$(mOhm8(SlaveNum), "0.0") & " mΩ"
                mOhmBox.Text = ""
                ' The offset resistance is VROffset divided by VRAmps: 5 over 2 shows "2.5 mΩ".
                VROffsetOUT.Text = Format$(VROffset(SlaveNum) / VRAmps(SlaveNum), "0.0") & " mΩ"
            Else
                mOhm1MOUT.Text = "-.- mΩ"
                mOhm2MOUT.Text = "-.- mΩ"
                mOhm3MOUT.Text = "-.- mΩ"
                mOhm4MOUT.Text = "-.- mΩ"
                mOhm5MOUT.Text = "-.- mΩ"
                mOhm6MOUT.Text = "-.- mΩ"
                mOhm7MOUT.Text = "-.- mΩ"
                mOhm8MOUT.Text = "-.- mΩ"
                mOhmBox.Text = "NOTE:  It takes 3 min to caclulate mOhms.  Milliohms can only be measured on packs charged from below 75%."
                VROffsetOUT.Text = "-.- mΩ"
            End If
        End If
        ' The fuel row is hidden when the preset does not use fuel. A negative reading shows
        ' dashes.
        If LoadUseFuelVal(Preset(SlaveNum)) = 0 Then
            Fuel1MLabel.Visible = False
            Fuel1MOUT.Visible = False
        Else
            Fuel1MLabel.Visible = True
            Fuel1MOUT.Visible = True
            If Fuel116(SlaveNum) >= 0 Then
                ' The reading is in tenths of a percent and Int truncates it, so 875 shows "87 %".
                Fuel1MOUT.Text = Format$(Int(Fuel116(SlaveNum) / 10), "0") & " %"
            Else
                Fuel1MOUT.Text = " --- %"
            End If
        End If

        ' Stores the per-unit sum of the eight cell voltages in the shared VoltsSum array for
        ' other code to read. The pack text below sums the cells again itself.
        VoltsSum(SlaveNum) = B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum)
        PAckTotal = "" ' *** CLEAR PACK TOTAL STRING

        ' *** DO PACK TOTAL CELLS VERIFIED ***
        Select Case True
            ' Mode 0 forces a zero reading. With nodes the eight cells are summed; otherwise the
            ' averaged positive-terminal voltage is used.
            Case (Mode(SlaveNum) = 0)
                PAckTotal = Format$(0, "0.000V") ' ***  ZERO VOLTS FOR DATA COM STOP ***

            Case UseNodes(SlaveNum)
                PAckTotal = Format$(B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum), "0.000") & " V"

            Case (True)
                PAckTotal = Format$(BattPosAvgVolts(SlaveNum), "0.000V")
        End Select

        ' *** DO PACK TOTAL CELLS VERIFIED ***
        Select Case True
            ' For chemistry 6 or 7 with a preset cell count of 0, the cell count is left off. In
            ' every other case a suffix is added, for example "12.600V  3S  Verified".
            Case (LoadChemistryVal(Preset(SlaveNum)) = 6 Or LoadChemistryVal(Preset(SlaveNum)) = 7) And LoadCellsVal(Preset(SlaveNum)) = 0
                ' *** DO NOTHING ***
            Case (True)
                ' *** ADDS CELLS VERIFIED TO THE PACK TOTAL ***
                PAckTotal = PAckTotal & "  " & Format$(CH1CELLS(SlaveNum), "0S")
                If CellCountVerified(SlaveNum) = True Then
                    PAckTotal = PAckTotal & "  Verified"
                End If
        End Select

        PackSumMOUT.Text = PAckTotal

        ' While SkipPresetUpdateCNT is positive the preset lines are left as they are. A preset
        ' number outside 1..TotalPresets blanks them.
        Select Case True
            Case (SkipPresetUpdateCNT > 0)
                ' *** DO NOTHING
            Case (Preset(SlaveNum) <= 0) Or (Preset(SlaveNum) > TotalPresets)
                CurrentPresetOUTL1.Text = ""
                CurrentPresetOUTL2.Text = ""
            Case (Not PresetGood(SlaveNum))
                CurrentPresetOUTL1.Text = "  EMPTY PRESET"
                CurrentPresetOUTL2.Text = ""
            Case (True)
                CurrentPresetOUTL1.Text = RemoveSpaces(PresetChem4(Preset(SlaveNum)) & PresetNameL1Text(Preset(SlaveNum)))
                CurrentPresetOUTL2.Text = PresetNameL2AutoTextRAM(Preset(SlaveNum))
                ' WaitForPreset is only cleared here, once a valid, filled preset has been shown.
                WaitForPreset = False
        End Select

        ' With more than one parallel pack the per-pack mAh is shown, followed by "nP=" and the
        ' per-pack figure times the pack count, e.g. 1200 per pack with 2 packs gives a 2400
        ' total.
        If (Packs(SlaveNum)) <= 1 Then
            AhInMOUT.Text = PrintmAh(AHSUMIN(SlaveNum)) & " mAh"
            AhOutMOUT.Text = PrintmAh(AHSUMOUT(SlaveNum)) & " mAh"
        Else
            AhInMOUT.Text = PrintmAh(AHSUMIN(SlaveNum)) & "  " & Format$(Packs(SlaveNum), "0") & "P=" & PrintmAh(AHSUMIN(SlaveNum) * Packs(SlaveNum)) & " mAh"
            AhOutMOUT.Text = PrintmAh(AHSUMOUT(SlaveNum)) & "  " & Format$(Packs(SlaveNum), "0") & "P=" & PrintmAh(AHSUMOUT(SlaveNum) * Packs(SlaveNum)) & " mAh"
        End If

        ' *** DO MULTI STRING & DIFFERENT AMP CALCULATIONS
        Select Case True
            ' In charge modes, once constant-voltage has started the target voltage is shown
            ' instead of amps. Cold weather lowers it by the preset offset, e.g. 4.200 - 0.100 =
            ' "4.100V".
            Case Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7
                If CVStarted(SlaveNum) Then
                    If ColdWeather(SlaveNum) Then
                        SetAmpsMOUT.Text = Format$(LoadChargeVoltsVal(Preset(SlaveNum)) - LoadColdWeatherVoltsVal(Preset(SlaveNum)), "0.000") & "V  (C.V.)"
                    Else
                        SetAmpsMOUT.Text = Format$(LoadChargeVoltsVal(Preset(SlaveNum)), "0.000") & "V  (C.V.)"
                    End If
                Else
                    If Packs(SlaveNum) <= 1 Then
                        SetAmpsMOUT.Text = PrintAmps(SetAmps(SlaveNum)) & "  (C.C.)"
                    Else
                        ' Here SetAmps is printed as it is behind the "nP=" prefix, not divided or
                        ' multiplied by the pack count.
                        SetAmpsMOUT.Text = Format$(Packs(SlaveNum), "0") & "P=" & PrintAmps(SetAmps(SlaveNum)) & "  (C.C.)"
                    End If
                End If
            Case True
                If Packs(SlaveNum) <= 1 Then
                    SetAmpsMOUT.Text = PrintAmps(SetAmps(SlaveNum))
                Else
                    SetAmpsMOUT.Text = Format$(Packs(SlaveNum), "0") & "P=" & PrintAmps(SetAmps(SlaveNum))
                End If
        End Select

        If Packs(SlaveNum) <= 1 Then
            CurrentMOUT.Text = PrintAmps(AvgAmps(SlaveNum))
        Else
            ' AvgAmps is the total across parallel packs, so the per-pack figure comes first: 10 A
            ' over 2 packs shows 5 A, then "2P=" 10 A.
            CurrentMOUT.Text = PrintAmps(AvgAmps(SlaveNum) / Packs(SlaveNum)) & "  " & Format$(Packs(SlaveNum), "0") & "P=" & PrintAmps(AvgAmps(SlaveNum))
        End If

        If DschEnable(SlaveNum) Then
            CurrentMLabel.Text = "Dsch. Current ="
        Else
            CurrentMLabel.Text = "Current ="
        End If

        If ColdWeather(SlaveNum) Then
            ColdWeatherOUT.Visible = True
            ' BringToFront keeps the cold-weather notice above any control that overlaps it.
            ColdWeatherOUT.BringToFront()
        Else
            ColdWeatherOUT.Visible = False
        End If

        ' *** DO SPECIAL OUTPUT STATUS MODES
        Select Case True
            ' The error text wins over all mode text only while the core-dump option is checked.
            ' Otherwise an error shows only through mode 99 further down.
            Case (SubmitWin.ShowCoreDump.Checked) And (ErrorCode(SlaveNum) <> 0)
                Status.Text = "SAFETY CODE " & Format$(ErrorCode(SlaveNum), "0") & ":  " & ErrorTXT(ErrorCode(SlaveNum), SlaveNum)
                OutputLineMode = "Er(" & Format$(ErrorCode(SlaveNum), "0") & ")"

            ' A data timeout is tested before any mode, so stale mode values are not shown as
            ' current status.
            Case (NoDataCNT > NoDataMAX)
                Status.Text = "No Data from " & Title
                OutputLineMode = "NoData"
                FirmVersion(SlaveNum) = 0
                ' When the unit was idle or finished, the presets/options loaded flags are cleared
                ' unless there are local changes, and PopulateLoadedPresets is reset.
                If Mode(SlaveNum) = 0 Or CDComplete(SlaveNum) Then
                    If Not PresetsChanged Then
                        PresetsLoaded = False
                    End If
                    If Not OptionsChanged Then
                        OptionsLoaded = False
                    End If
                    PopulateLoadedPresets = False
                End If

            Case (Mode(SlaveNum) = 0)
                Status.Text = "Waiting to Start"
                OutputLineMode = "Waiting"
                ' Idle mode flags that the next run begins a new cycle number.
                NewCycleNumber = True

            Case (Mode(SlaveNum) = 1)
                Status.Text = "Detecting Cells"
                OutputLineMode = "D.Cells"

            Case (Mode(SlaveNum) = 2)
                Status.Text = "Ch1 Startup"
                OutputLineMode = "Ch1St."

            Case (Mode(SlaveNum) = 3)
                Status.Text = "Ch1/2 Startup"
                OutputLineMode = "Ch1/2S."

            ' In mode 6, completion is tested before low-voltage restore, and a plain charge uses
            ' EndDischarge0Str as the output mode.
            Case (Mode(SlaveNum) = 6)
                Select Case True
                    Case CDComplete(SlaveNum) = True
                        Status.Text = "Charge Complete"
                        OutputLineMode = "Done"
                    Case ReduceAmps(SlaveNum) = True
                        Status.Text = "Low Voltage Restore"
                        OutputLineMode = "L.V.R."

                    Case True
                        Status.Text = "Charging"
                        OutputLineMode = EndDischarge0Str
                End Select

            Case (Mode(SlaveNum) = 7)
                Select Case True
                    Case CDComplete(SlaveNum) = True
                        Status.Text = "Charge Complete"
                        OutputLineMode = "Done"

                    ' In mode 7, chemistry 8 shows "Finishing" instead of trickle, unless the
                    ' charge is already complete.
                    Case LoadChemistryVal(Preset(SlaveNum)) = 8
                        Status.Text = "Finishing"
                        OutputLineMode = "Finishing"

                    Case True
                        Status.Text = "Trickle Charge"
                        OutputLineMode = "Trickle"
                End Select

            Case (Mode(SlaveNum) = 8)
                Select Case True
                    Case CDComplete(SlaveNum)
                        Status.Text = "Discharge Complete"
                        OutputLineMode = "Done"

                    Case RegenEnable(SlaveNum) = False
                        Status.Text = "Internal Discharge"
                        OutputLineMode = "Dsch"

                    Case RegenEnable(SlaveNum) = True
                        Status.Text = "Regenerative Discharge"
                        OutputLineMode = "RDch"
                End Select

            Case (Mode(SlaveNum) = 9)
                Status.Text = "Monitoring Cells"
                OutputLineMode = "Mon."

            Case (Mode(SlaveNum) = 11)
                ' Remaining cool-down is the preset's cool-down value minus ChargeSEC: 300 - 120
                ' shows "180 Sec Remain".
                CoolTimeLeft = LoadCoolDownVal(Preset(SlaveNum)) - ChargeSEC(SlaveNum)

                Status.Text = "Cool Down  (" & Format$(CoolTimeLeft, "0") & " Sec Remain)"
                OutputLineMode = "Cool"

            Case (Mode(SlaveNum) = 10)
                Status.Text = "Wait for Button Press"
                OutputLineMode = "Wait"

            Case (Mode(SlaveNum) = 30)
                Status.Text = "Slave Mode"
                OutputLineMode = "Slave"

            Case (Mode(SlaveNum) = 99)
                Status.Text = "SAFETY CODE " & Format$(ErrorCode(SlaveNum), "0") & ":  " & ErrorTXT(ErrorCode(SlaveNum), SlaveNum)
                OutputLineMode = "Er(" & Format$(ErrorCode(SlaveNum), "0") & ")"


            Case (True)
                Status.Text = "UNKNOWN MODE " & Format$(Mode(SlaveNum), "0")
                OutputLineMode = "UNKNOWN"

        End Select

        ' The raw mode number is always shown. Mode 99 adds the error code, for example "99
        ' Er(4)".
        ModeOUT.Text = Format$(Mode(SlaveNum), "0")
        If Mode(SlaveNum) = 99 Then
            ModeOUT.Text = ModeOUT.Text & " Er(" & Format$(ErrorCode(SlaveNum), "0") & ")"
        End If

        ' A cell count of 0 still leaves the first row visible. Only the -1 from chemistry 11
        ' hides every row.
        If CellNum = 0 Then
            CellNum = 1
        End If

        ' Row n is visible when CellNum >= n: with CellNum 4, rows 1–4 show and rows 5–8 are
        ' hidden.
        Batt1MLabel.Visible = CellNum >= 1
        Batt2MLabel.Visible = CellNum >= 2
        Batt3MLabel.Visible = CellNum >= 3
        Batt4MLabel.Visible = CellNum >= 4
        Batt5MLabel.Visible = CellNum >= 5
        Batt6MLabel.Visible = CellNum >= 6
        Batt7MLabel.Visible = CellNum >= 7
        Batt8MLabel.Visible = CellNum >= 8

        Battery1MOUT.Visible = CellNum >= 1
        Battery2MOUT.Visible = CellNum >= 2
        Battery3MOUT.Visible = CellNum >= 3
        Battery4MOUT.Visible = CellNum >= 4
        Battery5MOUT.Visible = CellNum >= 5
        Battery6MOUT.Visible = CellNum >= 6
        Battery7MOUT.Visible = CellNum >= 7
        Battery8MOUT.Visible = CellNum >= 8

        ' The milliohm rows use the same count as the voltage rows, so in the two-row chemistry
        ' 6/7 layout two milliohm rows also stay visible.
        mOhm1MLabel.Visible = CellNum >= 1
        mOhm2MLabel.Visible = CellNum >= 2
        mOhm3MLabel.Visible = CellNum >= 3
        mOhm4MLabel.Visible = CellNum >= 4
        mOhm5MLabel.Visible = CellNum >= 5
        mOhm6MLabel.Visible = CellNum >= 6
        mOhm7MLabel.Visible = CellNum >= 7
        mOhm8MLabel.Visible = CellNum >= 8

        mOhm1MOUT.Visible = CellNum >= 1
        mOhm2MOUT.Visible = CellNum >= 2
        mOhm3MOUT.Visible = CellNum >= 3
        mOhm4MOUT.Visible = CellNum >= 4
        mOhm5MOUT.Visible = CellNum >= 5
        mOhm6MOUT.Visible = CellNum >= 6
        mOhm7MOUT.Visible = CellNum >= 7
        mOhm8MOUT.Visible = CellNum >= 8

    End Sub

End Class
