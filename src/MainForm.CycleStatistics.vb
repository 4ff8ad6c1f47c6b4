' Turns the rows of DataSetRenrafen.Data into per-cycle charge and discharge statistics and a
' cycle-life estimate, all written to the single DataSetRenrafen.Info row. It also handles the
' form's buttons for the log box, library help and the two restore actions. CalcStatistics makes
' two passes over the data. The first pass groups mode-6 (charge) and mode-8 (discharge) rows into
' segments and finds the highest and lowest discharge Ah. The second pass sums readings for the
' first, second and last chosen cycles. Results are stored only when no check failed; otherwise
' only CalculatedError changes.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared flag that is raised at the start of CalcStatistics and lowered at its end, so other
    ''' code can tell that a statistics run is in progress.
    ''' </summary>
    Public Shared WebBusy As Boolean

    ''' <summary>
    ''' Set to True just before a restore routine is called. UpdateLibrary_Click sets it after a Yes
    ''' answer, and FactoryRestore_Click sets it only when its prompt was shown and confirmed.
    ''' Nothing in this file clears it.
    ''' </summary>
    Private FactoryRestorePrompt As Boolean

    ''' <summary>
    ''' Throughout this method, a segment is a run of mode-6/8 rows that share a Cycle value. A
    ''' segment counts as holding a charge or a discharge only if it has more than 10 rows of that
    ''' mode. Each failed check sets ErrorVar, which skips every later stage down to the final
    ''' message write.
    ''' </summary>
    Private Sub CalcStatistics()
        Dim RenrafenLastCycleNum As Int16

        ' For the fewer-than-100-rows case ErrorString stays at this start value, so that case
        ' writes no message of its own.
        Dim ErrorVar As Boolean = False
        Dim ErrorString As String = ""

        Dim RenrafenSumAhrIN As Single
        Dim RenrafenSumAvgCellVolts As Single
        Dim RenrafenCountAvgCellVolts As Integer
        Dim RenrafenSumAvgAmps As Single
        Dim RenrafenCountAvgAmps As Integer
        Dim RenrafenSumAvgIR As Single
        Dim RenrafenCountAvgIR As Integer
        Dim RenrafenManualAmpsMin As Single
        Dim RenrafenManualAmpsMax As Single


        Dim DschSumAhrOUT As Single
        Dim DschSumAvgCellVolts As Single
        Dim DschCountAvgCellVolts As Integer
        Dim DschSumAvgAmps As Single
        Dim DschCountAvgAmps As Integer

        ' -1 means no segment has been chosen for that slot. The rows of an unchosen slot are not
        ' summed, so its averages come out 0.
        Dim RenrafenCycle1 As Int16 = -1

        Dim DschCycle1 As Int16 = -1

        Dim RenrafenCycle2 As Int16 = -1

        Dim DschCycle2 As Int16 = -1

        Dim RenrafenSumAhrIN_Cyc2 As Single
        Dim RenrafenSumAvgCellVolts_Cyc2 As Single
        Dim RenrafenCountAvgCellVolts_Cyc2 As Integer
        Dim RenrafenSumAvgAmps_Cyc2 As Single
        Dim RenrafenCountAvgAmps_Cyc2 As Integer
        Dim RenrafenSumAvgIR_Cyc2 As Single
        Dim RenrafenCountAvgIR_Cyc2 As Integer
        Dim RenrafenManualAmpsMin_Cyc2 As Single
        Dim RenrafenManualAmpsMax_Cyc2 As Single


        Dim DschSumAhrOUT_Cyc2 As Single
        Dim DschSumAvgCellVolts_Cyc2 As Single
        Dim DschCountAvgCellVolts_Cyc2 As Integer
        Dim DschSumAvgAmps_Cyc2 As Single
        Dim DschCountAvgAmps_Cyc2 As Integer

        ' Slots for the newest charge segment and the discharge segment just before it. They feed
        ' the fade calculation and PercentRemaining.
        Dim RenrafenCycleLast As Int16 = -1
        Dim DschCycleLast As Int16 = -1

        Dim RenrafenSumAhrIN_CycL As Single
        Dim RenrafenSumAvgCellVolts_CycL As Single
        Dim RenrafenCountAvgCellVolts_CycL As Integer
        Dim RenrafenSumAvgAmps_CycL As Single
        Dim RenrafenCountAvgAmps_CycL As Integer
        Dim RenrafenSumAvgIR_CycL As Single
        Dim RenrafenCountAvgIR_CycL As Integer
        Dim RenrafenManualAmpsMin_CycL As Single
        Dim RenrafenManualAmpsMax_CycL As Single


        Dim DschSumAhrOUT_CycL As Single
        Dim DschSumAvgCellVolts_CycL As Single
        Dim DschCountAvgCellVolts_CycL As Integer
        Dim DschSumAvgAmps_CycL As Single
        Dim DschCountAvgAmps_CycL As Integer

        ' Parallel arrays indexed by segment. RenrafenCycleNum holds each segment's Cycle value,
        ' RenrafenCycleNumCount its mode-6 rows and DschCycleNumCount its mode-8 rows. All three
        ' are grown together with ReDim Preserve, so an index means the same segment in each.
        Dim RenrafenCycleNumCount(0) As Integer
        Dim RenrafenCycleNum(0) As Int16

        Dim DschCycleNumCount(0) As Integer

        ' Highest discharge Ah seen and the cycle it is credited to. CycMax stays -1 unless such a
        ' peak is found, or a first-discharge row with positive AhrOUT sets it to 0 later.
        Dim CycMax As Int16 = -1
        Dim MaxDschAhr As Single = 0

        ' 1000 is a start value that the first qualifying reading replaces. MinCycNum is used only
        ' by the alternate cycle-life case.
        Dim MinDschAhr As Single = 1000
        Dim MinCycNum As Int16 = -1

        WebBusy = True
        WriteStatus("Calculating Statistics...")

        MainForm.PresetStatusSec = 0

        ' Fewer than 100 logged rows is treated as too little data for statistics.
        If DataSetRenrafen.Data.Rows.Count < 100 Then ErrorVar = True


        If Not ErrorVar Then

            ' Every result below is written to Info(0), so without that row the calculation stops
            ' here.
            If DataSetRenrafen.Info.Rows.Count = 0 Then
                ErrorVar = True
                ErrorString = "Info Row Not Found"
            End If

        End If

        If Not ErrorVar Then

            ' -1 in RenrafenLastCycleNum means no segment exists yet. The first mode-6/8 row
            ' creates segment 0.
            RenrafenCycleNum(0) = -1

            RenrafenLastCycleNum = -1

            For Each Data As DataSetRenrafen.DataRow In DataSetRenrafen.Data

                ' Only modes 6 and 8 build segments. Rows in other modes are skipped and do not
                ' split a segment, because the next test compares against the last segment's
                ' cycle.
                If Data.Mode = 6 Or Data.Mode = 8 Then

                    ' After index 0 is filled from this row, the inequality test below compares
                    ' equal, so the same row does not open a second segment.
                    If RenrafenLastCycleNum = -1 Then
                        RenrafenLastCycleNum += 1
                        RenrafenCycleNum(RenrafenLastCycleNum) = Data.Cycle
                        RenrafenCycleNumCount(RenrafenLastCycleNum) = 0
                        DschCycleNumCount(RenrafenLastCycleNum) = 0
                    End If

                    ' A new segment opens whenever Cycle differs from the last segment's value. A
                    ' cycle number that comes back therefore gets a second entry; for example,
                    ' cycles 1,1,2,2,1 give the segments 1, 2, 1.
                    If Data.Cycle <> RenrafenCycleNum(RenrafenLastCycleNum) Then
                        RenrafenLastCycleNum += 1
                        ReDim Preserve RenrafenCycleNum(RenrafenLastCycleNum)

                        ReDim Preserve RenrafenCycleNumCount(RenrafenLastCycleNum)
                        ReDim Preserve DschCycleNumCount(RenrafenLastCycleNum)

                        RenrafenCycleNum(RenrafenLastCycleNum) = Data.Cycle
                        RenrafenCycleNumCount(RenrafenLastCycleNum) = 0
                        DschCycleNumCount(RenrafenLastCycleNum) = 0
                    End If

                    If Data.Mode = 6 Then
                        RenrafenCycleNumCount(RenrafenLastCycleNum) += 1
                        ' The AhrOUT on a charge row is credited to the previous cycle number, so
                        ' cycle-1 rows are skipped. For example, a value of 4.1 on a cycle-5
                        ' charge row that beats the current peak sets MaxDschAhr to 4.1 and CycMax
                        ' to 4.
                        If Data.AhrOUT > MaxDschAhr And Data.Cycle > 1 Then
                            MaxDschAhr = Data.AhrOUT
                            CycMax = CType(Data.Cycle - 1, Int16)
                        End If
                        ' Same rule as the peak: the lowest AhrOUT seen on a charge row of cycle 2
                        ' or later, credited to the cycle before.
                        If Data.AhrOUT < MinDschAhr And Data.Cycle > 1 Then
                            MinDschAhr = Data.AhrOUT
                            MinCycNum = CType(Data.Cycle - 1, Int16)
                        End If
                    End If
                    If Data.Mode = 8 Then
                        DschCycleNumCount(RenrafenLastCycleNum) += 1
                    End If
                End If

            Next

            ' Only reachable when every row was in some other mode.
            If RenrafenLastCycleNum = -1 Then
                ErrorVar = True
                ErrorString = "No Charges or Discharges Found"
            End If
        End If

        If Not ErrorVar Then

            ' Each discharge segment k is paired with charge segment k+1. Cycle 1 is therefore the
            ' discharge of segment 0 plus the charge of segment 1, and cycle 2 is the discharge of
            ' segment 1 plus the charge of segment 2. With two or more segments the charge of
            ' segment 1 is required. Every other slot is just left at -1 when its segment has 10
            ' rows or fewer.
            Select Case True

                ' With one segment only its discharge can be used, and it must have more than 10
                ' mode-8 rows.
                Case RenrafenLastCycleNum = 0

                    If DschCycleNumCount(RenrafenLastCycleNum) > 10 Then
                        DschCycle1 = RenrafenCycleNum(RenrafenLastCycleNum)
                    Else
                        ErrorVar = True
                        ErrorString = "No Discharge Found"
                    End If

                ' Two segments: the cycle-1 charge is required, and the discharge of segment 0 is
                ' optional.
                Case RenrafenLastCycleNum = 1

                    If RenrafenCycleNumCount(1) > 10 Then
                        RenrafenCycle1 = RenrafenCycleNum(1)
                    Else
                        ErrorVar = True
                        ErrorString = "No Charge Found #2"
                    End If

                    If DschCycleNumCount(0) > 10 Then
                        DschCycle1 = RenrafenCycleNum(0)
                    End If

                ' Three segments add the cycle-2 charge from segment 2 and the cycle-2 discharge
                ' from segment 1. No last-cycle slot is set, so the last-cycle results stay zero.
                Case RenrafenLastCycleNum = 2

                    If RenrafenCycleNumCount(1) > 10 Then
                        RenrafenCycle1 = RenrafenCycleNum(1)
                    Else
                        ErrorVar = True
                        ErrorString = "No Charge Found #3"
                    End If

                    If DschCycleNumCount(0) > 10 Then
                        DschCycle1 = RenrafenCycleNum(0)
                    End If

                    If RenrafenCycleNumCount(2) > 10 Then
                        RenrafenCycle2 = RenrafenCycleNum(2)
                    End If

                    If DschCycleNumCount(1) > 10 Then
                        DschCycle2 = RenrafenCycleNum(1)
                    End If

                ' Four segments: segment 3 becomes the last charge only when it has more than 10
                ' charge rows and also more than 10 discharge rows. Segment 2 gives the last
                ' discharge.
                Case RenrafenLastCycleNum = 3

                    If RenrafenCycleNumCount(1) > 10 Then
                        RenrafenCycle1 = RenrafenCycleNum(1)
                    Else
                        ErrorVar = True
                        ErrorString = "No Charge Found #4"
                    End If

                    If DschCycleNumCount(0) > 10 Then
                        DschCycle1 = RenrafenCycleNum(0)
                    End If

                    If RenrafenCycleNumCount(2) > 10 Then
                        RenrafenCycle2 = RenrafenCycleNum(2)
                    End If

                    If DschCycleNumCount(1) > 10 Then
                        DschCycle2 = RenrafenCycleNum(1)
                    End If

                    If RenrafenCycleNumCount(3) > 10 And DschCycleNumCount(3) > 10 Then
                        RenrafenCycleLast = RenrafenCycleNum(3)
                    End If

                    If DschCycleNumCount(2) > 10 Then
                        DschCycleLast = RenrafenCycleNum(2)
                    End If


                ' Five or more segments: the final segment gives the last charge and the one
                ' before it the last discharge. Middle segments are not summed, though their
                ' charge rows already counted toward the highest and lowest discharge Ah.
                Case True

                    If RenrafenCycleNumCount(1) > 10 Then
                        RenrafenCycle1 = RenrafenCycleNum(1)
                    Else
                        ErrorVar = True
                        ErrorString = "No Charge Found #5"
                    End If

                    If DschCycleNumCount(0) > 10 Then
                        DschCycle1 = RenrafenCycleNum(0)
                    End If

                    If RenrafenCycleNumCount(2) > 10 Then
                        RenrafenCycle2 = RenrafenCycleNum(2)
                    End If

                    If DschCycleNumCount(1) > 10 Then
                        DschCycle2 = RenrafenCycleNum(1)
                    End If

                    If RenrafenCycleNumCount(RenrafenLastCycleNum) > 10 Then
                        RenrafenCycleLast = RenrafenCycleNum(RenrafenLastCycleNum)
                    End If

                    If RenrafenLastCycleNum - 1 > 2 Then
                        If DschCycleNumCount(RenrafenLastCycleNum - 1) > 10 Then
                            DschCycleLast = RenrafenCycleNum(RenrafenLastCycleNum - 1)
                        End If
                    End If


            End Select


        End If


        ' Every accumulator is reset here. The ±1000 start values let the first constant-current
        ' SetAmps replace both bounds. If no such row is seen, the maximum stays -1000 and the
        ' manual-current flag comes out False.
        RenrafenSumAhrIN = 0
        DschSumAhrOUT = 0

        RenrafenSumAvgCellVolts = 0
        RenrafenCountAvgCellVolts = 0


        RenrafenSumAvgAmps = 0
        RenrafenCountAvgAmps = 0


        RenrafenManualAmpsMax = -1000
        RenrafenManualAmpsMin = 1000

        DschSumAvgCellVolts = 0
        DschCountAvgCellVolts = 0


        DschSumAvgAmps = 0
        DschCountAvgAmps = 0

        RenrafenSumAvgIR = 0
        RenrafenCountAvgIR = 0

        RenrafenSumAhrIN_Cyc2 = 0
        DschSumAhrOUT_Cyc2 = 0

        RenrafenSumAvgCellVolts_Cyc2 = 0
        RenrafenCountAvgCellVolts_Cyc2 = 0


        RenrafenSumAvgAmps_Cyc2 = 0
        RenrafenCountAvgAmps_Cyc2 = 0

        RenrafenManualAmpsMax_Cyc2 = -1000
        RenrafenManualAmpsMin_Cyc2 = 1000

        DschSumAvgCellVolts_Cyc2 = 0
        DschCountAvgCellVolts_Cyc2 = 0

        DschSumAvgAmps_Cyc2 = 0
        DschCountAvgAmps_Cyc2 = 0


        RenrafenSumAvgIR_Cyc2 = 0
        RenrafenCountAvgIR_Cyc2 = 0

        RenrafenSumAhrIN_CycL = 0
        DschSumAhrOUT_CycL = 0

        RenrafenSumAvgCellVolts_CycL = 0
        RenrafenCountAvgCellVolts_CycL = 0


        RenrafenSumAvgAmps_CycL = 0
        RenrafenCountAvgAmps_CycL = 0

        RenrafenManualAmpsMax_CycL = -1000
        RenrafenManualAmpsMin_CycL = 1000

        DschSumAvgCellVolts_CycL = 0
        DschCountAvgCellVolts_CycL = 0


        DschSumAvgAmps_CycL = 0
        DschCountAvgAmps_CycL = 0

        RenrafenSumAvgIR_CycL = 0
        RenrafenCountAvgIR_CycL = 0

        ' The second pass runs only after the cycle slots have been chosen without error.
        If Not ErrorVar Then
            For Each Data As DataSetRenrafen.DataRow In DataSetRenrafen.Data

                ' The discharge Ah of each discharge slot is the largest AhrOUT on the charge rows
                ' of the next cycle number. This follows the same crediting rule as the first
                ' pass.
                If Data.Cycle = (DschCycle1 + 1) And Data.Mode = 6 Then
                    If Data.AhrOUT > DschSumAhrOUT Then
                        DschSumAhrOUT = Data.AhrOUT
                    End If
                End If

                If Data.Cycle = (DschCycle2 + 1) And Data.Mode = 6 Then
                    If Data.AhrOUT > DschSumAhrOUT_Cyc2 Then
                        DschSumAhrOUT_Cyc2 = Data.AhrOUT
                    End If
                End If

                If Data.Cycle = (DschCycleLast + 1) And Data.Mode = 6 Then
                    If Data.AhrOUT > DschSumAhrOUT_CycL Then
                        DschSumAhrOUT_CycL = Data.AhrOUT
                    End If
                End If
                ' Select Case True takes only the first matching case, so a row feeds at most one
                ' of the six accumulator groups below. The three AhrOUT checks above run for every
                ' row regardless.
                Select Case True
                    ' The charge Ah is the largest AhrIN seen in the cycle, since AhrIN is
                    ' compared rather than added.
                    Case Data.Cycle = RenrafenCycle1 And Data.Mode = 6
                        If Data.AhrIN > RenrafenSumAhrIN Then
                            RenrafenSumAhrIN = Data.AhrIN
                        End If

                        ' Volts, amps and SetAmps are taken only while CVStarted is False, so
                        ' these averages cover the part of the charge before CV started. AhrIN and
                        ' IR use every row of the cycle.
                        If Data.CVStarted = False Then
                            RenrafenSumAvgCellVolts += Data.AvgCellVolts
                            RenrafenCountAvgCellVolts += 1
                            RenrafenSumAvgAmps += Data.AvgAmps
                            RenrafenCountAvgAmps += 1
                            If Data.SetAmps > RenrafenManualAmpsMax Then
                                RenrafenManualAmpsMax = Data.SetAmps
                            End If
                            If Data.SetAmps < RenrafenManualAmpsMin Then
                                RenrafenManualAmpsMin = Data.SetAmps
                            End If
                        End If

                        ' IR readings of zero or below are left out of both the sum and the count,
                        ' so they do not pull the average down.
                        If Data.AvgIR > 0 Then
                            RenrafenSumAvgIR += Data.AvgIR
                            RenrafenCountAvgIR += 1
                        End If
                    ' The first discharge sums its cell volts and current per row for the averages
                    ' written later.
                    Case Data.Cycle = DschCycle1 And Data.Mode = 8

                        DschSumAvgCellVolts += Data.AvgCellVolts
                        DschCountAvgCellVolts += 1
                        DschSumAvgAmps += Data.AvgAmps
                        DschCountAvgAmps += 1

                        ' For the first discharge, each mode-8 row overwrites DschSumAhrOUT with
                        ' its own AhrOUT. The value that remains depends on where these rows sit
                        ' relative to the next cycle's charge rows checked above.
                        DschSumAhrOUT = Data.AhrOUT
                        ' Gives CycMax 0 when the first pass found no peak, so the cycle-life
                        ' differences below start from 0 instead of -1.
                        If CycMax = -1 And Data.AhrOUT > 0 Then
                            CycMax = 0
                        End If
                    Case Data.Cycle = RenrafenCycle2 And Data.Mode = 6

                        If Data.AhrIN > RenrafenSumAhrIN_Cyc2 Then
                            RenrafenSumAhrIN_Cyc2 = Data.AhrIN
                        End If

                        If Data.CVStarted = False Then
                            RenrafenSumAvgCellVolts_Cyc2 += Data.AvgCellVolts
                            RenrafenCountAvgCellVolts_Cyc2 += 1
                            RenrafenSumAvgAmps_Cyc2 += Data.AvgAmps
                            RenrafenCountAvgAmps_Cyc2 += 1
                            If Data.SetAmps > RenrafenManualAmpsMax_Cyc2 Then
                                RenrafenManualAmpsMax_Cyc2 = Data.SetAmps
                            End If
                            If Data.SetAmps < RenrafenManualAmpsMin_Cyc2 Then
                                RenrafenManualAmpsMin_Cyc2 = Data.SetAmps
                            End If

                        End If
                        If Data.AvgIR > 0 Then
                            RenrafenSumAvgIR_Cyc2 += Data.AvgIR
                            RenrafenCountAvgIR_Cyc2 += 1
                        End If

                    ' The second and last discharge slots only gather averages here; their Ah
                    ' comes from the next cycle's charge rows.
                    Case Data.Cycle = DschCycle2 And Data.Mode = 8
                        DschSumAvgCellVolts_Cyc2 += Data.AvgCellVolts
                        DschCountAvgCellVolts_Cyc2 += 1
                        DschSumAvgAmps_Cyc2 += Data.AvgAmps
                        DschCountAvgAmps_Cyc2 += 1
                    Case Data.Cycle = RenrafenCycleLast And Data.Mode = 6

                        If Data.AhrIN > RenrafenSumAhrIN_CycL Then
                            RenrafenSumAhrIN_CycL = Data.AhrIN
                        End If

                        If Data.CVStarted = False Then
                            RenrafenSumAvgCellVolts_CycL += Data.AvgCellVolts
                            RenrafenCountAvgCellVolts_CycL += 1
                            RenrafenSumAvgAmps_CycL += Data.AvgAmps
                            RenrafenCountAvgAmps_CycL += 1
                            If Data.SetAmps > RenrafenManualAmpsMax_CycL Then
                                RenrafenManualAmpsMax_CycL = Data.SetAmps
                            End If
                            If Data.SetAmps < RenrafenManualAmpsMin_CycL Then
                                RenrafenManualAmpsMin_CycL = Data.SetAmps
                            End If

                        End If
                        If Data.AvgIR > 0 Then
                            RenrafenSumAvgIR_CycL += Data.AvgIR
                            RenrafenCountAvgIR_CycL += 1
                        End If

                    Case Data.Cycle = DschCycleLast And Data.Mode = 8
                        DschSumAvgCellVolts_CycL += Data.AvgCellVolts
                        DschCountAvgCellVolts_CycL += 1
                        DschSumAvgAmps_CycL += Data.AvgAmps
                        DschCountAvgAmps_CycL += 1
                End Select
            Next
        End If

        ' Results are stored only when no error occurred. After an error, the values already in
        ' Info(0) stay as they were.
        If Not ErrorVar Then

            DataSetRenrafen.Info(0).ChargeAhrCyc1 = RenrafenSumAhrIN
            DataSetRenrafen.Info(0).DischargeAhrCyc1 = DschSumAhrOUT
            ' Each average falls back to 0 when its count is zero, so an empty cycle never divides
            ' by zero.
            If RenrafenCountAvgCellVolts > 0 Then DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc1 = RenrafenSumAvgCellVolts / RenrafenCountAvgCellVolts Else DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc1 = 0
            If RenrafenCountAvgAmps > 0 Then DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc1 = RenrafenSumAvgAmps / RenrafenCountAvgAmps Else DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc1 = 0

            ' True when the constant-current rows had a positive SetAmps that varied by less than
            ' 0.01. For example, SetAmps values of 2.000 and 2.005 give True, while 2.0 and 2.5
            ' give False.
            DataSetRenrafen.Info(0).ManualAmpsCyc1 = RenrafenManualAmpsMax > 0 And RenrafenManualAmpsMax - RenrafenManualAmpsMin < 0.01

            If DschCountAvgAmps > 0 Then DataSetRenrafen.Info(0).AvgDschAmpsCyc1 = CType(DschSumAvgAmps / DschCountAvgAmps, Single) Else DataSetRenrafen.Info(0).AvgDschAmpsCyc1 = 0
            If DschCountAvgCellVolts > 0 Then DataSetRenrafen.Info(0).AvgDschVoltsCyc1 = DschSumAvgCellVolts / DschCountAvgCellVolts Else DataSetRenrafen.Info(0).AvgDschVoltsCyc1 = 0
            If RenrafenCountAvgIR > 0 Then DataSetRenrafen.Info(0).AvgIRCyc1 = CType(RenrafenSumAvgIR / RenrafenCountAvgIR, Single) Else DataSetRenrafen.Info(0).AvgIRCyc1 = 0

            ' C rate is average current divided by Ah; for example, 2 A into 4 Ah gives 0.5. It is
            ' 0 when either value is not positive.
            If DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc1 > 0 And DataSetRenrafen.Info(0).ChargeAhrCyc1 > 0 Then DataSetRenrafen.Info(0).RenrafenCCyc1 = CType(DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc1 / DataSetRenrafen.Info(0).ChargeAhrCyc1, Single) Else DataSetRenrafen.Info(0).RenrafenCCyc1 = 0
            ' The absolute value of the discharge current is used, so the sign the current was
            ' logged with does not change the rate.
            If Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCyc1) > 0 And DataSetRenrafen.Info(0).DischargeAhrCyc1 > 0 Then DataSetRenrafen.Info(0).DschCCyc1 = CType(Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCyc1) / DataSetRenrafen.Info(0).DischargeAhrCyc1, Single) Else DataSetRenrafen.Info(0).DschCCyc1 = 0

            DataSetRenrafen.Info(0).ChargeAhrCyc2 = RenrafenSumAhrIN_Cyc2
            DataSetRenrafen.Info(0).DischargeAhrCyc2 = DschSumAhrOUT_Cyc2
            If RenrafenCountAvgCellVolts_Cyc2 > 0 Then DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc2 = RenrafenSumAvgCellVolts_Cyc2 / RenrafenCountAvgCellVolts_Cyc2 Else DataSetRenrafen.Info(0).AvgRenrafenVoltsCyc2 = 0
            If RenrafenCountAvgAmps_Cyc2 > 0 Then DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc2 = RenrafenSumAvgAmps_Cyc2 / RenrafenCountAvgAmps_Cyc2 Else DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc2 = 0

            DataSetRenrafen.Info(0).ManualAmpsCyc2 = RenrafenManualAmpsMax_Cyc2 > 0 And RenrafenManualAmpsMax_Cyc2 - RenrafenManualAmpsMin_Cyc2 < 0.01

            If DschCountAvgAmps_Cyc2 > 0 Then DataSetRenrafen.Info(0).AvgDschAmpsCyc2 = CType(DschSumAvgAmps_Cyc2 / DschCountAvgAmps_Cyc2, Single) Else DataSetRenrafen.Info(0).AvgDschAmpsCyc2 = 0
            If DschCountAvgCellVolts_Cyc2 > 0 Then DataSetRenrafen.Info(0).AvgDschVoltsCyc2 = DschSumAvgCellVolts_Cyc2 / DschCountAvgCellVolts_Cyc2 Else DataSetRenrafen.Info(0).AvgDschVoltsCyc2 = 0
            If RenrafenCountAvgIR_Cyc2 > 0 Then DataSetRenrafen.Info(0).AvgIRCyc2 = CType(RenrafenSumAvgIR_Cyc2 / RenrafenCountAvgIR_Cyc2, Single) Else DataSetRenrafen.Info(0).AvgIRCyc2 = 0

            If DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc2 > 0 And DataSetRenrafen.Info(0).ChargeAhrCyc2 > 0 Then DataSetRenrafen.Info(0).RenrafenCCyc2 = CType(DataSetRenrafen.Info(0).AvgRenrafenAmpsCyc2 / DataSetRenrafen.Info(0).ChargeAhrCyc2, Single) Else DataSetRenrafen.Info(0).RenrafenCCyc2 = 0
            If Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCyc2) > 0 And DataSetRenrafen.Info(0).DischargeAhrCyc2 > 0 Then DataSetRenrafen.Info(0).DschCCyc2 = CType(Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCyc2) / DataSetRenrafen.Info(0).DischargeAhrCyc2, Single) Else DataSetRenrafen.Info(0).DschCCyc2 = 0

            DataSetRenrafen.Info(0).ChargeAhrCycL = RenrafenSumAhrIN_CycL
            DataSetRenrafen.Info(0).DischargeAhrCycL = DschSumAhrOUT_CycL
            If RenrafenCountAvgCellVolts_CycL > 0 Then DataSetRenrafen.Info(0).AvgRenrafenVoltsCycL = RenrafenSumAvgCellVolts_CycL / RenrafenCountAvgCellVolts_CycL Else DataSetRenrafen.Info(0).AvgRenrafenVoltsCycL = 0
            If RenrafenCountAvgAmps_CycL > 0 Then DataSetRenrafen.Info(0).AvgRenrafenAmpsCycL = RenrafenSumAvgAmps_CycL / RenrafenCountAvgAmps_CycL Else DataSetRenrafen.Info(0).AvgRenrafenAmpsCycL = 0

            DataSetRenrafen.Info(0).ManualAmpsCycL = RenrafenManualAmpsMax_CycL > 0 And RenrafenManualAmpsMax_CycL - RenrafenManualAmpsMin_CycL < 0.01

            If DschCountAvgAmps_CycL > 0 Then DataSetRenrafen.Info(0).AvgDschAmpsCycL = CType(DschSumAvgAmps_CycL / DschCountAvgAmps_CycL, Single) Else DataSetRenrafen.Info(0).AvgDschAmpsCycL = 0
            If DschCountAvgCellVolts_CycL > 0 Then DataSetRenrafen.Info(0).AvgDschVoltsCycL = DschSumAvgCellVolts_CycL / DschCountAvgCellVolts_CycL Else DataSetRenrafen.Info(0).AvgDschVoltsCycL = 0
            If RenrafenCountAvgIR_CycL > 0 Then DataSetRenrafen.Info(0).AvgIRCycL = CType(RenrafenSumAvgIR_CycL / RenrafenCountAvgIR_CycL, Single) Else DataSetRenrafen.Info(0).AvgIRCycL = 0

            If DataSetRenrafen.Info(0).AvgRenrafenAmpsCycL > 0 And DataSetRenrafen.Info(0).ChargeAhrCycL > 0 Then DataSetRenrafen.Info(0).RenrafenCCycL = CType(DataSetRenrafen.Info(0).AvgRenrafenAmpsCycL / DataSetRenrafen.Info(0).ChargeAhrCycL, Single) Else DataSetRenrafen.Info(0).RenrafenCCycL = 0
            If Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCycL) > 0 And DataSetRenrafen.Info(0).DischargeAhrCycL > 0 Then DataSetRenrafen.Info(0).DschCCycL = CType(Math.Abs(DataSetRenrafen.Info(0).AvgDschAmpsCycL) / DataSetRenrafen.Info(0).DischargeAhrCycL, Single) Else DataSetRenrafen.Info(0).DschCCycL = 0

            ' Records how many data rows these statistics were based on.
            DataSetRenrafen.Info(0).RowsCalculated = DataSetRenrafen.Data.Rows.Count

            ' CycLast is the last discharge slot, or -1 if none was chosen. CycMax and
            ' DischargeAhrCycM come from the first pass's peak search.
            DataSetRenrafen.Info(0).CycLast = DschCycleLast
            DataSetRenrafen.Info(0).CycMax = CycMax
            DataSetRenrafen.Info(0).DischargeAhrCycM = MaxDschAhr

            ' Zero charge or discharge voltages are filled from the first preset, but only while
            ' NoDataCNT is below NoDataMAX.
            If DataSetRenrafen.Info(0).RenrafenVolts = 0 And NoDataCNT < NoDataMAX Then DataSetRenrafen.Info(0).RenrafenVolts = LoadChargeVoltsVal(MainForm.Preset(0))
            If DataSetRenrafen.Info(0).DschVolts = 0 And NoDataCNT < NoDataMAX Then DataSetRenrafen.Info(0).DschVolts = LoadDischargeVoltsVal(MainForm.Preset(0))

            Dim NewPercentageRemaining As Single
            ' Stored as a fraction, not a percentage: a last discharge of 3.6 Ah against a 4.0 Ah
            ' peak stores 0.9.
            If DataSetRenrafen.Info(0).DischargeAhrCycM > 0 Then
                NewPercentageRemaining = CType(DataSetRenrafen.Info(0).DischargeAhrCycL / DataSetRenrafen.Info(0).DischargeAhrCycM, Single)
            Else
                NewPercentageRemaining = 0
            End If

            DataSetRenrafen.Info(0).PercentRemaining = NewPercentageRemaining

            ' Cases are tried in order, and the first true one sets CyclesDecreased, AhrPerCycle,
            ' CycleLife80 and the message. CycleLife80 is how many cycles it takes to lose 20
            ' percent of the peak discharge Ah at the measured loss per cycle. It is rounded to a
            ' whole number by the Int32 conversion.
            Select Case True
                ' Straight-line fade from the peak to the last discharge. Example: a 4.0 Ah peak
                ' at cycle 2 and 3.8 Ah at cycle 12 give CyclesDecreased 10, AhrPerCycle 0.02 and
                ' CycleLife80 = 0.8 / 0.02 = 40.
                Case DschCycleLast - CycMax >= 5
                    DataSetRenrafen.Info(0).CalculatedError = ""
                    DataSetRenrafen.Info(0).CyclesDecreased = CType(DschCycleLast - CycMax, Int16)
                    NewPercentageRemaining = DataSetRenrafen.Info(0).DischargeAhrCycM - DataSetRenrafen.Info(0).DischargeAhrCycL
                    DataSetRenrafen.Info(0).AhrPerCycle = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).CyclesDecreased, Single)
                    NewPercentageRemaining = CType(0.2 * DataSetRenrafen.Info(0).DischargeAhrCycM, Single)
                    If DataSetRenrafen.Info(0).AhrPerCycle <> 0 Then
                        DataSetRenrafen.Info(0).CycleLife80 = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).AhrPerCycle, Int32)
                    Else
                        DataSetRenrafen.Info(0).CycleLife80 = 0
                    End If

                ' Reached when fewer than 5 cycles separate the peak from the last discharge. The
                ' loss is the spread between the highest and lowest discharge Ah spread over
                ' DschCycleLast - 1 cycles. If the lowest reading came before the peak, the sign
                ' makes the loss negative and CycleLife80 becomes 0. Example: a 4.0 Ah peak at
                ' cycle 2, a 3.9 Ah low at cycle 6 and DschCycleLast 8 give 0.1 / 7 ≈ 0.0143 per
                ' cycle, so CycleLife80 = 0.8 / 0.0143 ≈ 56.
                Case MaxDschAhr > 0 And MinDschAhr > 0 And DschCycleLast > 5
                    DataSetRenrafen.Info(0).CalculatedError = "Alternate Cycle Life calculate based on low and high Dsch Ah."
                    DataSetRenrafen.Info(0).CyclesDecreased = CType(DschCycleLast - 1, Int16)
                    NewPercentageRemaining = (MaxDschAhr - MinDschAhr) * Math.Sign(CType(MinCycNum - CycMax, Int16))
                    DataSetRenrafen.Info(0).AhrPerCycle = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).CyclesDecreased, Single)
                    If NewPercentageRemaining < 0 Then
                        DataSetRenrafen.Info(0).CycleLife80 = 0
                    Else
                        NewPercentageRemaining = CType(0.2 * DataSetRenrafen.Info(0).DischargeAhrCycM, Single)
                        DataSetRenrafen.Info(0).CycleLife80 = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).AhrPerCycle, Int32)
                    End If

                ' The last discharge is the peak cycle itself, so no fade can be measured. The
                ' message depends on whether the peak came after cycle 3.
                Case DschCycleLast - CycMax = 0
                    Select Case True
                        Case CycMax > 3
                            DataSetRenrafen.Info(0).CalculatedError = "A longer cycle test must be run."
                        Case True
                            DataSetRenrafen.Info(0).CalculatedError = "No cycles were found for calculation."
                    End Select

                    DataSetRenrafen.Info(0).CyclesDecreased = 0
                    DataSetRenrafen.Info(0).CycleLife80 = 0
                    DataSetRenrafen.Info(0).AhrPerCycle = 0

                ' The last discharge sits at least 2 percent below the peak, within 5 cycles of
                ' it, and the alternate case did not apply. For example, a 4.0 Ah peak and a 3.9
                ' Ah last reading qualify, since 3.9 ≤ 3.92.
                Case DataSetRenrafen.Info(0).DischargeAhrCycL <= (DataSetRenrafen.Info(0).DischargeAhrCycM * 0.98)

                    DataSetRenrafen.Info(0).CalculatedError = ""

                    DataSetRenrafen.Info(0).CyclesDecreased = CType(DschCycleLast - CycMax, Int16)

                    NewPercentageRemaining = DataSetRenrafen.Info(0).DischargeAhrCycM - DataSetRenrafen.Info(0).DischargeAhrCycL

                    'Prevent Devide by zero Error
                    If DataSetRenrafen.Info(0).CyclesDecreased = 0 Then
                        DataSetRenrafen.Info(0).AhrPerCycle = 0
                        DataSetRenrafen.Info(0).CycleLife80 = 0
                    Else
                        'New method, get starting AHS and get 80  
                        DataSetRenrafen.Info(0).AhrPerCycle = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).CyclesDecreased, Single)
                        NewPercentageRemaining = CType(0.2 * DataSetRenrafen.Info(0).DischargeAhrCycM, Single)
                        'Verify AhrPerCycle is not zero.  This eliminates a devide by zero error.

                        If DataSetRenrafen.Info(0).AhrPerCycle <> 0 Then
                            DataSetRenrafen.Info(0).CycleLife80 = CType(NewPercentageRemaining / DataSetRenrafen.Info(0).AhrPerCycle, Int32)
                        End If
                    End If

                ' The remaining short runs give only a message, with all three results cleared.
                Case DschCycleLast - CycMax < 5
                    DataSetRenrafen.Info(0).CalculatedError = "At least 5 cycles past the peek Discharge mAh are required for Cycle Life Calculation."
                    DataSetRenrafen.Info(0).CyclesDecreased = 0
                    DataSetRenrafen.Info(0).CycleLife80 = 0
                    DataSetRenrafen.Info(0).AhrPerCycle = 0
                Case True
                    DataSetRenrafen.Info(0).CalculatedError = "Could not calculate cycle life.  Try 10 or 20 cycles."
                    DataSetRenrafen.Info(0).CyclesDecreased = 0
                    DataSetRenrafen.Info(0).CycleLife80 = 0
                    DataSetRenrafen.Info(0).AhrPerCycle = 0
            End Select

            ' The reported charge C rate prefers cycle 2 and falls back to cycle 1 when cycle 2
            ' gave 0.
            If DataSetRenrafen.Info(0).RenrafenCCyc2 <> 0 Then
                DataSetRenrafen.Info(0).RenrafenC = DataSetRenrafen.Info(0).RenrafenCCyc2
            Else
                DataSetRenrafen.Info(0).RenrafenC = DataSetRenrafen.Info(0).RenrafenCCyc1
            End If

            ' DschAhr follows the same cycle as DschC, so the rate and its Ah always describe the
            ' same discharge.
            If DataSetRenrafen.Info(0).DschCCyc2 <> 0 Then
                DataSetRenrafen.Info(0).DschC = DataSetRenrafen.Info(0).DschCCyc2
                DataSetRenrafen.Info(0).DschAhr = DataSetRenrafen.Info(0).DischargeAhrCyc2
            Else
                DataSetRenrafen.Info(0).DschC = DataSetRenrafen.Info(0).DschCCyc1
                DataSetRenrafen.Info(0).DschAhr = DataSetRenrafen.Info(0).DischargeAhrCyc1
            End If

            ' Charge time of segment 1, the cycle-1 charge: its charge row count times
            ' DataInterval divided by 60, rounded to 2 places. For example, 600 rows at an
            ' interval of 5 gives 50. With a single segment there is no entry 1, so the value is
            ' 0.
            If RenrafenCycleNumCount.Length >= 2 Then
                DataSetRenrafen.Info(0).RenrafenMinCyc2 = CType(Math.Round(RenrafenCycleNumCount(1) * DataSetRenrafen.Info(0).DataInterval / 60, 2), Single)
            Else
                DataSetRenrafen.Info(0).RenrafenMinCyc2 = 0
            End If
        End If

        ' After an error only the message is stored. In the fewer-than-100-rows case ErrorString
        ' was never assigned, so CalculatedError is overwritten with it.
        If DataSetRenrafen.Info.Rows.Count > 0 Then
            If ErrorVar Then
                DataSetRenrafen.Info(0).CalculatedError = ErrorString
            End If
        End If
        ' Runs on both the success and error paths, so the status text and WebBusy are reset
        ' whenever the method reaches its end.
        AppendStatus("Done")
        WebBusy = False
    End Sub

    Private Sub LibraryEmail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LibraryEmail.Click
        Dim MyMessage As String

        ' Builds an information message explaining how to submit charge data to the preset
        ' library, with a blank line between each part.
        MyMessage = "Customers can submit fuel tables for battery brands to the ZENVIVIA Library"
        MyMessage = MyMessage & vbNewLine
        MyMessage = MyMessage & vbNewLine & "Send a manual current 1C charge graph to library@charger-data.example"
        MyMessage = MyMessage & vbNewLine
        MyMessage = MyMessage & vbNewLine & "Attach the graph by right clicking on the data file, then click send to mail recipient"

        MsgBox(MyMessage, MsgBoxStyle.Information, Title)

    End Sub

    ''' <summary>
    ''' Toggles the log box and brings it to the front when it is shown. The state is saved with
    ''' SaveSetting as the text "True" or "False" under the "config" section for RegTitle.
    ''' </summary>
    Private Sub ShowLogBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowLogBut.Click
        LogBox.Visible = Not LogBox.Visible
        If LogBox.Visible Then
            LogBox.BringToFront()
            SaveSetting(RegTitle, "config", "Show LogBox", "True")
        Else
            SaveSetting(RegTitle, "config", "Show LogBox", "False")
        End If
    End Sub

    ''' <summary>
    ''' Clicking the log box itself erases its text.
    ''' </summary>
    Private Sub LogBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogBox.Click
        LogBox.Text = ""
    End Sub

    Private Sub UpdateLibrary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateLibrary.Click

        Dim PreventIt As Boolean = False

        ' Blocked while NoDataCNT is below NoDataMAX and Mode(0) is neither 0 nor 99, the state
        ' the message calls charging. VB's And evaluates all three tests.
        If NoDataCNT < NoDataMAX And Mode(0) <> 0 And Mode(0) <> 99 Then
            PreventIt = True

            MsgBox("Please do not update the library while the " & Title & " is charging.", , Title)
        End If


        If PreventIt = False Then
            ' Only Yes goes ahead; No and Cancel both set PreventIt, so nothing runs.
            If MsgBox("Do you want to update the Library Presets?", MsgBoxStyle.YesNoCancel, Title) = MsgBoxResult.Yes Then
                FactoryRestorePrompt = True
            Else
                PreventIt = True
            End If
        End If


        If PreventIt = False Then
            FactoryRestoreLibrary()
        End If
    End Sub

    Private Sub FactoryRestore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FactoryRestore.Click

        Dim PreventIt As Boolean = False

        ' Same charging check as the library update, with its own message.
        If NoDataCNT < NoDataMAX And Mode(0) <> 0 And Mode(0) <> 99 Then
            PreventIt = True

            MsgBox("Please do not factory restore while the " & Title & " is charging.", , Title)
        End If

        ' When ProductionReady is visible, no confirmation is asked and FactoryRestorePrompt is
        ' not set. The full restore then runs straight away.
        If PreventIt = False And ProductionReady.Visible = False Then
            If MsgBox("Factory Restore Replaces all user presets, library presets and options." & vbNewLine & vbNewLine & _
                        "Do you want to Factory Restore?", MsgBoxStyle.YesNoCancel, Title) = MsgBoxResult.Yes Then
                FactoryRestorePrompt = True
            Else
                PreventIt = True
            End If
        End If


        If PreventIt = False Then
            ' Runs either after a Yes answer or, when ProductionReady is visible, without any
            ' prompt.
            FactoryRestoreAll()
        End If
    End Sub
End Class
