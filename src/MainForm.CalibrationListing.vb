' Renders the controller's EEPROM word image, held in EEPROM with its byte halves in EEPROMlsb and
' EEPROMmsb, as an assembler-style listing of DW and DB lines tagged with word indexes, and shows
' it in CalibrationWin.List. ShowCalibration formats each value through PrintCal, PrintCalW or
' PrintCalU, then recomputes the two 16-bit additive checksums and ends with a hex dump of the
' option words. The other functions format amps, mAh and watts, build the channel-name list from
' the SlavesFound(0) bitmask, and keep three channel combo boxes showing the same selection.
Option Explicit On


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'EEPROM Save
    Private Const TrickleTimeout1Val As Integer = 30

    ''' <summary>
    ''' Builds the whole listing in one string and pushes it to the calibration window only when it
    ''' differs from what is shown. Words 0 to 63 are the calibration block and words 64 to 95 the
    ''' option block, and each block ends in its own checksum word.
    ''' </summary>
    Public Sub ShowCalibration()
        ' Declared with upper bound 16, so it holds 17 flags, while the bit loops below read only
        ' indexes 15 down to 0.
        Dim Bit(16) As Boolean
        Dim TempVal As Short
        Dim Tempstr, Checkstr As String
        Dim CalsChecksum As Integer

        Tempstr = ""
        ' Each channel uses three words: M1 and B2 as signed 16-bit words, then one word split
        ' into B1 in the low byte and M2 in the high byte, each a signed byte. The C channels
        ' start at words 0, 6, 12 and so on up to 42, and the LC channels at 3, 9 and so on up to
        ' 39.
        Tempstr += vbNewLine + "F_C1M1            DW    " + PrintCalW(EEPROM(0)) + "    //0"
        Tempstr += vbNewLine + "F_C1B2            DW    " + PrintCalW(EEPROM(1)) + "    //1"
        Tempstr += vbNewLine + "F_C1B1M2          DB    " + PrintCal(EEPROMlsb(2)) + "    //2  B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(2)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC1M1           DW    " + PrintCalW(EEPROM(3)) + "    //3"
        Tempstr += vbNewLine + "F_LC1B2           DW    " + PrintCalW(EEPROM(4)) + "    //4"
        Tempstr += vbNewLine + "F_LC1B1M2         DB    " + PrintCal(EEPROMlsb(5)) + "    //5  B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(5)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C2M1            DW    " + PrintCalW(EEPROM(6)) + "    //6"
        Tempstr += vbNewLine + "F_C2B2            DW    " + PrintCalW(EEPROM(7)) + "    //7"
        Tempstr += vbNewLine + "F_C2B1M2          DB    " + PrintCal(EEPROMlsb(8)) + "    //8  B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(8)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC2M1           DW    " + PrintCalW(EEPROM(9)) + "    //9"
        Tempstr += vbNewLine + "F_LC2B2           DW    " + PrintCalW(EEPROM(10)) + "    //10"
        Tempstr += vbNewLine + "F_LC2B1M2         DB    " + PrintCal(EEPROMlsb(11)) + "    //11 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(11)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C3M1            DW    " + PrintCalW(EEPROM(12)) + "    //12"
        Tempstr += vbNewLine + "F_C3B2            DW    " + PrintCalW(EEPROM(13)) + "    //13"
        Tempstr += vbNewLine + "F_C3B1M2          DB    " + PrintCal(EEPROMlsb(14)) + "    //14 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(14)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC3M1           DW    " + PrintCalW(EEPROM(15)) + "    //15"
        Tempstr += vbNewLine + "F_LC3B2           DW    " + PrintCalW(EEPROM(16)) + "    //16"
        Tempstr += vbNewLine + "F_LC3B1M2         DB    " + PrintCal(EEPROMlsb(17)) + "    //17 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(17)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C4M1            DW    " + PrintCalW(EEPROM(18)) + "    //18"
        Tempstr += vbNewLine + "F_C4B2            DW    " + PrintCalW(EEPROM(19)) + "    //19"
        Tempstr += vbNewLine + "F_C4B1M2          DB    " + PrintCal(EEPROMlsb(20)) + "    //20 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(20)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC4M1           DW    " + PrintCalW(EEPROM(21)) + "    //21"
        Tempstr += vbNewLine + "F_LC4B2           DW    " + PrintCalW(EEPROM(22)) + "    //22"
        Tempstr += vbNewLine + "F_LC4B1M2         DB    " + PrintCal(EEPROMlsb(23)) + "    //23 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(23)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C5M1            DW    " + PrintCalW(EEPROM(24)) + "    //24"
        Tempstr += vbNewLine + "F_C5B2            DW    " + PrintCalW(EEPROM(25)) + "    //25"
        Tempstr += vbNewLine + "F_C5B1M2          DB    " + PrintCal(EEPROMlsb(26)) + "    //26 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(26)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC5M1           DW    " + PrintCalW(EEPROM(27)) + "    //27"
        Tempstr += vbNewLine + "F_LC5B2           DW    " + PrintCalW(EEPROM(28)) + "    //28"
        Tempstr += vbNewLine + "F_LC5B1M2         DB    " + PrintCal(EEPROMlsb(29)) + "    //29 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(29)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C6M1            DW    " + PrintCalW(EEPROM(30)) + "    //30"
        Tempstr += vbNewLine + "F_C6B2            DW    " + PrintCalW(EEPROM(31)) + "    //31"
        Tempstr += vbNewLine + "F_C6B1M2          DB    " + PrintCal(EEPROMlsb(32)) + "    //32 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(32)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC6M1           DW    " + PrintCalW(EEPROM(33)) + "    //33"
        Tempstr += vbNewLine + "F_LC6B2           DW    " + PrintCalW(EEPROM(34)) + "    //34"
        Tempstr += vbNewLine + "F_LC6B1M2         DB    " + PrintCal(EEPROMlsb(35)) + "    //35 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(35)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C7M1            DW    " + PrintCalW(EEPROM(36)) + "    //36"
        Tempstr += vbNewLine + "F_C7B2            DW    " + PrintCalW(EEPROM(37)) + "    //37"
        Tempstr += vbNewLine + "F_C7B1M2          DB    " + PrintCal(EEPROMlsb(38)) + "    //38 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(38)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_LC7M1           DW    " + PrintCalW(EEPROM(39)) + "    //39"
        Tempstr += vbNewLine + "F_LC7B2           DW    " + PrintCalW(EEPROM(40)) + "    //40"
        Tempstr += vbNewLine + "F_LC7B1M2         DB    " + PrintCal(EEPROMlsb(41)) + "    //41 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(41)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_C8M1            DW    " + PrintCalW(EEPROM(42)) + "    //42"
        Tempstr += vbNewLine + "F_C8B2            DW    " + PrintCalW(EEPROM(43)) + "    //43"
        Tempstr += vbNewLine + "F_C8B1M2          DB    " + PrintCal(EEPROMlsb(44)) + "    //44 B1 (LSB)"
        Tempstr += vbNewLine + "                  DB    " + PrintCal(EEPROMmsb(44)) + "    //   M2 (MSB)"
        Tempstr += vbNewLine
        ' Words 45 to 53 are printed unsigned, with no sign conversion.
        Tempstr += vbNewLine + "F_LOWAMPSZERO     DW    " + PrintCalU(EEPROM(45)) + "    //45"
        Tempstr += vbNewLine + "F_HIAMPSZERO      DW    " + PrintCalU(EEPROM(46)) + "    //46"
        Tempstr += vbNewLine + "F_BATTPOSCAL      DW    " + PrintCalU(EEPROM(47)) + "    //47"
        Tempstr += vbNewLine + "F_AMPSCALLOW      DW    " + PrintCalU(EEPROM(48)) + "    //48"
        Tempstr += vbNewLine + "F_AMPSCALHI       DW    " + PrintCalU(EEPROM(49)) + "    //49"
        Tempstr += vbNewLine + "F_DSCHAMPSZERO    DW    " + PrintCalU(EEPROM(50)) + "    //50"
        Tempstr += vbNewLine + "F_AMPSCALDSCH     DW    " + PrintCalU(EEPROM(51)) + "    //51"
        Tempstr += vbNewLine + "F_MICA            DW    " + PrintCalU(EEPROM(52)) + "    //52"
        Tempstr += vbNewLine + "F_SUPPLYCAL       DW    " + PrintCalU(EEPROM(53)) + "    //53"
        ' Treats the low byte of word 54 as a signed offset, so a byte of 250 becomes -6 before it
        ' is printed and used below.
        TempVal = EEPROMlsb(54)
        If TempVal > 127 Then
            TempVal -= 256
        End If
        ' Shows the offset's effect in degrees as the difference between CPUTempF at 1750 plus the
        ' offset and at 1750 itself, so a zero offset prints 0.0F.
        Tempstr += vbNewLine + "F_TEMPCAL         DB    " + PrintCalU(TempVal) + "    //54   " + Format(CPUTempF(1750 + TempVal) - CPUTempF(1750), "0.0F")
        Tempstr += vbNewLine + "                  DB    " + PrintCalU(EEPROMmsb(54))
        Tempstr += vbNewLine
        ' TempVal also serves as the loop index here; words 55 to 62 have no field names but still
        ' count toward the calibration checksum.
        For TempVal = 55 To 62
            Tempstr += vbNewLine + "                  DW    " + PrintCalU(EEPROM(TempVal)) + "    //" + Format(TempVal, "0")
        Next
        Tempstr += vbNewLine
        Tempstr += vbNewLine + "F_CALCHECKSUM     DW    " + PrintCalU(EEPROM(63)) + "    //63"
        'Check Checksum
        CalsChecksum = 0
        ' Adds words 0 to 62 and wraps the total at 16 bits, so a running 65000 plus 1000 becomes
        ' 464. One subtraction per step is enough only while each added word is at most 65535.
        For TempVal = 0 To 62
            CalsChecksum += EEPROM(TempVal)
            If CalsChecksum > 65535 Then
                CalsChecksum -= 65536
            End If
        Next
        ' The listing keeps the stored checksum and adds the recomputed value only on a mismatch,
        ' so no note appears when the block is consistent.
        If EEPROM(63) <> CalsChecksum Then
            Tempstr += vbNewLine + "  //Correct Checksum is " + Format(CalsChecksum, "0")
        End If

        Tempstr += vbNewLine + vbNewLine

        Tempstr += vbNewLine + "F_STATUS          DW    "
        ' Writes the status flags as a 16-character binary string, bit 15 first, followed by "b".
        Bit = Inttobin(EEPROM(64))
        For TempVal = 15 To 0 Step -1
            If Bit(TempVal) = True Then
                Tempstr += "1"
            Else
                Tempstr += "0"
            End If
        Next
        Tempstr += "b    //64" + vbNewLine
        Tempstr += vbNewLine + "F_REGENMAXAMPS    DB    " + PrintCalU(EEPROMlsb(65)) + "    //65"
        Tempstr += vbNewLine + "F_REGENVSET       DB    " + PrintCalU(EEPROMmsb(65))

        ' The greeting bytes are printed in decimal without padding, low byte then high byte of
        ' each word. Words 66 to 73 fill the first line and 74 to 81 the second, 16 bytes per
        ' line.
        Tempstr += vbNewLine + "F_GREETING        DB   "
        For TempVal = 66 To 73
            Tempstr += " " + Format(EEPROMlsb(TempVal), "0") + " " + Format(EEPROMmsb(TempVal), "0")
        Next
        Tempstr += vbNewLine + "                  DB   "
        For TempVal = 74 To 81
            Tempstr += " " + Format(EEPROMlsb(TempVal), "0") + " " + Format(EEPROMmsb(TempVal), "0")
        Next
        Tempstr += vbNewLine + "F_SCROLLSPD       DB    " + PrintCalU(EEPROMlsb(82)) + "    //82"
        Tempstr += vbNewLine + "F_SCROLLDELAY1    DB    " + PrintCalU(EEPROMmsb(82))
        Tempstr += vbNewLine + "F_SCROLLDELAY2    DB    " + PrintCalU(EEPROMlsb(83)) + "    //83"
        Tempstr += vbNewLine + "F_NAMEL2SEC       DB    " + PrintCalU(EEPROMmsb(83))
        Tempstr += vbNewLine + "F_SUPPLYMAXAMPS   DB    " + PrintCalU(EEPROMlsb(84)) + "    //84"
        Tempstr += vbNewLine + "F_SUPPLYCUTOFF    DB    " + PrintCalU(EEPROMmsb(84))
        ' Same bit-string layout as F_STATUS, for word 85.
        Tempstr += vbNewLine + "F_STATUS2         DW    "
        Bit = Inttobin(EEPROM(85))
        For TempVal = 15 To 0 Step -1
            If Bit(TempVal) = True Then
                Tempstr += "1"
            Else
                Tempstr += "0"
            End If
        Next
        Tempstr += "b    //85" + vbNewLine
        Tempstr += vbNewLine + "F_DONEBEEPS       DB    " + PrintCalU(EEPROMlsb(86)) + "    //86"
        Tempstr += vbNewLine + "                  DB    " + PrintCalU(EEPROMmsb(86))
        Tempstr += vbNewLine + "F_BATTERYMAXAMPS  DB    " + PrintCalU(EEPROMlsb(87)) + "    //87"
        Tempstr += vbNewLine + "F_BATTERYCUTOFF   DB    " + PrintCalU(EEPROMmsb(87))
        Tempstr += vbNewLine + "F_BATTERYTYPE     DB    " + PrintCalU(EEPROMlsb(88)) + "    //88"
        ' Words 89 to 92 carry no field names but lie inside the option checksum range.
        For TempVal = 89 To 92
            Tempstr += vbNewLine + "                  DW    " + PrintCalU(EEPROM(TempVal)) + "    //" + Format(TempVal, "0")

        Next
        ' Words 93 and 94 are listed but sit outside the option checksum range of 64 to 92.
        Tempstr += vbNewLine + "F_SLAVENUM        DW    " + PrintCalU(EEPROM(93)) + "    //93"
        Tempstr += vbNewLine + "F_SAVECNT         DW    " + PrintCalU(EEPROM(94)) + "    //94"


        Tempstr += vbNewLine + "F_OPTCHECKSUM     DW    " + PrintCalU(EEPROM(95)) + "    //95"
        'Check Checksum
        CalsChecksum = 0
        ' Same wrapped 16-bit sum as the calibration block, over words 64 to 92, checked against
        ' word 95.
        For TempVal = 64 To 92
            CalsChecksum += EEPROM(TempVal)
            If CalsChecksum > 65535 Then
                CalsChecksum -= 65536
            End If
        Next
        If EEPROM(95) <> CalsChecksum Then
            Tempstr += vbNewLine + "  //Correct Checksum is " + Format(CalsChecksum, "0")
        End If

        Tempstr += vbNewLine + vbNewLine

        ' Dumps the option block, words 64 to 95, as hex assignment lines, one per word, using
        ' InttoHex.
        For TempVal = 64 To 95
            Tempstr += vbNewLine + "CalEE(" + Format(TempVal, "0") + ") = &H" + InttoHex(EEPROM(TempVal))
        Next


        ' Assigning only on change means repeated refreshes with the same EEPROM data leave the
        ' text box untouched.
        If CalibrationWin.List.Text <> Tempstr Then
            CalibrationWin.List.Text = Tempstr
        End If

    End Sub

    ''' <summary>
    ''' Values under 1.01 in magnitude are shown in milliamps with no decimals, so 0.5 gives 500mA
    ''' and -0.25 gives -250mA. Larger values keep two decimals, so 2.5 gives 2.50A.
    ''' </summary>
    Public Function PrintAmps(ByVal Num As Single) As String
        PrintAmps = ""
        If Math.Abs(Num) < 1.01 Then
            PrintAmps = Format(Num * 1000, "0") + "mA"
        Else
            PrintAmps = Format(Num, "0.00") + "A"
        End If
    End Function

    ''' <summary>
    ''' Divides the input by 2160. Results above 100, meaning inputs above 216000, drop the decimal,
    ''' so 432000 prints 200, while 5400 prints 2.5.
    ''' </summary>
    Public Function PrintmAh(ByVal Num As Single) As String
        PrintmAh = ""
        If Num > 216000 Then
            PrintmAh = Format(Num / 2160, "0")
        Else
            PrintmAh = Format(Num / 2160, "0.0")
        End If

    End Function

    ''' <summary>
    ''' Above 500 the value is divided by 1000 and shown with two decimals, so 1500 gives 1.50 KW.
    ''' From above 10 up to 500 it is shown whole, so 25 gives 25 Watts. At 10 or below it keeps one
    ''' decimal, so 7.4 gives 7.4 Watts.
    ''' </summary>
    Private Function PrintWatts(ByVal Num As Single) As String
        PrintWatts = ""
        If Num > 500 Then
            PrintWatts = Format(Num / 1000, "0.00 KW")
        ElseIf Num > 10 Then
            PrintWatts = Format(Num, "0 Watts")
        Else
            PrintWatts = Format(Num, "0.0 Watts")
        End If


    End Function

    ''' <summary>
    ''' Reads the value as a two's-complement byte, so 200 becomes -56, and left-justifies it in
    ''' five characters so the trailing index comments line up. Byte-sized inputs never exceed five
    ''' characters.
    ''' </summary>
    Private Function PrintCal(ByVal Num As Integer) As String
        If Num > 127 Then
            Num -= 256
        End If

        PrintCal = Format(Num, "0")

        If Len(PrintCal) < 5 Then
            PrintCal += Space(5 - Len(PrintCal))
        End If


    End Function

    ''' <summary>
    ''' Reads the value as a two's-complement 16-bit word, so 65535 becomes -1. A result such as
    ''' -25536, from 40000, is six characters and gets no padding, which shifts its column.
    ''' </summary>
    Private Function PrintCalW(ByVal Num As Integer) As String
        If Num > 32767 Then
            Num -= 65536
        End If
        PrintCalW = Format(Num, "0")

        If Len(PrintCalW) < 5 Then
            PrintCalW += Space(5 - Len(PrintCalW))
        End If


    End Function

    ''' <summary>
    ''' Prints the value as given, with no sign conversion, padded to five characters like the
    ''' signed variants.
    ''' </summary>
    Private Function PrintCalU(ByVal Num As Integer) As String
        PrintCalU = Format(Num, "0")

        If Len(PrintCalU) < 5 Then
            PrintCalU += Space(5 - Len(PrintCalU))
        End If


    End Function

    ''' <summary>
    ''' Returns the names for a channel selector, in bit order. Bit 0 of SlavesFound(0) is never
    ''' checked, and bits 1 to 15 each add one entry naming that index.
    ''' </summary>
    Public Function LoadSlavesRange(ByVal ShowMaster As Boolean, ByVal ShowAuto As Boolean) As String()
        Dim SlaveNums(0) As String
        Dim Bit(16) As Boolean
        Dim TempVal As Short
        Dim SlaveCnt As Short

        'Reset item count 
        TempVal = 0
        SlaveCnt = 0


        'Load Master pack first if it exists
        If ShowMaster = True Then
            ' The master entry is counted, so found channels are appended after it.
            SlaveNums(0) = "MASTER"
            SlaveCnt += 1
        Else
            ' The placeholder is not counted, so the first found channel overwrites slot 0. With
            ' bits 2 and 5 set, the result is just the entries for channels 2 and 5, and the
            ' placeholder survives only when none of bits 1 to 15 is set.
            SlaveNums(0) = "No Expansion Ch."
        End If
        If SlavesFound(0) > 0 Then
            Bit = Inttobin(SlavesFound(0))

            For TempVal = 1 To 15
                'Find any slave packs
                If Bit(TempVal) = True Then

                    ' Grows the array by one before each write, so its length always equals
                    ' SlaveCnt after the increment.
                    ReDim Preserve SlaveNums(SlaveCnt)

                    SlaveNums(SlaveCnt) = "Expansion Ch. " + Format(TempVal, "")

                    SlaveCnt += 1

                End If

            Next
            'add auto scroll all option at the end
            If ShowAuto = True And SlaveCnt > 1 Then
                ReDim Preserve SlaveNums(SlaveCnt)
                SlaveNums(SlaveCnt) = "Auto Scroll All"
                SlaveCnt += 1
            End If
        End If
        Return SlaveNums
    End Function

    'Slavepack combo boxes used to be a slave number selection for 
    'Voltage, IR and Supply displays but now are alway CH A(master) automatic 
    'This limits the risk of damaging other slave packs when a 
    'individual slave pack is selected
    'Use Cell Temp box on Instruments tab to select slave pack for cell temp display 
    Private Sub SupplySlaveNumBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles SupplySlaveNumBox.SelectionChangeCommitted
        CellsSlaveNumBox.Text = SupplySlaveNumBox.Text
        IRSlaveNumBox.Text = SupplySlaveNumBox.Text
    End Sub
    ''' <summary>
    ''' Same mirroring, driven from the cells box.
    ''' </summary>
    Private Sub CellsSlaveNumBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CellsSlaveNumBox.SelectionChangeCommitted
        SupplySlaveNumBox.Text = CellsSlaveNumBox.Text
        IRSlaveNumBox.Text = CellsSlaveNumBox.Text
    End Sub

    ''' <summary>
    ''' Same mirroring, driven from the IR box.
    ''' </summary>
    Private Sub IRSlaveNumBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles IRSlaveNumBox.SelectionChangeCommitted
        SupplySlaveNumBox.Text = IRSlaveNumBox.Text
        CellsSlaveNumBox.Text = IRSlaveNumBox.Text
    End Sub

End Class
