' Converts preset fields between human-readable text, numeric values and bit fields packed in the
' PresetData grid, covering charge and discharge voltage, pack capacity, cell count, start packs,
' termination mode, safety charge limits, discharge current and CV termination. Each field sits at
' a fixed row offset from PStart of a preset and spans a fixed run of columns. Bits are read
' lowest column first as increasing powers of two, then scaled by a step size. Range functions
' build the dropdown strings, Text loaders format the selected preset for display, Val loaders
' return numbers for any preset, and Save routines encode text back into the same columns. Text
' and Save routines without a PNum argument act on PresetSelected, so it must be set before they
' are called.
Option Explicit On


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Data Queries and Evaluation Methods"

#Region "Charge Volts"

    ''' <summary>
    ''' Decodes a 10-bit field (row 17, columns 0-9) in 0.005 V steps, so the largest value is 1023
    ''' × 0.005 = 5.115 V; bits 101001000 (decimal 840) read back as 4.20 V.
    ''' </summary>
    Public Function LoadChargeVoltsVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 17 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 9
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 0.005F
        Return Value
    End Function

    ''' <summary>
    ''' Encodes the text for the selected preset by dividing by 0.005 and rounding with CInt: 4.2
    ''' gives 840. Only the low 10 bits are written, so any code above 1023 loses its high bits.
    ''' </summary>
    Public Sub SaveChargeVolts(ByVal Str As String)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer = CInt(RVal(Trim(Str)) / 0.005F)
        Bits = Inttobin(Value)
        Row = 17 + PStart(PresetSelected)
        BitNum = 0
        For Col = 0 To 9
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Discharge Volts"

    ''' <summary>
    ''' Fills the lower voltage limit per chemistry index 0-15. LoadDischargeVoltsRange indexes this
    ''' table by LoadChemistryVal, so it must be filled before that function runs.
    ''' </summary>
    Private Sub SetDischargeVoltsMin()
        DischargeVoltsMinChem(0) = 0.5
        DischargeVoltsMinChem(1) = 2.5
        DischargeVoltsMinChem(2) = 2.5
        DischargeVoltsMinChem(3) = 2
        DischargeVoltsMinChem(4) = 2.5
        DischargeVoltsMinChem(5) = 2.5
        DischargeVoltsMinChem(6) = 0.5
        DischargeVoltsMinChem(7) = 0.5
        DischargeVoltsMinChem(8) = 1
        DischargeVoltsMinChem(9) = 2
        DischargeVoltsMinChem(10) = 0.5
        DischargeVoltsMinChem(11) = 0.5
        DischargeVoltsMinChem(12) = 0.5
        DischargeVoltsMinChem(13) = 2.5
        DischargeVoltsMinChem(14) = 1
        DischargeVoltsMinChem(15) = 0.5
    End Sub

    ''' <summary>
    ''' Upper limits that pair with DischargeVoltsMinChem by the same chemistry index. For example,
    ''' index 6 allows 0.50 V to 1.20 V.
    ''' </summary>
    Private Sub SetDischargeVoltsMax()
        DischargeVoltsMaxChem(0) = 4
        DischargeVoltsMaxChem(1) = 4
        DischargeVoltsMaxChem(2) = 4
        DischargeVoltsMaxChem(3) = 3.6
        DischargeVoltsMaxChem(4) = 4
        DischargeVoltsMaxChem(5) = 4
        DischargeVoltsMaxChem(6) = 1.2
        DischargeVoltsMaxChem(7) = 1.2
        DischargeVoltsMaxChem(8) = 2
        DischargeVoltsMaxChem(9) = 4
        DischargeVoltsMaxChem(10) = 4
        DischargeVoltsMaxChem(11) = 4
        DischargeVoltsMaxChem(12) = 1.7
        DischargeVoltsMaxChem(13) = 4
        DischargeVoltsMaxChem(14) = 2.5
        DischargeVoltsMaxChem(15) = 4
    End Sub

    ''' <summary>
    ''' Builds the dropdown list by walking 512 steps of 0.01 V from 0 (up to 5.11 V) and keeping
    ''' values inside the chemistry's min/max window. The ±0.0001 tolerance absorbs float drift from
    ''' adding 0.01F repeatedly. With min 0.5 and max 1.2 it yields 71 entries, "0.50V" to "1.20V".
    ''' </summary>
    Public Function LoadDischargeVoltsRange(ByVal PNum As Short) As String()
        Dim Idx, Count As Short
        Dim MaxVolts, MinVolts As Single
        Dim Items(2) As String
        Dim Volts As Single = 0
        MaxVolts = DischargeVoltsMaxChem(LoadChemistryVal(PNum))
        MinVolts = DischargeVoltsMinChem(LoadChemistryVal(PNum))
        ' The upper bound is raised to at least 1 V. This only matters if a maximum below 1 V were
        ' set; none of the current table entries are below 1.2.
        If MaxVolts < 1 Then MaxVolts = 1
        Count = 0
        For Idx = 1 To 512
            If Volts >= MinVolts - 0.0001 And Volts <= MaxVolts + 0.0001 Then
                ' ReDim Preserve resizes the array to exactly Count+1 entries, so the initial
                ' three-element size is replaced as soon as the first value qualifies.
                ReDim Preserve Items(Count)
                Items(Count) = Format(Volts, "0.00V")
                Count += 1
            End If
            Volts += 0.01F
        Next
        Return Items
    End Function

    ''' <summary>
    ''' Reads the 9-bit discharge voltage (row 49, columns 6-14) of the selected preset in 0.01 V
    ''' steps. Codes run 0-511, which covers 0.00 V to 5.11 V.
    ''' </summary>
    Public Function LoadDischargeVoltsText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 49 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 6 To 14
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 0.01F
        Result = Format(Value, "0.00V")
        Return Result
    End Function

    ''' <summary>
    ''' The same decoding as LoadDischargeVoltsText, but for any preset and returning the number
    ''' rather than a formatted string.
    ''' </summary>
    Public Function LoadDischargeVoltsVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 49 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 6 To 14
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 0.01F
        Return Value
    End Function

    ''' <summary>
    ''' When None is True the field is written as 0 and Str is ignored. Otherwise "3.00V" becomes
    ''' 300 after dividing by 0.01. Only 9 bits are stored.
    ''' </summary>
    Public Sub SaveDischargeVolts(ByVal Str As String, ByVal None As Boolean)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case None
                Value = 0
            Case Else
                Value = CInt(RVal(Trim(Str)) / 0.01F)
        End Select
        Bits = Inttobin(Value)
        Row = 49 + PStart(PresetSelected)
        BitNum = 0
        For Col = 6 To 14
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

    ''' <summary>
    ''' The numeric counterpart of SaveDischargeVolts for an explicit preset: 2.75 V gives CInt(275)
    ''' = 275 in columns 6-14 of row 49.
    ''' </summary>
    Public Sub SaveDischargeVoltsVal(ByVal PNum As Short, ByVal V As Single)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer = CInt(V / 0.01F)
        Bits = Inttobin(Value)
        Row = 49 + PStart(PNum)
        BitNum = 0
        For Col = 6 To 14
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Pack Capacity"

    Private Const PackCapacityFormat As String = "0 mAh"

    ''' <summary>
    ''' Decodes 14 bits (row 18, columns 0-13) in 5 mAh steps, up to 16383 × 5 = 81915 mAh. Code 440
    ''' displays as "2200 mAh".
    ''' </summary>
    Public Function LoadPackCapacityText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 18 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 13
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 5
        Result = Format(Value, PackCapacityFormat)
        Return Result
    End Function

    ''' <summary>
    ''' Returns the same scaled capacity as LoadPackCapacityText for any preset, without formatting.
    ''' </summary>
    Public Function LoadPackCapacityVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 18 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 13
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 5
        Return Value
    End Function

    ''' <summary>
    ''' Divides by 5 and rounds, so 2200 is stored as 440 and 2203 rounds to 441 (2205 mAh).
    ''' </summary>
    Public Sub SavePackCapacity(ByVal Str As String)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer = CInt(RVal(Trim(Str)) / 5)
        Bits = Inttobin(Value)
        Row = 18 + PStart(PresetSelected)
        BitNum = 0
        For Col = 0 To 13
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Cells"

    Private Const CellsFormat As String = "0 Cells Only"
    Private Const Cells0Str As String = "Auto Detect"

    ''' <summary>
    ''' Lists cell counts from 0 up to the lesser of 21 and MaxCells. MaxCells is 8 when
    ''' LoadRequireNodesVal returns 1, otherwise the unbalanced cell limit. Entry 0 is "Auto
    ''' Detect".
    ''' </summary>
    Public Function LoadCellsRange(ByVal PNum As Short) As String()
        Dim Idx, Count, MaxCells As Short
        Dim Items(2) As String
        Dim Cells As Single = 0
        If LoadRequireNodesVal(PNum) = 1 Then
            MaxCells = 8
        Else
            MaxCells = LoadUnbalCellLimitVal(PNum)
        End If
        Count = 0
        For Idx = 1 To 64
            If Cells >= -0.0001 And Cells <= 21.0001 And Cells <= MaxCells Then
                ReDim Preserve Items(Count)
                If Cells = 0 Then
                    Items(Count) = Cells0Str
                Else
                    Items(Count) = Format(Cells, CellsFormat)
                End If
                Count += 1
            End If
            Cells += 1
        Next
        ' Format produces "1 Cells Only" for one cell, so entry 1 is overwritten with the singular
        ' text that LoadCellsText also produces.
        Items(1) = "1 Cell Only"
        Return Items
    End Function

    ''' <summary>
    ''' Reads 6 bits (row 41, columns 0-5): 0 means auto detect, 1 uses the singular wording, and
    ''' higher counts up to 63 use the plural.
    ''' </summary>
    Public Function LoadCellsText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 41 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 5
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = Value * 1 + 0
        Select Case True
            Case Value = 0
                Result = Cells0Str
            Case Value = 1
                Result = Format(Value, "0") & " Cell Only"
            Case Else
                Result = Format(Value, "0") & " Cells Only"
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Value is Integer, but 2 ^ BitNum is Double, so each sum is converted back on assignment. The
    ''' multiply-and-add afterwards leaves the count unchanged.
    ''' </summary>
    Public Function LoadCellsVal(ByVal PNum As Short) As Integer
        Dim Col, BitNum As Short
        Dim Row As Short = 41 + PStart(PNum)
        BitNum = 0
        Dim Value As Integer = 0
        For Col = 0 To 5
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = Value * 1.0F + 0.0F
        Return Value
    End Function

    ''' <summary>
    ''' "Auto Detect" is matched exactly and stored as 0. Any other text goes through RVal, so "5
    ''' Cells Only" is stored as 5 provided RVal returns the leading number.
    ''' </summary>
    Public Sub SaveCells(ByVal Str As String)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case Str = Cells0Str
                Value = 0
            Case Else
                Value = CInt(RVal(Trim(Str)) / 1 - 0)
        End Select
        Bits = Inttobin(Value)
        Row = 41 + PStart(PresetSelected)
        BitNum = 0
        For Col = 0 To 5
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Start Packs"

    ''' <summary>
    ''' Always produces eight entries: "None" for one pack, then "2P" through "8P". This matches the
    ''' 3-bit field, which holds codes 0-7.
    ''' </summary>
    Public Function LoadStartPacksRange(ByVal PNum As Short) As String()
        Dim Idx, Count, MaxCells As Short
        Dim Items(2) As String
        Dim Packs As Single = 1
        If LoadRequireNodesVal(PNum) = 1 Then
            MaxCells = 8
        Else
            MaxCells = LoadUnbalCellLimitVal(PNum)
        End If
        Count = 0
        For Idx = 1 To 8
            ReDim Preserve Items(Count)
            If Packs = 1 Then
                Items(Count) = "None"
            Else
                Items(Count) = Format(Packs, "0") & "P"
            End If
            Count += 1
            Packs += 1
        Next
        Return Items
    End Function

    ''' <summary>
    ''' The stored code is the pack count minus one, so 0 reads as 1 and displays "None", while code
    ''' 2 displays "3P". The field is 3 bits at row 26, columns 8-10.
    ''' </summary>
    Public Function LoadStartPacksText(ByVal PNum As Short) As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 26 + PStart(PNum)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 8 To 10
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = Value * 1 + 1
        Select Case True
            Case Value = 1
                Result = "None"
            Case Else
                Result = Format(Value, "0") & "P"
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Returns the pack count, not the raw code: stored 0-7 becomes 1-8.
    ''' </summary>
    Public Function LoadStartPacksVal(ByVal PNum As Short) As Integer
        Dim Col, BitNum As Short
        Dim Row As Short = 26 + PStart(PNum)
        BitNum = 0
        Dim Value As Integer = 0
        For Col = 8 To 10
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = Value * 1.0F + 1.0F
        Return Value
    End Function

    ''' <summary>
    ''' Reverses the +1 offset used when loading: "3P" becomes 3 - 1 = 2 and "None" becomes 0. This
    ''' writes to the preset given by PNum, not PresetSelected.
    ''' </summary>
    Public Sub SaveStartPacks(ByVal Str As String, ByVal PNum As Short)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case Str = "None"
                Value = 0
            Case Else
                Value = CInt(RVal(Trim(Str)) / 1 - 1)
        End Select
        Bits = Inttobin(Value)
        Row = 26 + PStart(PNum)
        BitNum = 0
        For Col = 8 To 10
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Termination Mode"

    Private Const TermMode1Str As String = "Current C/? (Lithium)"
    Private Const TermMode2Str As String = "Voltage Fallback (NiCd)"
    Private Const TermMode3Str As String = "Reaches Charge Voltage"
    Private Const TermMode4Str As String = "Manual Current Setting"

    ''' <summary>
    ''' Index order matches the numeric codes used by LoadTermModeText and SaveTermMode, so position
    ''' 0-4 in this list equals the stored value.
    ''' </summary>
    Public Function LoadTermModeRange() As String()
        Dim Items(4) As String
        Items(0) = "None"
        Items(1) = TermMode1Str
        Items(2) = TermMode2Str
        Items(3) = TermMode3Str
        Items(4) = TermMode4Str
        Return Items
    End Function

    ''' <summary>
    ''' Reads 4 bits (row 19, columns 6-9). Codes 0-4 map to labels. Any of codes 5-15 shows
    ''' "Unknown" and sets PresetErrorText as a side effect.
    ''' </summary>
    Public Function LoadTermModeText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 19 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 6 To 9
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Select Case True
            Case Value = 0
                Result = "None"
            Case Value = 1
                Result = TermMode1Str
            Case Value = 2
                Result = TermMode2Str
            Case Value = 3
                Result = TermMode3Str
            Case Value = 4
                Result = TermMode4Str
            Case Else
                Result = "Unknown"
                PresetErrorText = "Unknown Termination Mode"
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Returns the raw 0-15 code with no label lookup and no error flag.
    ''' </summary>
    Public Function LoadTermModeVal(ByVal PNum As Short) As Integer
        Dim Col, BitNum As Short
        Dim Row As Short = 19 + PStart(PNum)
        BitNum = 0
        Dim Value As Integer = 0
        For Col = 6 To 9
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Return Value
    End Function

    ''' <summary>
    ''' Matches Str exactly against the five labels. Unrecognised text is stored as 15, the all-ones
    ''' value of the 4-bit field, and PresetErrorText is set, so a later load shows "Unknown".
    ''' </summary>
    Public Sub SaveTermMode(ByVal Str As String)
        Dim Bits(16) As Boolean
        WriteLogBox("SaveTermMode " & Str)
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case Str = "None"
                Value = 0
            Case Str = TermMode1Str
                Value = 1
            Case Str = TermMode2Str
                Value = 2
            Case Str = TermMode3Str
                Value = 3
            Case Str = TermMode4Str
                Value = 4
            Case Else
                Value = 15
                PresetErrorText = "Unknown Termination Mode"
        End Select
        Bits = Inttobin(Value)
        Row = 19 + PStart(PresetSelected)
        BitNum = 0
        For Col = 6 To 9
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Safety Charge Max"

    ''' <summary>
    ''' The step size shared by the decode and encode of the safety charge maximum. Changing it
    ''' rescales values already stored.
    ''' </summary>
    Private Const SafetyRenrafenMaxStp As Single = 0.02F

    ''' <summary>
    ''' Walks 0.02 V steps from 0 and keeps values up to 3.90 V, which gives 196 entries. Zero is
    ''' shown as "None".
    ''' </summary>
    Public Function LoadSafetyRenrafenMaxRange() As String()
        Dim Idx, Count As Short
        Dim Items(2) As String
        Dim Volts As Single = 0
        Count = 0
        For Idx = 1 To 256
            If Volts >= -0.0001 And Volts <= 3.9001F Then
                ReDim Preserve Items(Count)
                If Volts = 0 Then
                    Items(Count) = "None"
                Else
                    Items(Count) = Format(Volts, "0.00V")
                End If
                Count += 1
            End If
            Volts += SafetyRenrafenMaxStp
        Next
        Return Items
    End Function

    ''' <summary>
    ''' Reads 8 bits (row 1, columns 0-7) times 0.02 V. A result of exactly 0 displays "None". The
    ''' largest code, 255, gives 5.10 V.
    ''' </summary>
    Public Function LoadSafetyRenrafenMaxText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 1 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 7
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * SafetyRenrafenMaxStp
        If Value = 0 Then
            Result = "None"
        Else
            Result = Format(Value, "0.00V")
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Returns the scaled volts for any preset, where 0 means none.
    ''' </summary>
    Public Function LoadSafetyRenrafenMaxVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 1 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 7
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * SafetyRenrafenMaxStp
        Return Value
    End Function

    ''' <summary>
    ''' Either a True None flag or the literal text "None" stores 0. Otherwise "3.60V" divided by
    ''' 0.02 gives 180.
    ''' </summary>
    Public Sub SaveSafetyRenrafenMax(ByVal Str As String, ByVal None As Boolean)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case None
                Value = 0
            Case Str = "None"
                Value = 0
            Case Else
                Value = CInt(RVal(Trim(Str)) / SafetyRenrafenMaxStp)
        End Select
        Bits = Inttobin(Value)
        Row = 1 + PStart(PresetSelected)
        BitNum = 0
        For Col = 0 To 7
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Safety Charge Difference"

    ''' <summary>
    ''' Lists 0 to 350 mV in 10 mV steps, which is 36 entries. Unlike the safety maximum, 0 is shown
    ''' as "0mV" rather than "None".
    ''' </summary>
    Public Function LoadSafetyRenrafenDiffRange() As String()
        Dim Idx, Count As Short
        Dim Items(2) As String
        Dim MilliVolts As Single = 0
        Count = 0
        For Idx = 1 To 64
            If MilliVolts >= -0.0001 And MilliVolts <= 350.0001 Then
                ReDim Preserve Items(Count)
                Items(Count) = Format(MilliVolts, "0mV")
                Count += 1
            End If
            MilliVolts += 10
        Next
        Return Items
    End Function

    ''' <summary>
    ''' Reads 6 bits at row 19, columns 10-15, times 10 mV. Columns 6-9 of the same row hold the
    ''' termination mode, so the two fields must keep these column ranges apart.
    ''' </summary>
    Public Function LoadSafetyRenrafenDiffText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 19 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 10 To 15
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 10
        Result = Format(Value, "0mV")
        Return Result
    End Function

    ''' <summary>
    ''' Returns the same millivolt value as LoadSafetyRenrafenDiffText, from 0 to 630, for any
    ''' preset.
    ''' </summary>
    Public Function LoadSafetyRenrafenDiffVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 19 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 10 To 15
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Value = (Value - 0) * 10
        Return Value
    End Function

    ''' <summary>
    ''' Divides the millivolt text by 10 and rounds: "120mV" becomes 12. None stores 0.
    ''' </summary>
    Public Sub SaveSafetyRenrafenDiff(ByVal Str As String, ByVal None As Boolean)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case None
                Value = 0
            Case Else
                Value = CInt(RVal(Trim(Str)) / 10)
        End Select
        Bits = Inttobin(Value)
        Row = 19 + PStart(PresetSelected)
        BitNum = 0
        For Col = 10 To 15
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#Region "Discharge Amps"

    ''' <summary>
    ''' Labels for the 2-bit CV termination field that shares row 24 with the discharge current
    ''' (columns 0-8). These labels occupy columns 14-15.
    ''' </summary>
    Private Const CVTermination0Str As String = "C/20"
    Private Const CVTermination1Str As String = "C/10"
    Private Const CVTermination2Str As String = "C/5"
    Private Const CVTermination3Str As String = "C/3"

    ''' <summary>
    ''' Builds the discharge current list starting at 10 mA: 0.01 A steps shown in mA below 1 A,
    ''' then 0.25 A steps shown in amps. It stops at 40 A, or earlier once the next step would pass
    ''' LoadMaxAmpsVal(PNum). That limit is re-read on every iteration.
    ''' </summary>
    Public Function LoadDischargeAmpsRange(ByVal PNum As Short) As String()
        Dim Idx, Count As Short
        Dim Items(2) As String
        Dim Current As Single = 0
        Count = 0
        For Idx = 1 To 512
            ' The lower bound of 0.0099 skips the starting value 0, so the list begins at "10mA".
            If Current >= 0.0099F And Current <= 40.0001 Then
                ReDim Preserve Items(Count)
                If Current < 0.99999 Then
                    Items(Count) = Format(Current * 1000, "0mA")
                Else
                    Items(Count) = Format(Current, "0.00A")
                End If
                Count += 1
            End If
            ' The step size switches at the same 1 A boundary as the two-segment encoding. Entries
            ' therefore fall on stored codes: 0.01 A per code up to code 100, then 0.25 A per
            ' code.
            If Current < 0.99999 Then
                If Current + 0.01F > LoadMaxAmpsVal(PNum) Then
                    Exit For
                End If
                Current += 0.01F
            Else
                If Current + 0.25F > LoadMaxAmpsVal(PNum) Then
                    Exit For
                End If
                Current += 0.25F
            End If
        Next
        Return Items
    End Function

    ''' <summary>
    ''' Decodes the 9-bit two-segment current. Codes below 100 are code × 0.01 A, shown in mA (50
    ''' shows "500mA"). Higher codes are 1 + (code − 100) × 0.25 A, so 106 shows "2.50A". Code 100
    ''' gives 1.00 A through either formula.
    ''' </summary>
    Public Function LoadDischargeAmpsText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 24 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 8
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        If Value < 100 Then
            Value = (Value - 0) * 0.01F
            Result = Format(Value * 1000, "0mA")
        Else
            Value = 1 + (Value - 100) * 0.25F
            Result = Format(Value, "0.00A")
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Uses the same two-segment formula as LoadDischargeAmpsText but returns amps. The largest
    ''' code, 511, gives 1 + 411 × 0.25 = 103.75 A.
    ''' </summary>
    Public Function LoadDischargeAmpsVal(ByVal PNum As Short) As Single
        Dim Col, BitNum As Short
        Dim Row As Short = 24 + PStart(PNum)
        BitNum = 0
        Dim Value As Single = 0
        For Col = 0 To 8
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        If Value <= 100 Then
            Value = (Value - 0) * 0.01F
        Else
            Value = 1 + (Value - 100) * 0.25F
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Inverse of the two-segment decode: 0.5 A gives 50, and 2.5 A gives 100 + 1.5 / 0.25 = 106.
    ''' Exactly 1 A takes the first branch and gives 100.
    ''' </summary>
    Public Sub SaveDischargeAmpsVal(ByVal PNum As Short, ByVal Amps As Single)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        If Amps <= 1 Then
            Value = CInt(Amps / 0.01F)
        Else
            Value = CInt(100 + (Amps - 1) / 0.25F)
        End If
        Bits = Inttobin(Value)
        Row = 24 + PStart(PNum)
        BitNum = 0
        For Col = 0 To 8
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

    ''' <summary>
    ''' The segment is chosen by whether the text contains "mA", ignoring case. "500mA" becomes 500
    ''' / 1000 / 0.01 = 50. Any other text is treated as amps, so "2.50A" becomes 106. None stores 0
    ''' without parsing Str.
    ''' </summary>
    Public Sub SaveDischargeAmps(ByVal Str As String, ByVal None As Boolean)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case None
                Value = 0
            Case Else
                If InStr(Str, "mA", CompareMethod.Text) > 0 Then
                    Value = CInt(RVal(Trim(Str)) / 1000 / 0.01F)
                Else
                    Value = CInt(100 + (RVal(Trim(Str)) - 1) / 0.25)
                End If
        End Select
        Bits = Inttobin(Value)
        Row = 24 + PStart(PresetSelected)
        BitNum = 0
        For Col = 0 To 8
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

    ''' <summary>
    ''' List position equals the stored 2-bit code, from C/20 at 0 to C/3 at 3.
    ''' </summary>
    Public Function LoadCVTerminationRange() As String()
        Dim Items(3) As String
        Items(0) = CVTermination0Str
        Items(1) = CVTermination1Str
        Items(2) = CVTermination2Str
        Items(3) = CVTermination3Str
        Return Items
    End Function

    ''' <summary>
    ''' Reads columns 14-15 of row 24. Two bits can only produce 0-3, so each stored value maps to
    ''' one of the four labels.
    ''' </summary>
    Public Function LoadCVTerminationText() As String
        Dim Col, BitNum As Short
        Dim Result As String
        Dim Row As Short = 24 + PStart(PresetSelected)
        Result = ""
        BitNum = 0
        Dim Value As Single = 0
        For Col = 14 To 15
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Select Case True
            Case Value = 0
                Result = CVTermination0Str
            Case Value = 1
                Result = CVTermination1Str
            Case Value = 2
                Result = CVTermination2Str
            Case Value = 3
                Result = CVTermination3Str
            Case Else
                Result = "Unknown"
                PresetErrorText = "Unknown CV Termination Mode"
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Returns the raw 0-3 code for any preset.
    ''' </summary>
    Public Function LoadCVTerminationVal(ByVal PNum As Short) As Integer
        Dim Col, BitNum As Short
        Dim Row As Short = 24 + PStart(PNum)
        BitNum = 0
        Dim Value As Integer = 0
        For Col = 14 To 15
            If PresetData(Row, Col) Then Value = Value + 2 ^ BitNum
            BitNum += 1
        Next
        Return Value
    End Function

    ''' <summary>
    ''' Unrecognised text sets PresetErrorText and exits before any bits are written, so the preset
    ''' keeps its previous CV termination. Recognised labels store 0-3 in columns 14-15.
    ''' </summary>
    Public Sub SaveCVTermination(ByVal Str As String)
        Dim Bits(16) As Boolean
        Dim Col, BitNum, Row As Short
        Dim Value As Integer
        Select Case True
            Case Str = CVTermination0Str
                Value = 0
            Case Str = CVTermination1Str
                Value = 1
            Case Str = CVTermination2Str
                Value = 2
            Case Str = CVTermination3Str
                Value = 3
            Case Else
                Value = 15
                PresetErrorText = "Unknown CV Termination Mode"
                Exit Sub
        End Select
        Bits = Inttobin(Value)
        Row = 24 + PStart(PresetSelected)
        BitNum = 0
        For Col = 14 To 15
            PresetData(Row, Col) = Bits(BitNum)
            BitNum += 1
        Next
    End Sub

#End Region

#End Region

#Region "Preset Functions"

#End Region

End Class
