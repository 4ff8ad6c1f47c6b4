' Reads and writes battery preset settings packed as bit fields into PresetData, each at fixed
' bits of one record offset by the preset's PStart entry. A setting has some of these: a Range
' function listing choice strings, a Text function decoding the stored bits into one of them, a
' Val function decoding them into a number, and a Save routine mapping a choice string to a code
' and writing its bits from Inttobin. SaveChecksum, LoadChemistryText, the Val and checksum
' loaders and LoadSafetyRenrafenAmpsRange take a preset number; the other Text and Save routines
' act on PresetSelected. Routines that reject an unrecognised string or code report it in
' PresetErrorText rather than raising an error.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Global Variables forms "

#Region " Global Variables for Routines "

    '*** DO NOT ADD VARIABLES HERE *** - Instead add global variables to Routines.vb

#End Region

#End Region

#Region " Functions outputting lists "


    ''' <summary>
    ''' Label and amp value pairs for low-voltage restore current codes 1 to 5. SaveLowVoltRestoreA
    ''' compares the labels exactly and LoadLowVoltRestoreAText returns them, so a changed label
    ''' changes what is saved and shown, and its amp value must stay in step. Codes 6 and 7 use
    ''' literal strings and values inside the routines.
    ''' </summary>
    Private Const LowVoltRestoreA1Str As String = "8mA"
    Private Const LowVoltRestoreA1Val As Single = 0.008
    Private Const LowVoltRestoreA2Str As String = "16mA"
    Private Const LowVoltRestoreA2Val As Single = 0.016
    Private Const LowVoltRestoreA3Str As String = "31mA"
    Private Const LowVoltRestoreA3Val As Single = 0.031
    Private Const LowVoltRestoreA4Str As String = "60mA"
    Private Const LowVoltRestoreA4Val As Single = 0.06
    Private Const LowVoltRestoreA5Str As String = "125mA"
    Private Const LowVoltRestoreA5Val As Single = 0.125
    ''' <summary>
    ''' Chemistry names numbered by stored code, so ChemistryNStr is saved as code N; the numbering
    ''' follows the code, not the position in LoadChemistryRange. SaveChemistry matches the exact
    ''' text, including the trailing space of Chemistry14Str.
    ''' </summary>
    Private Const Chemistry1Str As String = "LiPo"
    Private Const Chemistry2Str As String = "Lith Ion"
    Private Const Chemistry3Str As String = "A123"
    Private Const Chemistry4Str As String = "LiMn"
    Private Const Chemistry5Str As String = "LiCo"
    Private Const Chemistry6Str As String = "NiCd"
    Private Const Chemistry7Str As String = "NiMH"
    Private Const Chemistry8Str As String = "Pb"
    Private Const Chemistry9Str As String = "LiFe (Chinese A123)"
    Private Const Chemistry10Str As String = "Primary (Dsch Only)"
    Private Const Chemistry11Str As String = "Supply (Low Voltage)"
    Private Const Chemistry12Str As String = "NiZn"
    Private Const Chemistry13Str As String = "LiHV"
    Private Const Chemistry14Str As String = "LTO "

    ''' <summary>
    ''' Custom numeric format: the digit placeholder takes the whole-minute count and the rest is
    ''' copied literally, so 5 becomes "5 min".
    ''' </summary>
    Private Const VerifyCellsMinutesFormat As String = "0 min"

#Region " Low Voltage Mode Delay "

    ''' <summary>
    ''' Maps a delay label to a code and stores it in bits 14 and 15 of record 43, a record it
    ''' shares with the verify-cells minutes in bits 8 to 11.
    ''' </summary>
    Public Sub SaveLowVoltTime(ByVal Str As String, ByVal None As Boolean)
        '*** Low Voltage Cutoff - Zero Volts delay
        Dim BinVals(16) As Boolean
        Dim a, b, ByteNum As Short
        Dim TimeInt As Integer
        ' None set to True forces code 0, the same code as the "None (Flag Bad Pack)" label,
        ' whatever the text.
        If None = True Then
            TimeInt = 0
        ElseIf Str = "None (Flag Bad Pack)" Then
            TimeInt = 0
        ElseIf Str = "3 min" Then
            TimeInt = 1
        ElseIf Str = "5 min" Then
            TimeInt = 2
        ElseIf Str = "10 min" Then
            TimeInt = 3
        Else
            TimeInt = 15
            PresetErrorText = "Unknown Discharge Mode"
        End If
        BinVals = Inttobin(TimeInt)
        ByteNum = 43 + PStart(PresetSelected)
        b = 0
        ' Code bit 0 goes to record bit 14 and code bit 1 to bit 15, so "10 min" (code 3) sets
        ' both and "5 min" (code 2) sets only bit 15.
        For a = 14 To 15
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " LV Restore "


#End Region


    ''' <summary>
    ''' Choices are in code order 0 to 7, so a choice's index equals the code SaveLowVoltRestoreA
    ''' stores for it.
    ''' </summary>
    Public Function LoadLowVoltRestoreARange() As String()
        Dim Choices(7) As String
        '0mA - 0.500A
        Choices(0) = "0mA" 'Not Allowed to Restore
        Choices(1) = LowVoltRestoreA1Str
        Choices(2) = LowVoltRestoreA2Str
        Choices(3) = LowVoltRestoreA3Str
        Choices(4) = LowVoltRestoreA4Str
        Choices(5) = LowVoltRestoreA5Str
        Choices(6) = "250mA"
        Choices(7) = "500mA"

        Return Choices
    End Function

    ''' <summary>
    ''' Decodes bits 13 to 15 of record 44 of the selected preset as a 3-bit code with bit 13 least
    ''' significant; bits 13 and 15 set give 1 + 4 = 5, shown as 125mA.
    ''' </summary>
    Public Function LoadLowVoltRestoreAText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 44 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 13 To 15
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        ' A 3-bit field yields only 0 to 7, each with a case, so the Else branch is reached only
        ' if the field width changes.
        Select Case IndexVal
            Case 0
                Str = "0mA"
            Case 1
                Str = LowVoltRestoreA1Str
            Case 2
                Str = LowVoltRestoreA2Str
            Case 3
                Str = LowVoltRestoreA3Str
            Case 4
                Str = LowVoltRestoreA4Str
            Case 5
                Str = LowVoltRestoreA5Str
            Case 6
                Str = "250mA"
            Case 7
                Str = "500mA"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown LV Restore Amps Mode"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Same decoding as LoadLowVoltRestoreAText but for preset PNum, returning amps rather than a
    ''' label; code 3 gives 0.031.
    ''' </summary>
    Public Function LoadLowVoltRestoreAVal(ByVal PNum As Short) As Single
        Dim ByteNum As Short
        ByteNum = 44 + PStart(PNum)

        Dim TempSng, A As Single
        Dim a1, b1 As Short
        A = 0
        TempSng = 0
        b1 = 0
        For a1 = 13 To 15
            If PresetData(ByteNum, a1) = True Then
                TempSng = TempSng + 2 ^ b1 'Avoids Integer Overflow!
            End If
            b1 += 1
        Next

        ' Every 3-bit code has a case, so A keeps its initial 0 only for code 0.
        Select Case TempSng
            Case 0
                A = 0.0
            Case 1
                A = LowVoltRestoreA1Val
            Case 2
                A = LowVoltRestoreA2Val
            Case 3
                A = LowVoltRestoreA3Val
            Case 4
                A = LowVoltRestoreA4Val
            Case 5
                A = LowVoltRestoreA5Val
            Case 6
                A = 0.25
            Case 7
                A = 0.5
        End Select
        Return A
    End Function

    ''' <summary>
    ''' Inverse of LoadLowVoltRestoreAText: the label is matched exactly against the same strings,
    ''' and None set to True forces code 0 whatever the text.
    ''' </summary>
    Public Sub SaveLowVoltRestoreA(ByVal Str As String, ByVal None As Boolean)
        Dim BinVals(16) As Boolean
        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If None = True Then
            IndexNum = 0
        ElseIf Str = "0mA" Then
            IndexNum = 0
        ElseIf Str = LowVoltRestoreA1Str Then
            IndexNum = 1
        ElseIf Str = LowVoltRestoreA2Str Then
            IndexNum = 2
        ElseIf Str = LowVoltRestoreA3Str Then
            IndexNum = 3
        ElseIf Str = LowVoltRestoreA4Str Then
            IndexNum = 4
        ElseIf Str = LowVoltRestoreA5Str Then
            IndexNum = 5
        ElseIf Str = "250mA" Then
            IndexNum = 6
        ElseIf Str = "500mA" Then
            IndexNum = 7
        Else
            IndexNum = 15
            PresetErrorText = "Unknown LV Restore Amps Mode"
        End If

        BinVals = Inttobin(IndexNum)
        ByteNum = 44 + PStart(PresetSelected)
        b = 0
        ' Code bit b lands in record bit 13 + b, the order the loaders read it back in.
        For a = 13 To 15
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub
#Region " Safety renrafen amps "

    ''' <summary>
    ''' Builds safety current choices in 50 mA steps from 0 up to the preset's maximum current
    ''' (LoadMaxAmpsVal in amps, scaled to mA). For example, a maximum of 0.3 A gives 300 mA and the
    ''' list None, 50mA up to 300mA, seven entries; 750 mA gives all sixteen steps.
    ''' </summary>
    Public Function LoadSafetyRenrafenAmpsRange(ByVal PNum As Short) As String()
        Dim Choices(1) As String

        Dim a, b As Short
        Dim Done As Single
        Dim MaxCAmps As Single

        Done = 0
        MaxCAmps = LoadMaxAmpsVal(PNum) * 1000 'renrafen max amps as mA
        ' The clamp keeps the list at least three entries long (0, 50, 100) and its top step at
        ' 15, the largest code a 4-bit field holds.
        If MaxCAmps > 750.0 Then MaxCAmps = 750.0
        If MaxCAmps < 100.0 Then MaxCAmps = 100.0

        b = 0
        For a = 1 To 16 'Steps of 50mA
            ' The small allowance on each bound covers rounding in the Single comparison, so a
            ' step equal to the maximum is still listed.
            If Done >= -0.000001 And Done <= MaxCAmps + 0.000001 Then
                ' The array grows by one for each accepted step, so its final size equals the
                ' number of choices; the size declared above is only a start.
                ReDim Preserve Choices(b)
                ' Step 0 means no safety current and uses the same label that
                ' SaveSafetyRenrafenAmps maps to code 0.
                If Done = 0.0 Then
                    Choices(b) = "None (Flag Bad Pack)"
                Else
                    Choices(b) = Format(Done, "0mA")
                End If
                b += 1
            End If
            Done += 50.0
        Next
        Return Choices
    End Function

    ''' <summary>
    ''' Decodes bits 0 to 3 of record 27 of the selected preset as a count of 50 mA steps with bit 0
    ''' least significant; bits 0 and 1 set give 3, shown as 150mA, and 0 is shown with the None
    ''' label.
    ''' </summary>
    Public Function LoadSafetyRenrafenAmpsText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim Done As Single
        Dim Temp As Boolean
        ByteNum = 27 + PStart(PresetSelected)
        Str = ""
        b = 0
        Done = 0
        For a = 0 To 3
            Temp = PresetData(ByteNum, a)
            If Temp = True Then
                Done = Done + 2 ^ b
            End If
            b += 1
        Next
        ' Offset 0 and 50 mA per step; a change here needs the same change in
        ' LoadSafetyRenrafenAmpsVal, SaveSafetyRenrafenAmps and the range list.
        Done = (Done - 0.0) * 50.0
        If Done = 0 Then
            Str = "None (Flag Bad Pack)"
        Else
            Str = Format(Done, "0mA")
        End If
        Return Str
    End Function

    ''' <summary>
    ''' Returns the same decoded current for preset PNum as a number in mA, not amps as
    ''' LoadLowVoltRestoreAVal does; code 4 gives 200.
    ''' </summary>
    Public Function LoadSafetyRenrafenAmpsVal(ByVal PNum As Short) As Single
        Dim a As Short
        Dim B As Short

        Dim Sng As Single
        Dim Temp As Boolean
        Dim StartNum As Short
        StartNum = 27 + PStart(PNum)

        B = 0
        Sng = 0
        For a = 0 To 3
            Temp = PresetData(StartNum, a)
            If Temp = True Then
                Sng = Sng + 2 ^ B
            End If
            B += 1
        Next
        Sng = (Sng - 0.0) * 50.0
        Return Sng
    End Function

    ''' <summary>
    ''' The None label stores code 0. Otherwise the number RVal takes from the trimmed label is
    ''' divided by the 50 mA step, so "150mA" is stored as 3 when RVal yields 150, and CInt rounds a
    ''' value between steps to the nearest whole code. Only code bits 0 to 3 reach record 27.
    ''' </summary>
    Public Sub SaveSafetyRenrafenAmps(ByVal Str As String)
        Dim BinVals(16) As Boolean
        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "None (Flag Bad Pack)" Then
            IndexNum = 0
        Else
            IndexNum = CInt(RVal(Trim(Str)) / 50.0)
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 27 + PStart(PresetSelected)
        b = 0
        For a = 0 To 3
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub


#End Region

#Region " Chemistry Type "

    ''' <summary>
    ''' LiFe (Chemistry9Str) is listed fifth, after A123, so positions 4 to 9 differ from the stored
    ''' codes and a choice must be saved by its text, not its index.
    ''' </summary>
    Public Function LoadChemistryRange() As String()
        Dim Choices(14) As String
        Choices(0) = "Empty"
        Choices(1) = Chemistry1Str
        Choices(2) = Chemistry2Str
        Choices(3) = Chemistry3Str
        Choices(4) = Chemistry9Str
        Choices(5) = Chemistry4Str
        Choices(6) = Chemistry5Str
        Choices(7) = Chemistry6Str
        Choices(8) = Chemistry7Str
        Choices(9) = Chemistry8Str
        Choices(10) = Chemistry10Str
        Choices(11) = Chemistry11Str
        Choices(12) = Chemistry12Str
        Choices(13) = Chemistry13Str
        Choices(14) = Chemistry14Str

        Return Choices
    End Function

    ''' <summary>
    ''' Reads the chemistry code of preset PNum from bits 6 to 10 of record 29 with bit 6 least
    ''' significant, then names it from the Chemistry constants; bits 6 and 9 set give 1 + 8 = 9,
    ''' the LiFe entry. Codes 15 and above have no name and give "Unknown".
    ''' </summary>
    Public Function LoadChemistryText(ByVal PNum As Short) As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 29 + PStart(PNum)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 6 To 10 'last bit is ignored! Not 11 like it should be
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "Empty"
            Case 1
                Str = Chemistry1Str
            Case 2
                Str = Chemistry2Str
            Case 3
                Str = Chemistry3Str
            Case 4
                Str = Chemistry4Str
            Case 5
                Str = Chemistry5Str
            Case 6
                Str = Chemistry6Str
            Case 7
                Str = Chemistry7Str
            Case 8
                Str = Chemistry8Str
            Case 9
                Str = Chemistry9Str
            Case 10
                Str = Chemistry10Str
            Case 11
                Str = Chemistry11Str
            Case 12
                Str = Chemistry12Str
            Case 13
                Str = Chemistry13Str
            Case 14
                Str = Chemistry14Str
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown Discharge Mode"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Returns the raw chemistry code of preset PNum from the same bits without a range check, so
    ''' codes 15 to 31 pass through unchanged.
    ''' </summary>
    Public Function LoadChemistryVal(ByVal PNum As Short) As Integer
        Dim ByteNum As Short
        ByteNum = 29 + PStart(PNum)

        Dim TempInt As Integer
        Dim a1, b1 As Short
        TempInt = 0
        b1 = 0
        For a1 = 6 To 10 'last bit is ignored! Not 11 like it should be
            If PresetData(ByteNum, a1) = True Then
                TempInt = TempInt + 2 ^ b1 'Avoids Integer Overflow!
            End If
            b1 += 1
        Next
        Return TempInt
    End Function


    ''' <summary>
    ''' Stores the code of the chemistry whose constant matches the text exactly, with "Empty" as
    ''' code 0. Unmatched text records an error and stores 15, which LoadChemistryText shows as
    ''' Unknown.
    ''' </summary>
    Public Sub SaveChemistry(ByVal Str As String)
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "Empty" Then
            IndexNum = 0
        ElseIf Str = Chemistry1Str Then
            IndexNum = 1
        ElseIf Str = Chemistry2Str Then
            IndexNum = 2
        ElseIf Str = Chemistry3Str Then
            IndexNum = 3
        ElseIf Str = Chemistry4Str Then
            IndexNum = 4
        ElseIf Str = Chemistry5Str Then
            IndexNum = 5
        ElseIf Str = Chemistry6Str Then
            IndexNum = 6
        ElseIf Str = Chemistry7Str Then
            IndexNum = 7
        ElseIf Str = Chemistry8Str Then
            IndexNum = 8
        ElseIf Str = Chemistry9Str Then
            IndexNum = 9
        ElseIf Str = Chemistry10Str Then
            IndexNum = 10
        ElseIf Str = Chemistry11Str Then
            IndexNum = 11
        ElseIf Str = Chemistry12Str Then
            IndexNum = 12
        ElseIf Str = Chemistry13Str Then
            IndexNum = 13
        ElseIf Str = Chemistry14Str Then
            IndexNum = 14
        Else
            IndexNum = 15
            PresetErrorText = "Unknown Discharge Mode"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 29 + PStart(PresetSelected)
        b = 0
        For a = 6 To 10 'last bit is ignored! Not 11 like it should be
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " CRC (checksum) "

    ''' <summary>
    ''' Formats the checksum word of preset PNum, all 16 bits of record 50, as hexadecimal via
    ''' InttoHex with an h suffix.
    ''' </summary>
    Public Function LoadChecksumText(ByVal PNum As Short) As String
        '50 to EOF
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 50 + PStart(PNum)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 0 To 15
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        ' The bits are summed into a Single, which holds every 16-bit value exactly, then
        ' converted to Integer for InttoHex.
        Str = InttoHex(CInt(IndexVal)) & "h"
        Return Str
    End Function

    ''' <summary>
    ''' Returns the checksum word of preset PNum as 0 to 65535, read from PresetTemp when UseTemp is
    ''' True and from PresetData otherwise; both tables are indexed the same way, record then bit.
    ''' </summary>
    Public Function LoadChecksumVal(ByVal PNum As Short, ByVal UseTemp As Boolean) As Integer
        Dim ByteNum As Short
        Dim TempInt As Integer
        Dim a1, b1 As Short
        Dim Temp As Boolean
        ByteNum = 50 + PStart(PNum)

        TempInt = 0

        b1 = 0
        TempInt = 0
        For a1 = 0 To 15
            If UseTemp = True Then
                Temp = PresetTemp(ByteNum, a1)
                If Temp = True Then
                    TempInt = TempInt + 2 ^ b1 'Avoids Integer Overflow!
                End If
            Else
                Temp = PresetData(ByteNum, a1)
                If Temp = True Then
                    TempInt = TempInt + 2 ^ b1 'Avoids Integer Overflow!
                End If
            End If
            b1 += 1
        Next
        Return TempInt
    End Function


    ''' <summary>
    ''' Writes elements 0 to 15 of Inttobin(CRC) into record 50 of preset PNum; unlike the other
    ''' Save routines it takes the preset number instead of using PresetSelected.
    ''' </summary>
    Public Sub SaveChecksum(ByVal PNum As Short, ByVal CRC As Integer)
        '50 to EOF
        Dim BinVals(16) As Boolean
        Dim a, b, ByteNum As Short
        BinVals = Inttobin(CRC)
        ByteNum = 50 + PStart(PNum)
        b = 0
        For a = 0 To 15
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub


#End Region

#Region " Require Balance Done "

    ''' <summary>
    ''' Index 0 is No and index 1 is Yes, matching the bit value each yes/no Save routine stores.
    ''' </summary>
    Public Function LoadRequireBalanceDoneRange() As String()
        Dim Choices(1) As String

        Choices(0) = "No"
        Choices(1) = "Yes"

        Return Choices
    End Function

    ''' <summary>
    ''' A one-bit field yields only 0 or 1, so the Unknown branch is not reached.
    ''' </summary>
    Public Function LoadRequireBalanceDoneText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ' The flag is bit 0 of record 0; bit 11 of the same record holds the Require Renrafen Volts
        ' flag.
        ByteNum = 0 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 0 To 0 'has only 1 bit
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "No"
            Case 1
                Str = "Yes"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown Ramp UP"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Unmatched text records an error and stores No, so the flag is cleared rather than left as it
    ''' was.
    ''' </summary>
    Public Sub SaveRequireBalanceDone(ByVal Str As String)
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "No" Then
            IndexNum = 0
        ElseIf Str = "Yes" Then
            IndexNum = 1
        Else
            IndexNum = 0
            PresetErrorText = "Unknown Require Balance Done"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 0 + PStart(PresetSelected)
        b = 0
        For a = 0 To 0 'has only 1 bit
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " Safety Charge Stop "

    Public Function LoadSafetyRenrafenStopRange() As String()
        Dim Choices(1) As String

        Choices(0) = "No"
        Choices(1) = "Yes"

        Return Choices
    End Function
    ''' <summary>
    ''' Reads the flag from record 45 of the selected preset, the only bit of that record this code
    ''' touches.
    ''' </summary>
    Public Function LoadSafetyRenrafenStopText() As String
        'Byte 15
        Dim Str As String
        Dim ByteNum As Short
        Dim a, b As Short
        Dim Temp As Boolean
        Dim IndexVal As Single
        ByteNum = 45 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 15 To 15
            Temp = PresetData(ByteNum, a)
            If Temp = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "No"
            Case 1
                Str = "Yes"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown Safety Charge Stop"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Writes Yes as 1 and No as 0; other text records an error and writes 0.
    ''' </summary>
    Public Sub SaveSafetyRenrafenStop(ByVal Str As String)
        'Byte 15
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "No" Then
            IndexNum = 0
        ElseIf Str = "Yes" Then
            IndexNum = 1
        Else
            IndexNum = 0
            PresetErrorText = "Unknown Safety Charge Stop"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 45 + PStart(PresetSelected)
        b = 0
        For a = 15 To 15
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " Reduce Fallback "

    Public Function LoadReduceFallbackRange() As String()
        Dim Choices(1) As String

        Choices(0) = "No"
        Choices(1) = "Yes"

        Return Choices
    End Function

    ''' <summary>
    ''' Flag in bit 13 of record 47 of the selected preset, decoded to No or Yes.
    ''' </summary>
    Public Function LoadReduceFallbackText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 47 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 13 To 13
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "No"
            Case 1
                Str = "Yes"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown Reduce Fallback"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Writes the choice to bit 13 of record 47; unmatched text records an error and clears the
    ''' bit.
    ''' </summary>
    Public Sub SaveReduceFallback(ByVal Str As String)
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "No" Then
            IndexNum = 0
        ElseIf Str = "Yes" Then
            IndexNum = 1
        Else
            IndexNum = 0
            PresetErrorText = "Unknown Reduce Fallback"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 47 + PStart(PresetSelected)
        b = 0
        For a = 13 To 13
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " Require Renrafen Volts "

    Public Function LoadRequireRenrafenVoltsRange() As String()
        Dim Choices(1) As String

        Choices(0) = "No"
        Choices(1) = "Yes"

        Return Choices
    End Function

    ''' <summary>
    ''' Returns bit 11 of record 0 of preset PNum as 0 or 1. Bit 0 of the same record holds the
    ''' Require Balance Done flag, and each Save routine writes only its own bit.
    ''' </summary>
    Public Function LoadRequireRenrafenVoltsVal(ByVal PNum As Short) As Integer
        Dim ByteNum As Short
        Dim TempInt As Integer
        Dim a1, b1 As Short
        ByteNum = 0 + PStart(PNum)

        b1 = 0
        TempInt = 0
        For a1 = 11 To 11
            If PresetData(ByteNum, a1) = True Then
                TempInt = TempInt + 2 ^ b1 'Avoids Integer Overflow!
            End If
            b1 += 1
        Next
        Return TempInt
    End Function

    ''' <summary>
    ''' Same bit as LoadRequireRenrafenVoltsVal, read from the selected preset and shown as No or
    ''' Yes.
    ''' </summary>
    Public Function LoadRequireRenrafenVoltsText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 0 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 11 To 11
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "No"
            Case 1
                Str = "Yes"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown Ramp UP"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Sets or clears only bit 11 of record 0, leaving bit 0 unchanged; unmatched text clears bit
    ''' 11.
    ''' </summary>
    Public Sub SaveRequireRenrafenVolts(ByVal Str As String)
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "No" Then
            IndexNum = 0
        ElseIf Str = "Yes" Then
            IndexNum = 1
        Else
            IndexNum = 0
            PresetErrorText = "Unknown Require Balance Done"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 0 + PStart(PresetSelected)
        b = 0
        For a = 11 To 11
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " CV Charge Bad Pack "

    Public Function LoadCVBadPackRange() As String()
        Dim Choices(1) As String

        Choices(0) = "No"
        Choices(1) = "Yes"

        Return Choices
    End Function

    ''' <summary>
    ''' Returns bit 9 of record 24 of preset PNum as 0 or 1.
    ''' </summary>
    Public Function LoadCVBadPackVal(ByVal PNum As Short) As Integer

        Dim ByteNum As Short
        Dim TempInt As Integer
        Dim a1, b1 As Short
        ByteNum = 24 + PStart(PNum)
        b1 = 0
        TempInt = 0
        For a1 = 9 To 9
            If PresetData(ByteNum, a1) = True Then
                TempInt = TempInt + 2 ^ b1 'Avoids Integer Overflow!
            End If
            b1 += 1
        Next
        Return TempInt
    End Function

    ''' <summary>
    ''' Text form of the same bit for the selected preset.
    ''' </summary>
    Public Function LoadCVBadPackText() As String
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim IndexVal As Single
        ByteNum = 24 + PStart(PresetSelected)
        Str = ""
        b = 0
        IndexVal = 0
        For a = 9 To 9
            If PresetData(ByteNum, a) = True Then
                IndexVal = IndexVal + 2 ^ b
            End If
            b += 1
        Next
        Select Case IndexVal
            Case 0
                Str = "No"
            Case 1
                Str = "Yes"
            Case Else
                Str = "Unknown"
                PresetErrorText = "Unknown CV Bad Pack"
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Stores the choice in bit 9 of record 24; unmatched text records an error and stores No.
    ''' </summary>
    Public Sub SaveCVBadPack(ByVal Str As String)
        Dim BinVals(16) As Boolean

        Dim a, b, ByteNum As Short
        Dim IndexNum As Integer
        If Str = "No" Then
            IndexNum = 0
        ElseIf Str = "Yes" Then
            IndexNum = 1
        Else
            IndexNum = 0
            PresetErrorText = "Unknown CV Bad Pack"
        End If
        BinVals = Inttobin(IndexNum)
        ByteNum = 24 + PStart(PresetSelected)
        b = 0
        For a = 9 To 9
            PresetData(ByteNum, a) = BinVals(b)
            b += 1
        Next
    End Sub

#End Region

#Region " Verify Cells Minutes "

    ''' <summary>
    ''' Lists None followed by "1 min" to "15 min": the loop runs 16 times with Done from 0 to 15,
    ''' all inside the bounds, which is the range of the 4-bit field read by
    ''' LoadVerifyCellsMinutesText.
    ''' </summary>
    Public Function LoadVerifyCellsMinutesRange() As String()
        Dim Choices(1) As String
        Dim a, b As Short
        Dim Done As Single
        Done = 0
        b = 0
        For a = 1 To 16
            ' Bounds 0 and 15 with a small rounding allowance; raising the upper bound would list
            ' counts that a 4-bit field cannot hold.
            If Done >= -0.000001 + 0 And Done <= 0 + 15.000001 Then
                ReDim Preserve Choices(b)
                If Done = 0 Then
                    Choices(b) = "None"
                Else
                    Choices(b) = Format(Done, VerifyCellsMinutesFormat)
                End If
                b += 1
            End If
            Done += 1
        Next
        Return Choices
    End Function

    ''' <summary>
    ''' Decodes bits 8 to 11 of record 43 of the selected preset as whole minutes with bit 8 least
    ''' significant; bits 8 and 10 set give 1 + 4 = 5, shown as "5 min", and 0 is shown as None.
    ''' </summary>
    Public Function LoadVerifyCellsMinutesText() As String
        'Min Byte 8 Record 43 to Max Byte 11 Record 43
        Dim Str As String
        Dim a, b, ByteNum As Short
        Dim Done As Single
        Dim Temp As Boolean
        ByteNum = 43 + PStart(PresetSelected)
        Str = ""
        b = 0
        Done = 0
        For a = 8 To 11
            Temp = PresetData(ByteNum, a)
            If Temp = True Then
                Done = Done + 2 ^ b
            End If
            b += 1
        Next
        ' The Select always takes its single branch, and scale 1 with offset 0 leaves the decoded
        ' bit value as the minute count.
        Select Case True
            Case True
                Done = Done * 1.0 + 0.0
                If Done = 0 Then
                    Str = "None"
                Else
                    Str = Format(Done, VerifyCellsMinutesFormat)
                End If
        End Select
        Return Str
    End Function

#End Region

#End Region


End Class
