' Decodes one status frame from a charger slave, held in the shared MSInBytes table, into
' per-slave arrays of voltages, currents, flags and counters that the rest of MainForm reads.
' ConvertData copies the frame into a local buffer. It then reads fixed byte offsets in order
' through valbin2, valbin2S, valbin4 and single bytes, and scales the ADC counts with HADC,
' HNegADC, BADCMult and MAXCELLDEC. Several early calculations use per-slave values such as Mode,
' CH1CELLS, Packs, Preset, CheckingPeek, DschEnable and VROffset, which are only overwritten later
' in the same call, so they act on the previous frame's values. The method also updates form-wide
' state: the frame count, the saved serial port, the firmware upgrade prompt, the error-log
' counter and the no-data limit.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '   Charger Targets
    '   0x01    PowerCharger 25A LiFePO4 (discontinued)
    '   0x02    PowerLab8    25A Charger Control Module
    '   0x02, >100 Cyrivex     25A Charger Control Module
    '   0x03    PowerLab10   40A Charger Control Module
    '   0x04    PowerLab6    60A buck/boost charger
    Private Sub ConvertData(ByVal SlaveNum As Short)
        ' Holds the 16 flag bits that Inttobin returns for each status word, and each later
        ' assignment replaces the whole array.
        Dim bin(15) As Boolean

        Dim i As Integer
        Dim Storage As Integer, StorageHi As Integer
        Dim StorageF As Single
        Dim HexString As String
        ' Local copy of this slave's row in MSInBytes, which has 1001 entries, and the fields
        ' decoded below sit at offsets 0 through 145.
        Dim B(1000) As Byte

        For i = 0 To 1000
            B(i) = MSInBytes(SlaveNum, i)
        Next i

        '   Count the correctly received frames
        If GoodFrames < 1000000 Then GoodFrames = GoodFrames + 1

        ' Shows which slave is being decoded, with no decimals, e.g. "Reading Charger 2".
        ReadingNow.Text = "Reading Charger " & Format(SlaveNum, "0")

        ' A frame that reaches this point marks the link as live: ValidData is set, NoDataCNT
        ' restarts at zero and this slave is recorded in ChargerFound.
        ValidData = True
        NoDataCNT = 0
        ChargerFound(SlaveNum) = True
        ' The port that delivered a good frame is saved only when it differs from the stored one,
        ' so the settings store is not rewritten on every frame; "Auto" is the default when
        ' nothing is stored yet.
        If GetSetting(RegTitle, "config", "Last Good Viewer Serial Port", "Auto") _
        <> SerialPort1.PortName Then
            SaveSetting(RegTitle, "config", _
                        "Last Good Viewer Serial Port", SerialPort1.PortName)
        End If

        '   Firmware version number
        FirmVersion(SlaveNum) = valbin2(B, 0)
        ' Versions from 101 to 299 count consecutive frames, and the upgrade question appears only
        ' on the fifth one. The counter then keeps climbing to its cap of 1000, so the question is
        ' not asked again unless a frame outside that range resets the count to zero.
        If FirmVersion(SlaveNum) < 300 And FirmVersion(SlaveNum) > 100 Then
            If WrongVersionCNT < 1000 Then WrongVersionCNT += 1
            If WrongVersionCNT = 5 Then
                '   This is a cyrivex charger
                '   need to upgrade to version 2
                HexString = ""
                HexString &= "This Charge Control Software is for the PowerLab8v2."
                HexString &= vbCrLf & vbCrLf & "Do you want to upgrade the PowerLab firmware to Version 2?"

                ' Answering Yes opens the firmware tab and sets UpdateToV2 for it; any other
                ' answer sets CloseApplication.
                If MsgBox(HexString, MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then

                    '   Goes on to display the TabFirmware window
                    ChargerTabs.SelectTab("TabFirmware")

                    '   Tells TabFirmware that we are upgrading from version 1
                    '   to version 2
                    UpdateToV2 = True

                    ' Repaints the form so the firmware tab is on screen before the modal
                    ' instructions box below blocks the thread.
                    Me.Refresh()

                    '   Tell them to pick the correct firmware version for the
                    '   serial number of this PowerLab8.
                    MsgBox("Select the latest firmware version to install and then click UPDATE FIRMWARE." _
                           & vbCrLf & vbCrLf & "All presets will be factory restored.", MsgBoxStyle.Information, Title)

                Else
                    CloseApplication = True
                End If
            End If
        Else
            '   The firmware must be at least version 2
            WrongVersionCNT = 0
            ' For firmware outside the 101 to 299 range, IxtaroWin opens at most once per run.
            ' IxtaroWarningShown is set even when the saved setting hides the window, so the
            ' setting is checked only once.
            If IxtaroWarningShown = False Then
                IxtaroWarningShown = True
                If GetSetting(RegTitle, "config", "Hide Ixtaro Warning", "No") <> "Yes" Then IxtaroWin.Show()
            End If
        End If

        ' Every decoded frame, from any slave, lowers these skip counters by one until they reach
        ' zero, so a count set elsewhere runs out after that many frames.
        If SkipPresetUpdateCNT > 0 Then SkipPresetUpdateCNT = SkipPresetUpdateCNT - 1
        If SkipButtonUpdateCNT > 0 Then SkipButtonUpdateCNT = SkipButtonUpdateCNT - 1

        '   Battery voltages
        B1AvgADC(SlaveNum) = valbin2(B, 2)
        ' The eight cell readings sit in consecutive two-byte fields at offsets 2 through 16, one
        ' per cell.
        B2AvgADC(SlaveNum) = valbin2(B, 4)
        B3AvgADC(SlaveNum) = valbin2(B, 6)
        B4AvgADC(SlaveNum) = valbin2(B, 8)
        B5AvgADC(SlaveNum) = valbin2(B, 10)
        B6AvgADC(SlaveNum) = valbin2(B, 12)
        B7AvgADC(SlaveNum) = valbin2(B, 14)
        B8AvgADC(SlaveNum) = valbin2(B, 16)

        '   Cell Balance
        '   Make a copy of raw ADC data for this slave
        '   for display as real data on the Tech tab.
        '   Modify ADC data for balancing bq24745
        '   and better controlling of total pack voltage.

        '   Average of all active ADCs
        Storage = 0
        ' Storage accumulates and StorageHi counts only readings above zero, so unused cell inputs
        ' do not pull the average down. For example, 40001 and 40002 with six zeros sum to 80003
        ' over a count of 2, which Int turns into 40001. If every reading is zero, the count stays
        ' 0, the division is skipped and the average is 0.
        StorageHi = 0
        If B1AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B1AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B2AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B2AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B3AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B3AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B4AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B4AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B5AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B5AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B6AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B6AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B7AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B7AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If B8AvgADC(SlaveNum) > 0 Then
            Storage = Storage + B8AvgADC(SlaveNum)
            StorageHi = StorageHi + 1
        End If
        If StorageHi > 0 Then
            Storage = Int(Storage / StorageHi)
        End If

        '   Force high ADC values to average, so set highest cell higher to
        '   prevent bq24745 from lowering the current to balance the cells
        BAverage(B1AvgADC(SlaveNum), Storage)
        ' BAverage gets each cell's reading together with the average of the active cells. The
        ' voltage conversions below read the arrays after all eight calls, so any change BAverage
        ' makes to a reading carries into the volts.
        BAverage(B2AvgADC(SlaveNum), Storage)
        BAverage(B3AvgADC(SlaveNum), Storage)
        BAverage(B4AvgADC(SlaveNum), Storage)
        BAverage(B5AvgADC(SlaveNum), Storage)
        BAverage(B6AvgADC(SlaveNum), Storage)
        BAverage(B7AvgADC(SlaveNum), Storage)
        BAverage(B8AvgADC(SlaveNum), Storage)

        ' With four decimals, the reading is scaled by BADCMult/65536 with no rounding. Otherwise
        ' it is scaled by MAXCELLDEC/65536, cut to a whole number by Int and divided by 1000,
        ' which truncates the volts to steps of 0.001.
        If Show4Decimals.Checked Then
            B1Volts(SlaveNum) = B1AvgADC(SlaveNum) * BADCMult / 65536
            B2Volts(SlaveNum) = B2AvgADC(SlaveNum) * BADCMult / 65536
            B3Volts(SlaveNum) = B3AvgADC(SlaveNum) * BADCMult / 65536
            B4Volts(SlaveNum) = B4AvgADC(SlaveNum) * BADCMult / 65536
            B5Volts(SlaveNum) = B5AvgADC(SlaveNum) * BADCMult / 65536
            B6Volts(SlaveNum) = B6AvgADC(SlaveNum) * BADCMult / 65536
            B7Volts(SlaveNum) = B7AvgADC(SlaveNum) * BADCMult / 65536
            B8Volts(SlaveNum) = B8AvgADC(SlaveNum) * BADCMult / 65536
        Else
            B1Volts(SlaveNum) = Int((B1AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B2Volts(SlaveNum) = Int((B2AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B3Volts(SlaveNum) = Int((B3AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B4Volts(SlaveNum) = Int((B4AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B5Volts(SlaveNum) = Int((B5AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B6Volts(SlaveNum) = Int((B6AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B7Volts(SlaveNum) = Int((B7AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
            B8Volts(SlaveNum) = Int((B8AvgADC(SlaveNum) * MAXCELLDEC) / 65536) / 1000
        End If


        ' Mode still holds the value stored by the previous frame, because this frame's mode byte
        ' at offset 133 is read near the end. When the technical display is off and that mode is
        ' 0, every cell voltage for the slave is reported as zero.
        If ShowTechnical = False And Mode(SlaveNum) = 0 Then
            B1Volts(SlaveNum) = 0
            B2Volts(SlaveNum) = 0
            B3Volts(SlaveNum) = 0
            B4Volts(SlaveNum) = 0
            B5Volts(SlaveNum) = 0
            B6Volts(SlaveNum) = 0
            B7Volts(SlaveNum) = 0
            B8Volts(SlaveNum) = 0
        End If

        '   Charging Current and Discharge Fuel
        PWM(SlaveNum) = valbin2(B, 18)
        CSET(SlaveNum) = valbin2(B, 20)

        ' Offset 22 is scaled like the supply at offset 24 but also divided by 16. Readings of 36
        ' or more are discarded, and LSupplyVolts keeps its previous value.
        StorageF = valbin2(B, 22) * HADC / 4095 / 16
        If StorageF < 36 Then LSupplyVolts(SlaveNum) = StorageF

        SupplyVolts(SlaveNum) = valbin2(B, 24) * HADC / 4095

        CPUTempADC(SlaveNum) = valbin2(B, 26)

        '   Charge time for the last 24 hours
        Storage = valbin2(B, 28)
        ' StorageHi now holds the field at offset 78, which is added as whole multiples of 60 to
        ' large counts below.
        StorageHi = valbin2(B, 78)
        ' 65533 - 734 is 64799 and 65534 - 734 is 64800, so a count of 64900 gives 100 seconds
        ' plus StorageHi times 60. Lower counts are taken as plain seconds.
        If Storage >= (65533 - 734) Then
            '   Add in the trickle timeout value of the previous 24 hours
            ChargeSEC(SlaveNum) = Storage - (65534 - 734) + StorageHi * 60
        Else
            ' Counts below 64799 are copied unchanged as seconds.
            ChargeSEC(SlaveNum) = Storage
        End If

        ' AmpsADCS from bq24745 corresponds to 10mV drop across Rsense resistors
        AMPSADCS(SlaveNum) = valbin2S(B, 30)

        BattPosVolts(SlaveNum) = valbin2(B, 32) * HADC / 4095

        ' Four-byte amp-hour totals above 2147418112 are treated as zero. With more than one pack,
        ' the total is divided among them, e.g. 9000 over 3 packs gives 3000. Packs here is the
        ' previous frame's value, since offset 136 is read later.
        AHSUMIN(SlaveNum) = valbin4(B, 34)
        If AHSUMIN(SlaveNum) > 2147418112 Then
            AHSUMIN(SlaveNum) = 0
        End If
        If Packs(SlaveNum) > 1 Then
            AHSUMIN(SlaveNum) /= Packs(SlaveNum)
        End If

        ' Fuel is clamped to 0 through 1000, so 1200 becomes 1000 and a negative value becomes 0.
        Fuel116(SlaveNum) = valbin2(B, 38)
        If Fuel116(SlaveNum) < 0 Then Fuel116(SlaveNum) = 0
        If Fuel116(SlaveNum) > 1000 Then Fuel116(SlaveNum) = 1000
        ' DschEnable is still the previous frame's flag, because bit 1 of offset 46 is read
        ' further down, so the -10 marker follows the discharge state of the frame before.
        If DschEnable(SlaveNum) Then
            '   XH fuel gauge reset count during discharge charge cycles
            Fuel116(SlaveNum) = -10
        End If

        ' Starting fuel gauge
        StartFuel116(SlaveNum) = valbin2(B, 40)

        ' A signed field divided by 600, so -600 gives -1 and 1500 gives 2.5; VRAmps, SetAmps and
        ' SlowAvgAmps use the same divisor, while SupplyAmps uses 150.
        AvgAmps(SlaveNum) = valbin2S(B, 42) / 600

        '   Safety Charge bit, General Flags #1
        bin = Inttobin(valbin2(B, 44))
        ' Only bits 0, 5, 8, 11, 12, 14 and 15 of the first flag word at offset 44 are decoded.
        SafetyRenrafen(SlaveNum) = bin(0)
        GenerateFuel(SlaveNum) = bin(5)
        CDComplete(SlaveNum) = bin(8)
        ReduceAmps(SlaveNum) = bin(11)
        ShowVR(SlaveNum) = bin(12)
        NodeCurrent(SlaveNum) = bin(14)
        ColdWeather(SlaveNum) = bin(15)

        '   General Flags #2
        RXStatus(SlaveNum) = valbin2(B, 46)
        ' The raw second flag word is kept in RXStatus as well as split into the booleans below.
        ' Its bit 1 is the DschEnable that the next frame's fuel check reads.
        bin = Inttobin(RXStatus(SlaveNum))
        ShuntSwitch(SlaveNum) = bin(0)
        DschEnable(SlaveNum) = bin(1)
        CDPreComplete(SlaveNum) = bin(2)
        RegenEnable(SlaveNum) = bin(4)
        FastCellAvg(SlaveNum) = bin(5)
        RENRAFENEnable(SlaveNum) = bin(6)
        BPEnable(SlaveNum) = bin(7)
        UseNodes(SlaveNum) = bin(8)
        UseFuel(SlaveNum) = bin(9)
        AmpsLowRange(SlaveNum) = bin(10)
        AmpsDschRange(SlaveNum) = bin(11)

        '   Debug1 realigned and changed to averaged
        Debug1(SlaveNum) = valbin2S(B, 48)

        '   General Flags #3
        bin = Inttobin(valbin2(B, 50))
        ' Only bits 2 and 12 of the third flag word are used.
        HighTemp(SlaveNum) = bin(2)
        CellCountVerified(SlaveNum) = bin(12)

        '   Cell Voltage Drop during discharge charge cycle
        Cell1VR(SlaveNum) = valbin2(B, 52) * BADCMult / 4095 / 8 * 1000
        ' Each per-cell drop at offsets 52 through 66 is ADC counts scaled by BADCMult/4095/8 and
        ' multiplied by 1000.
        Cell2VR(SlaveNum) = valbin2(B, 54) * BADCMult / 4095 / 8 * 1000
        Cell3VR(SlaveNum) = valbin2(B, 56) * BADCMult / 4095 / 8 * 1000
        Cell4VR(SlaveNum) = valbin2(B, 58) * BADCMult / 4095 / 8 * 1000
        Cell5VR(SlaveNum) = valbin2(B, 60) * BADCMult / 4095 / 8 * 1000
        Cell6VR(SlaveNum) = valbin2(B, 62) * BADCMult / 4095 / 8 * 1000
        Cell7VR(SlaveNum) = valbin2(B, 64) * BADCMult / 4095 / 8 * 1000
        Cell8VR(SlaveNum) = valbin2(B, 66) * BADCMult / 4095 / 8 * 1000

        VRAmps(SlaveNum) = valbin2(B, 68) / 600

        ' Resistances are computed only while the drop current is above zero, which also keeps the
        ' divisions below away from zero; otherwise all eight are set to zero.
        If VRAmps(SlaveNum) > 0 Then
            ' VROffset is read at byte 114 further down, so this uses the previous frame's offset.
            ' Cell 1 always subtracts it; the other cells subtract it only in the ZENVIVIA wiring
            ' branch.
            mOhm1(SlaveNum) = (Cell1VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum)
            ' CH1CELLS is still the previous frame's cell count, since offset 132 is read later.
            ' Only the cell whose number equals that count is corrected: its drop-to-current ratio
            ' loses an eighth of itself, and in the ZENVIVIA Wiring case VROffset is subtracted
            ' from the drop first. With drop 16, current 2 and offset 0, that gives 8 - 1 = 7;
            ' with offset 4, it gives 12/2 - 16/2/8 = 5. Every other cell keeps the plain ratio,
            ' 8.
            Select Case True
                Case (CH1CELLS(SlaveNum) = 2 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm2(SlaveNum) = (Cell2VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell2VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case (CH1CELLS(SlaveNum) = 2)
                    mOhm2(SlaveNum) = Cell2VR(SlaveNum) / VRAmps(SlaveNum) - Cell2VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm2(SlaveNum) = Cell2VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            ' Same three-way choice as cell 2, taken when the cell count is 3, and the same
            ' pattern repeats for cells 4 to 8.
            Select Case True
                Case (CH1CELLS(SlaveNum) = 3 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm3(SlaveNum) = (Cell3VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell3VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 3
                    mOhm3(SlaveNum) = Cell3VR(SlaveNum) / VRAmps(SlaveNum) - Cell3VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm3(SlaveNum) = Cell3VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            Select Case True
                Case (CH1CELLS(SlaveNum) = 4 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm4(SlaveNum) = (Cell4VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell4VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 4
                    mOhm4(SlaveNum) = Cell4VR(SlaveNum) / VRAmps(SlaveNum) - Cell4VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm4(SlaveNum) = Cell4VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            Select Case True
                Case (CH1CELLS(SlaveNum) = 5 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm5(SlaveNum) = (Cell5VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell5VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 5
                    mOhm5(SlaveNum) = Cell5VR(SlaveNum) / VRAmps(SlaveNum) - Cell5VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm5(SlaveNum) = Cell5VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            Select Case True
                Case (CH1CELLS(SlaveNum) = 6 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm6(SlaveNum) = (Cell6VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell6VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 6
                    mOhm6(SlaveNum) = Cell6VR(SlaveNum) / VRAmps(SlaveNum) - Cell6VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm6(SlaveNum) = Cell6VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            Select Case True
                Case (CH1CELLS(SlaveNum) = 7 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm7(SlaveNum) = (Cell7VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell7VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 7
                    mOhm7(SlaveNum) = Cell7VR(SlaveNum) / VRAmps(SlaveNum) - Cell7VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm7(SlaveNum) = Cell7VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

            Select Case True
                Case (CH1CELLS(SlaveNum) = 8 And XHNodeWiring.Text = "ZENVIVIA Wiring")
                    mOhm8(SlaveNum) = (Cell8VR(SlaveNum) - VROffset(SlaveNum)) / VRAmps(SlaveNum) - Cell8VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case CH1CELLS(SlaveNum) = 8
                    mOhm8(SlaveNum) = Cell8VR(SlaveNum) / VRAmps(SlaveNum) - Cell8VR(SlaveNum) / VRAmps(SlaveNum) / 8

                Case True
                    mOhm8(SlaveNum) = Cell8VR(SlaveNum) / VRAmps(SlaveNum)

            End Select

        Else
            mOhm1(SlaveNum) = 0
            mOhm2(SlaveNum) = 0
            mOhm3(SlaveNum) = 0
            mOhm4(SlaveNum) = 0
            mOhm5(SlaveNum) = 0
            mOhm6(SlaveNum) = 0
            mOhm7(SlaveNum) = 0
            mOhm8(SlaveNum) = 0
        End If

        ' Preset is the previous frame's preset, since offset 137 is read later. For the A123_4
        ' chemistry, the maximum cell volts is fixed at 0.001 instead of being read from offset
        ' 74, so both fallback values below have only 0.001 subtracted.
        If LoadChemistryVal(Preset(SlaveNum)) = Chemistry.A123_4 Then
            '   Modify for Fallback > 0
            MaxCellVolts(SlaveNum) = 0.001

        Else
            MaxCellVolts(SlaveNum) = valbin2(B, 74) * BADCMult / 4095 / 16

        End If

        ' Fallback volts are kept only when the previous frame left Mode at 6 and CheckingPeek
        ' set, both of which are updated later in this call. In every other case, both the current
        ' and the last fallback values are zeroed.
        Select Case True
            Case (Mode(SlaveNum) = 6 And CheckingPeek(SlaveNum)) 'Mode Resting &
                '   FallBackVolts only valid when checking for the highest cell voltage
                FallBackVolts(SlaveNum) = valbin2(B, 70) * BADCMult / 4095 / 16 - MaxCellVolts(SlaveNum)

            Case True
                FallBackVolts(SlaveNum) = 0
                LastFallBackVolts(SlaveNum) = 0

        End Select
        ' Unlike FallBackVolts, this value is computed on every frame, whatever the mode.
        NDFallBackVolts(SlaveNum) = valbin2(B, 72) * BADCMult / 4095 / 16 - MaxCellVolts(SlaveNum)

        '   Receive status bits
        bin = Inttobin(valbin2(B, 76))

        ' The CheckingPeek stored here is the one that the next frame's fallback test reads.
        CheckingPeek(SlaveNum) = bin(0)
        ' Battery24VOUT and RegenPossible are single form-wide values, so with several slaves the
        ' last frame decoded decides them.
        Battery24VOUT.Visible = bin(3)
        CVStarted(SlaveNum) = bin(4)
        PresetGood(SlaveNum) = bin(5)
        PresetFlashChanged(SlaveNum) = bin(6)
        RegenPossible = bin(7)      ' Just display the last regen flag
        RegenDschFailed(SlaveNum) = bin(8)
        OptionsFlashChanged(SlaveNum) = bin(10)

        '   Check error log indicator
        If SubmitWin.ShowCoreDump.Checked = False And SlaveNum = 0 Then
            '   The master slave is in Stopped Mode
            If bin(15) Then
                ' Only slave 0, with the core-dump display unchecked, is watched. Bit 15 of offset
                ' 76 counts consecutive frames up to 1000, and a frame without that bit resets the
                ' count and clears IgnoreErrorsLogged.
                If ErrorsLoggedCNT < 1000 Then ErrorsLoggedCNT += 1
            Else
                ErrorsLoggedCNT = 0
                IgnoreErrorsLogged = False
            End If
        End If

        '   Amps from the host
        SupplyAmps(SlaveNum) = valbin2S(B, 80) / 150

        '   Calculated input values
        BattPosAvgVolts(SlaveNum) = valbin2(B, 82) * HADC / 4095 / 16
        ' Uses the same threshold and the same previous-frame pack division as AHSUMIN.
        AHSUMOUT(SlaveNum) = valbin4(B, 84)
        If AHSUMOUT(SlaveNum) > 2147418112 Then
            AHSUMOUT(SlaveNum) = 0
        End If
        If Packs(SlaveNum) > 1 Then
            AHSUMOUT(SlaveNum) /= Packs(SlaveNum)
        End If

        '   Raw amps ADC values, not actual amps.  See getAmps() for actual amp calculation.
        RawAmpsADC(SlaveNum) = valbin2S(B, 88)

        '   RegenVSet
        RegenVSet(SlaveNum) = valbin2S(B, 90) * HADC / 4095

        '   Current and PWM setting
        DSET(SlaveNum) = valbin2(B, 92)
        ' Mode is still the previous frame's. In mode 8 the target current comes from DSET,
        ' otherwise from CSET at offset 20, and both are divided by 600, e.g. 3000 gives 5.
        If Mode(SlaveNum) = 8 Then
            SetAmps(SlaveNum) = DSET(SlaveNum) / 600
        Else
            SetAmps(SlaveNum) = CSET(SlaveNum) / 600
        End If

        DSCHPWM(SlaveNum) = valbin2S(B, 94)

        '   Voltage Drops
        NegVDrop(SlaveNum) = valbin2S(B, 96) * HADC / 4095
        PosVDrop(SlaveNum) = valbin2S(B, 98) * HADC / 4095
        ' The battery negative reading is scaled with HNegADC instead of HADC.
        BattNeg(SlaveNum) = valbin2S(B, 100) * HNegADC / 4095

        PWMDUTY(SlaveNum) = valbin2(B, 102)
        StartSupply(SlaveNum) = valbin2(B, 104) * HADC / 4095
        ' Offset 106 is expressed as a percentage of 1024 counts, e.g. 512 gives 50.
        MeasuredDuty(SlaveNum) = valbin2(B, 106) * 100 / 1024

        '   BadA1Ratio replaced with Debug2 
        '   BadPWMDuty Replaced with Debug3
        '   Use this for any debug value I want, then change the name accordingly
        Debug2(SlaveNum) = valbin2S(B, 108)
        Debug3(SlaveNum) = valbin2S(B, 110)

        '   Averages cell voltage that are in use
        If UseNodes(SlaveNum) = True Then
            ' Only the first CH1CELLS cells are averaged, using the previous frame's count, and a
            ' count outside 1 to 8 gives 0. For example, 3 cells at 3.300, 3.310 and 3.320 average
            ' to 3.310. Cells zeroed by the mode 0 rule above also enter the average as zero.
            Select Case True
                Case CH1CELLS(SlaveNum) = 1
                    AvgCellVolts(SlaveNum) = B1Volts(SlaveNum)

                Case CH1CELLS(SlaveNum) = 2
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) _
                                              + B2Volts(SlaveNum)) / 2

                Case CH1CELLS(SlaveNum) = 3
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) _
                                              + B2Volts(SlaveNum) _
                                              + B3Volts(SlaveNum)) / 3

                Case CH1CELLS(SlaveNum) = 4
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                              + B4Volts(SlaveNum)) / 4

                Case CH1CELLS(SlaveNum) = 5
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                              + B4Volts(SlaveNum) + B5Volts(SlaveNum)) / 5

                Case CH1CELLS(SlaveNum) = 6
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                              + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum)) / 6

                Case CH1CELLS(SlaveNum) = 7
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                              + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum)) / 7

                Case CH1CELLS(SlaveNum) = 8
                    AvgCellVolts(SlaveNum) = (B1Volts(SlaveNum) + B2Volts(SlaveNum) + B3Volts(SlaveNum) _
                                              + B4Volts(SlaveNum) + B5Volts(SlaveNum) + B6Volts(SlaveNum) + B7Volts(SlaveNum) + B8Volts(SlaveNum)) / 8

                Case True
                    AvgCellVolts(SlaveNum) = 0

            End Select
        Else
            ' Without nodes, the average falls back to MaxCellVolts, which is 0.001 for the A123_4
            ' chemistry.
            AvgCellVolts(SlaveNum) = MaxCellVolts(SlaveNum)
        End If

        '   Averages cell IR that are in use
        If UseNodes(SlaveNum) = True And ShowVR(SlaveNum) = True Then
            ' The IR average needs both UseNodes and ShowVR from this frame, and it uses the same
            ' previous-frame cell count as the voltage average.
            Select Case True
                Case CH1CELLS(SlaveNum) = 1
                    AvgIR(SlaveNum) = mOhm1(SlaveNum)

                Case CH1CELLS(SlaveNum) = 2
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) _
                                       + mOhm2(SlaveNum)) / 2

                Case CH1CELLS(SlaveNum) = 3
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) _
                                       + mOhm2(SlaveNum) + mOhm3(SlaveNum)) / 3

                Case CH1CELLS(SlaveNum) = 4
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) + mOhm2(SlaveNum) + mOhm3(SlaveNum) _
                                               + mOhm4(SlaveNum)) / 4

                Case CH1CELLS(SlaveNum) = 5
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) + mOhm2(SlaveNum) + mOhm3(SlaveNum) _
                                               + mOhm4(SlaveNum) + mOhm5(SlaveNum)) / 5

                Case CH1CELLS(SlaveNum) = 6
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) + mOhm2(SlaveNum) + mOhm3(SlaveNum) _
                                               + mOhm4(SlaveNum) + mOhm5(SlaveNum) + mOhm6(SlaveNum)) / 6

                Case CH1CELLS(SlaveNum) = 7
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) + mOhm2(SlaveNum) + mOhm3(SlaveNum) _
                                               + mOhm4(SlaveNum) + mOhm5(SlaveNum) + mOhm6(SlaveNum) + mOhm7(SlaveNum)) / 7

                Case CH1CELLS(SlaveNum) = 8
                    AvgIR(SlaveNum) = (mOhm1(SlaveNum) + mOhm2(SlaveNum) + mOhm3(SlaveNum) _
                                               + mOhm4(SlaveNum) + mOhm5(SlaveNum) + mOhm6(SlaveNum) + mOhm7(SlaveNum) + mOhm8(SlaveNum)) / 8

                Case True
                    AvgIR(SlaveNum) = 0

            End Select
        Else
            AvgIR(SlaveNum) = 0
        End If

        ' Stored here so that mOhm1 and the ZENVIVIA Wiring branches use it on the next frame.
        VROffset(SlaveNum) = valbin2(B, 114) * BADCMult / 4095 / 8 * 1000

        SlowAvgAmps(SlaveNum) = valbin2S(B, 116) / 600

        '   Manual charge amps always positive value
        Storage = valbin2S(B, 118)
        ' A non-negative value becomes ManualRenrafenAmps and clears ManualAutoAmps. A negative
        ' one clears ManualRenrafenAmps and stores its negation, e.g. -2400 becomes 2400.
        If Storage >= 0 Then
            ManualRenrafenAmps(SlaveNum) = Storage
            ManualAutoAmps(SlaveNum) = 0
        Else
            ManualRenrafenAmps(SlaveNum) = 0
            '   Only used for Manual Mode
            '   Take the negative to get the positive current
            '   that is in zero to -10A converted to 0 to 2400ADC
            ManualAutoAmps(SlaveNum) = CShort(0 - Storage)
        End If
        '   SlavesFound replaced with SlavesFound
        '   SlavesFound is now used as a debug value that will be changed as
        '   needed.
        SlavesFound(SlaveNum) = valbin2(B, 120)

        '   Manual discharge is always a positive value.
        ManualDschAmps(SlaveNum) = valbin2S(B, 122)
        ' Offsets 124 to 131 are single bytes, one PWM value per cell position, copied without
        ' scaling.
        BP1PWM(SlaveNum) = B(124)
        BP2PWM(SlaveNum) = B(125)
        BP3PWM(SlaveNum) = B(126)
        BP4PWM(SlaveNum) = B(127)
        BP5PWM(SlaveNum) = B(128)
        BP6PWM(SlaveNum) = B(129)
        BP7PWM(SlaveNum) = B(130)
        BP8PWM(SlaveNum) = B(131)
        ' These two bytes overwrite the cell count and mode used by the calculations above, so
        ' their new values take effect for this slave on the next frame. The NoDataMAX test just
        ' below already sees the new mode.
        CH1CELLS(SlaveNum) = B(132)
        Mode(SlaveNum) = B(133)

        If SlaveNum = 0 And Mode(SlaveNum) >= 6 And Mode(SlaveNum) <= 11 Then
            '   8 minute no data time
            NoDataMAX = 30
        Else
            '   10 second no data time
            NoDataMAX = 3
        End If

        ErrorCode(SlaveNum) = B(134)
        Chem8(SlaveNum) = B(135)
        Packs(SlaveNum) = B(136)
        ' The preset byte is zero-based, so adding one turns byte 0 into preset 1. Any result
        ' outside 1 to TotalPresets is stored as 0.
        Preset(SlaveNum) = B(137) + 1

        If Preset(SlaveNum) > TotalPresets Or Preset(SlaveNum) < 1 Then
            Preset(SlaveNum) = 0
        End If


        ScreenNumber(SlaveNum) = B(139)

        '   Debug4 replaced with the value of Pack 1 volts
        CheckPack1Volts(SlaveNum) = ByteSign(B(140)) * HADC / 4095

        ' Divides by 4.095 rather than 4095, which makes the result 1000 times the byte scaled by
        ' BADCMult/4095.
        FuelOffset(SlaveNum) = B(141) * BADCMult / 4.095

        CycleCNT(SlaveNum) = B(142)

        ' The reason and start-mode codes are stored as raw byte values, without any scaling.
        LowerPWMReason(SlaveNum) = B(143)
        StartMode(SlaveNum) = B(144)
        RFailReason(SlaveNum) = B(145)

    End Sub

End Class
