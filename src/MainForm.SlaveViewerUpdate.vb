' Refreshes the Slave Viewer panel on the main form for one slave, reading the per-slave arrays
' indexed by SlaveNum and the preset settings fetched through the LoadXxxVal(Preset(SlaveNum))
' lookups, and writing formatted text into the panel's labels. Several blocks set a Boolean to
' True and then Select Case on it, so each Case is a condition and only the first one that is True
' runs; the order of the Cases is the priority. The cell-display block decides SVChanNum, and the
' final block uses it to show or hide the eight cell and resistance rows, so that block must stay
' last. VoltsSum(SlaveNum) is also rewritten on every call.
Imports System.Math
Imports System.Array

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '--- Update the Slave Viewer --------------------------------------------------------
    Private Sub UpdateSlaveViewer(ByVal SlaveNum As Short)
        ' Number of lower rows to show. The chemistry Select sets it; -1 hides every row and 0 is
        ' raised to 1 before the visibility block.
        Dim SVChanNum As Short  ' Counts the Slave Viewer channel number (1 to 8)
        ' Receives the preset's LoadCyclesVal value, not a cell count; the cycle display below
        ' compares it against 7.
        Dim NumCells As Short
        Dim PackSumStr As String
        Dim CycNumber As Short
        ' TestFlag, ADSmode, GoodChemistry, ChargeFlag, ChemistryFlag and ChargerFlag are always
        ' set to True before use, so the Select Case blocks below act as first-true-condition
        ' chains.
        Dim TestFlag As Boolean
        Dim ADSmode As Boolean
        Dim GoodChemistry As Boolean
        Dim ChargeFlag As Boolean
        Dim ChemistryFlag As Boolean
        Dim ChargerFlag As Boolean

        ' First assume that there is only 1 cell (top figure) channel to display:
        SVChanNum = 1

        ' First, get the present parameters for this Slave:

        NumCells = LoadCyclesVal(Preset(SlaveNum))

        ' Display cycle count in the Slave Viewer:

        TestFlag = True
        ' Because TestFlag is True, this is simply StartMode <> 3; any other start mode has no
        ' cycle count to show.
        If (StartMode(SlaveNum) <> 3) = TestFlag Then
            CyclesSOUT.Text = "None"
        Else
            ' When the preset's cycles value is 7, the raw CycleCNT is shown with no total.
            TestFlag = NumCells = 7  ' CV Charging
            If TestFlag = True Then
                CyclesSOUT.Text = Format(CycleCNT(SlaveNum), "0")
            Else
                ' TestFlag is forced True, so every other case takes the "n of total" display.
                TestFlag = True
                If TestFlag = True Then
                    ' Shows the 1-based cycle in progress, clamped at the total. For a total of 5
                    ' with CycleCNT 5, 6 is pulled back to 5, giving "5 of 5" instead of "6 of 5".
                    CycNumber = CycleCNT(SlaveNum) + 1
                    If CycNumber = LoadCyclesVal(Preset(SlaveNum)) + 1 Then CycNumber = CycNumber - 1
                    CyclesSOUT.Text =
                    Format(CycNumber, "0") & " of " & Format(LoadCyclesVal(Preset(SlaveNum)), "0")
                End If
            End If
        End If

        ' Display power status in Slave Viewer

        If CellsSlaveNumBox.Text = "Auto Scroll All" Then
            ' In "Auto Scroll All" the viewer cycles through slaves, so the three sections are
            ' tagged with the slave number being shown; otherwise the tags are hidden.
            CellsExpOUT.Text = "Exp. " & Format(SlaveNum, "0")
            SupplyExpOUT.Text = "Exp. " & Format(SlaveNum, "0")
            IRExpOUT.Text = "Exp. " & Format(SlaveNum, "0")
            CellsExpOUT.Visible = True
            SupplyExpOUT.Visible = True
            IRExpOUT.Visible = True
        Else
            CellsExpOUT.Visible = False
            SupplyExpOUT.Visible = False
            IRExpOUT.Visible = False
        End If
        PowerStatusSOUT.Text = PowerStatus(SlaveNum)

        ' For example 13.8 V and 5.26 A produce "13.80 V  @  5.3 A".
        SupplySOUT.Text = Format(SupplyVolts(SlaveNum), "0.00") & " V  @  " & Format(SupplyAmps(SlaveNum), "0.0") & " A"

        ' The reason text is shown only while the failure flag is set, and hidden otherwise so an
        ' old reason does not linger.
        If RegenDschFailed(SlaveNum) = True Then
            RegenDschFailedSOUT.Text = PrintRFailReason(RFailReason(SlaveNum))
            RegenDschFailedSOUT.Visible = True
        Else
            RegenDschFailedSOUT.Visible = False
        End If

        ' Display Watts in Slave Viewer:

        ADSmode = True
        ' Modes 6 and 7 are labelled as output and mode 8 as discharge. Power is pack voltage plus
        ' both connection drops, multiplied by the magnitude of AvgAmps, so discharge current
        ' still gives positive watts.
        Select Case ADSmode

            Case ((Mode(SlaveNum) = 6) Or (Mode(SlaveNum) = 7)) And UseNodes(SlaveNum) = True

                ' With nodes the pack voltage is the sum of the eight node readings. For example,
                ' 8 × 3.7 V = 29.6 V plus 0.2 V + 0.2 V of drops, at −2.5 A, gives 30.0 × 2.5 = 75
                ' W passed to PrintWatts.
                WattsSOUT.Text = PrintWatts((B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                            + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) _
                                            + B7Volts(SlaveNum) + B8Volts(SlaveNum) + NegVDrop(SlaveNum) _
                                            + PosVDrop(SlaveNum)) * Abs(AvgAmps(SlaveNum)))

                SupplyWattsSLabel.Text = "Output ="

            Case ((Mode(SlaveNum) = 6) Or (Mode(SlaveNum) = 7)) And UseNodes(SlaveNum) = False

                ' Without nodes, BattPosVolts stands in for the node sum.
                WattsSOUT.Text = PrintWatts((BattPosVolts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Abs(AvgAmps(SlaveNum)))

                SupplyWattsSLabel.Text = "Output ="

                ' For Modules that are Discharging or Regen Discharging

            Case Mode(SlaveNum) = 8 And UseNodes(SlaveNum) = True

                WattsSOUT.Text = PrintWatts((B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                            + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) _
                                            + B7Volts(SlaveNum) + B8Volts(SlaveNum) + NegVDrop(SlaveNum) _
                                            + PosVDrop(SlaveNum)) * Abs(AvgAmps(SlaveNum)))

                ' The same discharge power gets a different caption depending on RegenEnable.
                If RegenEnable(SlaveNum) = True Then
                    SupplyWattsSLabel.Text = "Regen. Disch. ="
                Else
                    SupplyWattsSLabel.Text = "Discharge ="
                End If

            Case Mode(SlaveNum) = 8 And UseNodes(SlaveNum) = False

                WattsSOUT.Text = PrintWatts((BattPosVolts(SlaveNum) + NegVDrop(SlaveNum) + PosVDrop(SlaveNum)) * Abs(AvgAmps(SlaveNum)))

                If RegenEnable(SlaveNum) = True Then
                    SupplyWattsSLabel.Text = "Regen. Disch. ="
                Else
                    SupplyWattsSLabel.Text = "Discharge ="
                End If

            ' Any other mode shows zero watts. SupplyWattsSLabel is not touched here, so it keeps
            ' whatever caption an earlier call gave it.
            Case ADSmode = True

                WattsSOUT.Text = "0.0 Watts"

        End Select

        ' Display cell voltages and pulse widths in Slave Viewer:

        ChemistryFlag = True
        ' The Case order sets priority. Chemistry 6 or 7 wins even with nodes in use, then 11,
        ' then no nodes, then the three display checkboxes in order, and last the plain node
        ' voltages.
        Select Case ChemistryFlag

            Case LoadChemistryVal(Preset(SlaveNum)) = 6 Or LoadChemistryVal(Preset(SlaveNum)) = 7   ' LiPo or LiFePO4

                Batt1SLabel.Text = "Avg. Cell ="

                If Show4Decimals.Checked = True Then
                    Battery1SOUT.Text = Format(MaxCellVolts(SlaveNum), "0.0000V")
                Else
                    Battery1SOUT.Text = Format(MaxCellVolts(SlaveNum), "0.000V")
                End If

                Batt2SLabel.Text = "Fallback V. ="
                ' FallBackVolts is in volts and shown in millivolts; 0.0125 becomes "12.5mV".
                Battery2SOUT.Text = Format(FallBackVolts(SlaveNum) * 1000, "0.0mV")

                VoltsSHeader.Visible = False
                BypassSHeader.Visible = False

                ' Two rows are shown: the average cell and the fallback voltage.
                SVChanNum = 2

            Case LoadChemistryVal(Preset(SlaveNum)) = 11  ' Bypass Mode blank the lower right corner do not use
                ' -1 leaves every row hidden at the end, because no ">= n" test passes. No row
                ' text or headers are updated in this case.
                SVChanNum = -1

            ' Only row 1 is shown (SVChanNum = 1), so the "Cell 2 =" caption set here stays
            ' hidden.
            Case UseNodes(SlaveNum) = False    ' Display the average voltage for Charging, Storage and Cycling

                Batt1SLabel.Text = "Avg. Cell ="
                Batt2SLabel.Text = "Cell 2 ="

                If Show4Decimals.Checked = True Then
                    Battery1SOUT.Text = Format(MaxCellVolts(SlaveNum), "0.0000V")
                Else
                    Battery1SOUT.Text = Format(MaxCellVolts(SlaveNum), "0.000V")
                End If

                VoltsSHeader.Visible = False
                BypassSHeader.Visible = False
                SVChanNum = 1

            ' The PWM value is scaled to a percentage by × 99 / 32, so 32 gives 99 and 8 gives
            ' 24.75, shown as "25", before going through PAD with 2.
            Case ShowBypassPercent.Checked

                Batt1SLabel.Text = "Cell 1 ="
                Batt2SLabel.Text = "Cell 2 ="

                Battery1SOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP1PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery2SOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP2PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery3SOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP3PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery4SOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP4PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery5SOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP5PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery6SOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP6PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery7SOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP7PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                Battery8SOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " _
                                    & PAD(Format((BP8PWM(SlaveNum) * 99 / 32), "0"), 2) & "%"

                VoltsSHeader.Visible = True
                BypassSHeader.Visible = True
                ' All eight rows are filled, but only the first CH1CELLS rows are shown; any count
                ' above 8 shows all eight.
                SVChanNum = CH1CELLS(SlaveNum)

            ' Each PWM step is 1000/32 = 31.25 mA; PWM 8 gives 250 mA. The 1.0F factor makes the
            ' arithmetic floating point.
            Case ShowBalanceCurrent.Checked

                Batt1SLabel.Text = "Cell 1 ="
                Batt2SLabel.Text = "Cell 2 ="

                Battery1SOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP1PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery2SOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP2PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery3SOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP3PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery4SOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP4PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery5SOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP5PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery6SOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP6PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery7SOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP7PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                Battery8SOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " _
                                    & PAD(Format(((BP8PWM(SlaveNum) * 1.0F) * CInt(1000) / 32), "0"), 3) & "mA"

                VoltsSHeader.Visible = True
                BypassSHeader.Visible = True
                SVChanNum = CH1CELLS(SlaveNum)

            ' Per-cell charge current is the pack current minus the bypassed share, PWM / 32 A.
            ' For 2.00 A with PWM 16, 2 − 0.5 gives "1.50A".
            Case ShowChargeCurrent.Checked

                Batt1SLabel.Text = "Cell 1 ="
                Batt2SLabel.Text = "Cell 2 ="

                Battery1SOUT.Text = PrintCell(B1Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP1PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery2SOUT.Text = PrintCell(B2Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP2PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery3SOUT.Text = PrintCell(B3Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP3PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery4SOUT.Text = PrintCell(B4Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP4PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery5SOUT.Text = PrintCell(B5Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP5PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery6SOUT.Text = PrintCell(B6Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP6PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery7SOUT.Text = PrintCell(B7Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP7PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"
                Battery8SOUT.Text = PrintCell(B8Volts(SlaveNum)) & "V  " _
                                    & Format(Abs(AvgAmps(SlaveNum)) - (BP8PWM(SlaveNum) * 1.0F / 32), "0.00") & "A"

                VoltsSHeader.Visible = True
                BypassSHeader.Visible = True
                SVChanNum = CH1CELLS(SlaveNum)

            ' Fallback when no checkbox is ticked: raw node voltages with three decimals,
            ' formatted directly rather than through PrintCell.
            Case ChemistryFlag   ' Display Node Voltages

                Batt1SLabel.Text = "Cell 1 ="
                Batt2SLabel.Text = "Cell 2 ="

                Battery1SOUT.Text = Format(B1Volts(SlaveNum), "0.000") & "V"
                Battery2SOUT.Text = Format(B2Volts(SlaveNum), "0.000") & "V"
                Battery3SOUT.Text = Format(B3Volts(SlaveNum), "0.000") & "V"
                Battery4SOUT.Text = Format(B4Volts(SlaveNum), "0.000") & "V"
                Battery5SOUT.Text = Format(B5Volts(SlaveNum), "0.000") & "V"
                Battery6SOUT.Text = Format(B6Volts(SlaveNum), "0.000") & "V"
                Battery7SOUT.Text = Format(B7Volts(SlaveNum), "0.000") & "V"
                Battery8SOUT.Text = Format(B8Volts(SlaveNum), "0.000") & "V"

                VoltsSHeader.Visible = True
                BypassSHeader.Visible = True
                SVChanNum = CH1CELLS(SlaveNum)

        End Select

        ' Display Volt Rez readings in Slave Viewer:

        If NodeCurrent(SlaveNum) = True Then
            ' When NodeCurrent is set, every resistance shows dashes whether or not ShowVR is
            ' ready.
            mOhm1SOUT.Text = "-.- mΩ"
            mOhm2SOUT.Text = "-.- mΩ"
            mOhm3SOUT.Text = "-.- mΩ"
            mOhm4SOUT.Text = "-.- mΩ"
            mOhm5SOUT.Text = "-.- mΩ"
            mOhm6SOUT.Text = "-.- mΩ"
            mOhm7SOUT.Text = "-.- mΩ"
            mOhm8SOUT.Text = "-.- mΩ"
        Else
            ' Display the Volt Rez readings if they are ready, otherwise display not ready.
            If ShowVR(SlaveNum) = True Then
                ' Resistances are shown in milliohms with one decimal.
                mOhm1SOUT.Text = Format(mOhm1(SlaveNum), "0.0") & " mΩ"
                mOhm2SOUT.Text = Format(mOhm2(SlaveNum), "0.0") & " mΩ"
                mOhm3SOUT.Text = Format(mOhm3(SlaveNum), "0.0") & " mΩ"
                mOhm4SOUT.Text = Format(mOhm4(SlaveNum), "0.0") & " mΩ"
                mOhm5SOUT.Text = Format(mOhm5(SlaveNum), "0.0") & " mΩ"
                mOhm6SOUT.Text = Format(mOhm6(SlaveNum), "0.0") & " mΩ"
                mOhm7SOUT.Text = Format(mOhm7(SlaveNum), "0.0") & " mΩ"
                mOhm8SOUT.Text = Format(mOhm8(SlaveNum), "0.0") & " mΩ"
            Else    ' Not ready yet, display dashes
                mOhm1SOUT.Text = "-.- mΩ"
                mOhm2SOUT.Text = "-.- mΩ"
                mOhm3SOUT.Text = "-.- mΩ"
                mOhm4SOUT.Text = "-.- mΩ"
                mOhm5SOUT.Text = "-.- mΩ"
                mOhm6SOUT.Text = "-.- mΩ"
                mOhm7SOUT.Text = "-.- mΩ"
                mOhm8SOUT.Text = "-.- mΩ"
            End If
        End If

        '-- Display Fuel Gauge reading

        If LoadUseFuelVal(Preset(SlaveNum)) = 0 Then
            ' A preset LoadUseFuelVal of 0 hides the fuel gauge entirely.
            Fuel1SLabel.Visible = False
            Fuel1SOUT.Visible = False
        Else
            Fuel1SLabel.Visible = True
            Fuel1SOUT.Visible = True
            ' Fuel116 is in tenths of a percent, and Int truncates it: 857 becomes 85.7, shown as
            ' "85 %". A negative value means there is no reading yet.
            If Fuel116(SlaveNum) >= 0 Then
                Fuel1SOUT.Text = Format(Int(Fuel116(SlaveNum) / 10), "0") & " %"
            Else
                Fuel1SOUT.Text = " --- %"
            End If

        End If

        ' This code block prepares the string containing the pack sum and the cell count.
        VoltsSum(SlaveNum) = B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) _
                                + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum)

        ' The sum is chosen by the first true Case. Mode 0 shows zero, node mode sums the eight
        ' node readings, and otherwise BattPosAvgVolts is used. The node branch puts a space
        ' before "V" and the others do not.
        PackSumStr = ""
        GoodChemistry = True
        Select Case GoodChemistry

            Case Mode(SlaveNum) = 0
                PackSumStr = Format(0, "0.000V")

            Case UseNodes(SlaveNum)
                PackSumStr = Format(B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) + B4Volts(SlaveNum) _
                                    + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum), "0.000") & " V"

            Case GoodChemistry
                PackSumStr = Format(BattPosAvgVolts(SlaveNum), "0.000V")

        End Select

        ' Append the cell count to the sum:

        ChargerFlag = True
        Select Case ChargerFlag

            ' This Case is empty on purpose. For chemistry 6 or 7 with a preset cell value of 0,
            ' nothing is appended; every other case falls to the next Case.
            Case ((LoadChemistryVal(Preset(SlaveNum))) = 6 Or (LoadChemistryVal(Preset(SlaveNum))) = 7) _
                        And (LoadCellsVal(Preset(SlaveNum))) = 0
            Case ChargerFlag
                ' "0S" keeps S as a literal, so a count of 6 appends "  6S".
                PackSumStr = PackSumStr & "  " & Format(CH1CELLS(SlaveNum), "0S")
                If CellCountVerified(SlaveNum) = True Then
                    PackSumStr = PackSumStr & "  Verified"
                End If

        End Select

        ' For example: "22.200 V  6S  Verified".
        PackSumSOUT.Text = PackSumStr

        ' Display AmpHours In and Out in Slave Viewer:

        If Packs(SlaveNum) <= 1 Then
            ' For one pack, or a Packs value of 0 or below, the raw sums are shown. Above that,
            ' the per-pack figure is followed by the total: 1500 with Packs 2 shows
            ' PrintmAh(1500), "  2P=", then PrintmAh(3000).
            AhInSOUT.Text = PrintmAh(AHSUMIN(SlaveNum)) & " mAh"
            AhOutSOUT.Text = PrintmAh(AHSUMOUT(SlaveNum)) & " mAh"
        Else
            AhInSOUT.Text = PrintmAh(AHSUMIN(SlaveNum)) & "  " _
                                & Format(Packs(SlaveNum), "0") & "P=" _
                                & PrintmAh(AHSUMIN(SlaveNum) * Packs(SlaveNum)) & " mAh"
            AhOutSOUT.Text = PrintmAh(AHSUMOUT(SlaveNum)) & "  " _
                                & Format(Packs(SlaveNum), "0") & "P=" _
                                & PrintmAh(AHSUMOUT(SlaveNum) * Packs(SlaveNum)) & " mAh"
        End If

        ' Set the amperage field (P=# modification also makes this change on the ChargerAmps display)

        ChargeFlag = True
        ' In charge modes 6 and 7 the set point depends on the phase. Once CVStarted is set, the
        ' target voltage is shown, otherwise the set current.
        Select Case ChargeFlag

            Case Mode(SlaveNum) = 6 Or Mode(SlaveNum) = 7
                If CVStarted(SlaveNum) = True Then

                    ' Change how the set volts are displayed if ColdWeather was popped
                    ' during this charge cycle to compensate for cold weather charging
                    If ColdWeather(SlaveNum) = True Then
                        ' The cold-weather offset is subtracted from the preset charge voltage;
                        ' 4.200 − 0.050 shows "4.150V  (C.V.)".
                        SetAmpsSOUT.Text = Format(LoadChargeVoltsVal(Preset(SlaveNum)) - LoadColdWeatherVoltsVal(Preset(SlaveNum)), "0.000") & "V  (C.V.)"
                    Else
                        SetAmpsSOUT.Text = Format(LoadChargeVoltsVal(Preset(SlaveNum)), "0.000") & "V  (C.V.)"
                    End If
                Else
                    If Packs(SlaveNum) <= 1 Then
                        SetAmpsSOUT.Text = PrintAmps(SetAmps(SlaveNum)) & "  (C.C.)"
                    Else
                        ' SetAmps is shown as is behind the "nP=" prefix, not multiplied by Packs
                        ' as the mAh totals are.
                        SetAmpsSOUT.Text = Format(Packs(SlaveNum), "0") & "P=" & PrintAmps(SetAmps(SlaveNum)) & "  (C.C.)"
                    End If
                End If
            ' Every other mode shows the set current with no phase suffix.
            Case ChargeFlag
                If Packs(SlaveNum) <= 1 Then
                    SetAmpsSOUT.Text = PrintAmps(SetAmps(SlaveNum))
                Else
                    SetAmpsSOUT.Text = Format(Packs(SlaveNum), "0") & "P=" & PrintAmps(SetAmps(SlaveNum))
                End If
        End Select

        ' If the Pack multiplier returns a value of 1 just display the current, but if it returns a number
        ' higher than 1, show the current per pack followed by the total current.

        If Packs(SlaveNum) <= 1 Then
            ' The "<= 1" test also catches a Packs of 0, so the division below never divides by
            ' zero.
            CurrentSOUT.Text = PrintAmps(AvgAmps(SlaveNum))
        Else
            ' AvgAmps 6 with Packs 3 shows PrintAmps(2), "  3P=", then PrintAmps(6).
            CurrentSOUT.Text = PrintAmps(AvgAmps(SlaveNum) / Packs(SlaveNum)) & "  " _
                               & Format(Packs(SlaveNum), "0") & "P=" & PrintAmps(AvgAmps(SlaveNum))
        End If

        ' The caption follows DschEnable only, independent of Mode.
        If DschEnable(SlaveNum) = True Then
            CurrentSLabel.Text = "Dsch. Current ="
        Else
            CurrentSLabel.Text = "Current ="
        End If

        ' SVChanNum determines how many channels should be displayed in the lower
        ' half of the Slave Viewer.  If the value is "0" pass a "1" to it so that
        ' it will display the bottom header by default:

        If SVChanNum = 0 Then
            ' This happens when CH1CELLS is 0, and keeps row 1 and its header row in view.
            SVChanNum = 1
        End If

        ' Now, based on the above outcome, display the data in the proper channels
        ' and hide the other ones, so they can be reused to display different
        ' data the next time this subroutine is ran.

        ' Show battery lines based on SVChanNum
        Batt1SLabel.Visible = (SVChanNum >= 1)
        ' Row n is shown only when SVChanNum is at least n. So -1 hides all rows, and any value of
        ' 8 or more shows all of them. The rows are hidden rather than cleared, so they can be
        ' reused on the next call.
        Batt2SLabel.Visible = (SVChanNum >= 2)
        Batt3SLabel.Visible = (SVChanNum >= 3)
        Batt4SLabel.Visible = (SVChanNum >= 4)
        Batt5SLabel.Visible = (SVChanNum >= 5)
        Batt6SLabel.Visible = (SVChanNum >= 6)
        Batt7SLabel.Visible = (SVChanNum >= 7)
        Batt8SLabel.Visible = (SVChanNum >= 8)
        Battery1SOUT.Visible = (SVChanNum >= 1)
        Battery2SOUT.Visible = (SVChanNum >= 2)
        Battery3SOUT.Visible = (SVChanNum >= 3)
        Battery4SOUT.Visible = (SVChanNum >= 4)
        Battery5SOUT.Visible = (SVChanNum >= 5)
        Battery6SOUT.Visible = (SVChanNum >= 6)
        Battery7SOUT.Visible = (SVChanNum >= 7)
        Battery8SOUT.Visible = (SVChanNum >= 8)
        'Volt Res
        mOhm1SLabel.Visible = (SVChanNum >= 1)
        ' Resistance rows follow the same count, so each resistance stays beside its cell row.
        mOhm2SLabel.Visible = (SVChanNum >= 2)
        mOhm3SLabel.Visible = (SVChanNum >= 3)
        mOhm4SLabel.Visible = (SVChanNum >= 4)
        mOhm5SLabel.Visible = (SVChanNum >= 5)
        mOhm6SLabel.Visible = (SVChanNum >= 6)
        mOhm7SLabel.Visible = (SVChanNum >= 7)
        mOhm8SLabel.Visible = (SVChanNum >= 8)
        mOhm1SOUT.Visible = (SVChanNum >= 1)
        mOhm2SOUT.Visible = (SVChanNum >= 2)
        mOhm3SOUT.Visible = (SVChanNum >= 3)
        mOhm4SOUT.Visible = (SVChanNum >= 4)
        mOhm5SOUT.Visible = (SVChanNum >= 5)
        mOhm6SOUT.Visible = (SVChanNum >= 6)
        mOhm7SOUT.Visible = (SVChanNum >= 7)
        mOhm8SOUT.Visible = (SVChanNum >= 8)

    End Sub

End Class
