' Converts preset settings between the display strings offered in selection lists and bit fields
' packed into the Boolean PresetData table. Each setting has a Range function that builds its list
' of allowed strings and a Text function that decodes the selected preset (PresetSelected) into
' one of those strings. Most settings also have a Val function that decodes any preset number into
' a number for calculations, and every setting has a Save function that turns a string back into
' bits of the selected preset. A preset's words start at row PStart(preset), and each setting
' lives at a fixed row offset and bit span, read least significant bit first. Several settings
' share a word, so each Save writes only its own bits, and unrecognised strings or bit patterns
' are reported through PresetErrorText.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports NordaVo.Transfer
Imports System.Deployment.Application

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Preset Array"


    ''' <summary>
    ''' Display strings for the two states of the one-bit 16x balance speed field. Load and Save
    ''' compare against these exact strings, so editing them changes what Save accepts.
    ''' </summary>
    Const BalanceSpeed16x0Str As String = "1X"
    Const BalanceSpeed16x1Str As String = "16X"
    ''' <summary>
    ''' Numeric format strings with a literal unit suffix; for example, Format(4,
    ''' RenrafenTimeOutFormat) gives "4 Hours".
    ''' </summary>
    Const RenrafenTimeOutFormat As String = "0 Hours"
    Const PeakDetSkipMinFormat As String = "0 Min"

    ''' <summary>
    ''' Index order matches the stored bit: entry 0 is shown for a clear bit and entry 1 for a set
    ''' bit.
    ''' </summary>
    Public Function LoadBalanceSpeed16xRange() As String()
        Dim StringRange(1) As String
        StringRange(0) = BalanceSpeed16x0Str
        StringRange(1) = BalanceSpeed16x1Str
        Return StringRange
    End Function

    ''' <summary>
    ''' Decodes bit 3 of row offset 25 of the selected preset.
    ''' </summary>
    Public Function LoadBalanceSpeed16xText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 25 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        ' The loop covers one bit, so Result is 0 or 1 and maps to "1X" or "16X".
        For i = 3 To 3
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case Result = 0
                TempStr = BalanceSpeed16x0Str
            Case Result = 1
                TempStr = BalanceSpeed16x1Str
            Case Else
                TempStr = "Unknown"
                PresetErrorText = "Unknown Balance Speed 16x"
        End Select
        Return TempStr
    End Function

    ''' <summary>
    ''' "1X" stores 0 and "16X" stores 1. Any other string stores 0 and records an error, so the
    ''' field falls back to 1X rather than keeping its previous value.
    ''' </summary>
    Public Sub SaveBalanceSpeed16x(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case Str = BalanceSpeed16x0Str
                TempInt = 0
            Case Str = BalanceSpeed16x1Str
                TempInt = 1
            Case Else
                TempInt = 0
                PresetErrorText = "Unknown BalanceSpeed16x"
        End Select

        ' Only b(0) is copied, into bit 3; the other bits of row offset 25 keep their values.
        b = Inttobin(TempInt)

        Preset = 25 + PStart(PresetSelected)
        j = 0
        For i = 3 To 3
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub

    ''' <summary>
    ''' "No" and "Yes" correspond to stored values 0 and 1 of bit 2 of row offset 25.
    ''' </summary>
    Public Function LoadBalanceCSETRange() As String()
        Dim StringRange(1) As String
        StringRange(0) = "No"
        StringRange(1) = "Yes"
        Return StringRange
    End Function

    Public Function LoadBalanceCSETText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 25 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 2 To 2
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case Result = 0
                TempStr = "No"
            Case Result = 1
                TempStr = "Yes"
            Case Else
                TempStr = "Unknown"
                PresetErrorText = "Unknown Balance Speed 16x"
        End Select
        Return TempStr
    End Function

    ''' <summary>
    ''' Same single-bit decode as LoadBalanceCSETText, but for any preset number and returning 0 or
    ''' 1 instead of text.
    ''' </summary>
    Public Function LoadBalanceCSETVal(ByVal PNum As Short) As Integer
        Dim Preset As Short
        Dim i, j As Short

        Preset = 25 + PStart(PNum)
        j = 0
        LoadBalanceCSETVal = 0
        For i = 2 To 2
            If PresetData(Preset, i) Then
                LoadBalanceCSETVal += 2 ^ j
            End If
            j += 1
        Next i
    End Function

    ''' <summary>
    ''' An unrecognised string stores "No" (0) and sets PresetErrorText; only bit 2 of row offset 25
    ''' is written.
    ''' </summary>
    Public Sub SaveBalanceCSET(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case Str = "No"
                TempInt = 0
            Case Str = "Yes"
                TempInt = 1
            Case Else
                TempInt = 0
                PresetErrorText = "Unknown BalanceCSET"
        End Select

        b = Inttobin(TempInt)

        Preset = 25 + PStart(PresetSelected)
        j = 0
        For i = 2 To 2
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub

    ''' <summary>
    ''' Fills the per-chemistry lower limits in volts, indexed by the value LoadChemistryVal
    ''' returns. LoadBalanceStartVoltsRange reads this table, so it must be filled before that
    ''' function is called.
    ''' </summary>
    Private Sub SetBalanceStartVoltsMin()
        Dim i As Short

        BalanceStartVoltsMinChem(0) = 0 + 3
        BalanceStartVoltsMinChem(1) = 0 + 3.3
        BalanceStartVoltsMinChem(2) = 0 + 3.3
        BalanceStartVoltsMinChem(3) = 0 + 3
        BalanceStartVoltsMinChem(4) = 0 + 3.3
        BalanceStartVoltsMinChem(5) = 0 + 3.3
        BalanceStartVoltsMinChem(6) = 0 + 0
        BalanceStartVoltsMinChem(7) = 0 + 0
        BalanceStartVoltsMinChem(8) = 0 + 0
        BalanceStartVoltsMinChem(9) = 0 + 3.3
        BalanceStartVoltsMinChem(10) = 0 + 0
        BalanceStartVoltsMinChem(11) = 0 + 0
        BalanceStartVoltsMinChem(12) = 0 + 1
        BalanceStartVoltsMinChem(13) = 0 + 3.3
        BalanceStartVoltsMinChem(14) = 0 + 2.1
        BalanceStartVoltsMinChem(15) = 0 + 3
    End Sub
    ''' <summary>
    ''' Upper limits, using the same chemistry index as the minimum table. Entries of 0 here are
    ''' raised to 1 V by LoadBalanceStartVoltsRange.
    ''' </summary>
    Private Sub SetBalanceStartVoltsMax()
        Dim i As Short
        BalanceStartVoltsMaxChem(0) = 0 + 3.8
        BalanceStartVoltsMaxChem(1) = 0 + 4.1
        BalanceStartVoltsMaxChem(2) = 0 + 4.1
        BalanceStartVoltsMaxChem(3) = 0 + 3.5
        BalanceStartVoltsMaxChem(4) = 0 + 4.1
        BalanceStartVoltsMaxChem(5) = 0 + 4.1
        BalanceStartVoltsMaxChem(6) = 0 + 0
        BalanceStartVoltsMaxChem(7) = 0 + 0
        BalanceStartVoltsMaxChem(8) = 0 + 0
        BalanceStartVoltsMaxChem(9) = 0 + 3.5
        BalanceStartVoltsMaxChem(10) = 0 + 0
        BalanceStartVoltsMaxChem(11) = 0 + 0
        BalanceStartVoltsMaxChem(12) = 0 + 1.7
        BalanceStartVoltsMaxChem(13) = 0 + 4.1
        BalanceStartVoltsMaxChem(14) = 0 + 2.5
        BalanceStartVoltsMaxChem(15) = 0 + 3.8
    End Sub

    ''' <summary>
    ''' Builds the start-voltage list for preset PNum from its chemistry's limits. It steps
    ''' BalanceStartVoltsStp up from 0 for 64 passes, the same 64 counts a 6-bit field can hold, and
    ''' keeps the values that fall inside the limits. The ±0.0001 tolerance absorbs Single rounding
    ''' as CurrentVal accumulates.
    ''' </summary>
    Public Function LoadBalanceStartVoltsRange(ByVal PNum As Short) As String()
        Dim StringRange(2) As String
        Dim CurrentVal, MaxRange, MinRange As Single
        Dim i, j As Short
        CurrentVal = 0
        MinRange = BalanceStartVoltsMinChem(LoadChemistryVal(PNum))
        MaxRange = BalanceStartVoltsMaxChem(LoadChemistryVal(PNum))
        ' A maximum below 1 V, as for chemistries whose table entries are 0, is raised to 1. Such
        ' chemistries then get the steps from 0 up to 1 V instead of only 0.
        If MaxRange < 1 Then MaxRange = 1
        j = 0
        For i = 1 To 64
            If CurrentVal >= MinRange - 0.0001 And CurrentVal <= MaxRange + 0.0001 Then
                ' ReDim Preserve sets the length to exactly j + 1 each time, so the result has one
                ' entry per accepted value. If no value is accepted, the initial three-element
                ' array is returned with Nothing entries.
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0.00V")
                j += 1
            End If
            CurrentVal += BalanceStartVoltsStp
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Reads a 6-bit count from bits 4–9 of row offset 25 and multiplies it by
    ''' BalanceStartVoltsStp; raw 40 becomes 40 × step, shown with two decimals.
    ''' </summary>
    Public Function LoadBalanceStartVoltsText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 25 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 4 To 9
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result -= 0
        Result *= BalanceStartVoltsStp

        TempStr = Format(Result, "0.00V")

        Return TempStr
    End Function

    ''' <summary>
    ''' Numeric counterpart for any preset. Its scaling must stay identical to the Text and Save
    ''' versions.
    ''' </summary>
    Public Function LoadBalanceStartVoltsVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 25 + PStart(PNum)
        j = 0
        LoadBalanceStartVoltsVal = 0
        For i = 4 To 9
            If PresetData(Preset, i) Then
                LoadBalanceStartVoltsVal += 2 ^ j
            End If
            j += 1
        Next i
        LoadBalanceStartVoltsVal -= 0
        LoadBalanceStartVoltsVal *= BalanceStartVoltsStp
    End Function

    ''' <summary>
    ''' Divides the parsed voltage by the step and rounds with CInt to get the raw count. CInt
    ''' rounds halves to even. Only b(0) to b(5) are written, into bits 4–9.
    ''' </summary>
    Public Sub SaveBalanceStartVolts(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        TempInt = CInt((RVal(Trim(Str)) - 0) / BalanceStartVoltsStp)
        b = Inttobin(TempInt)

        Preset = 25 + PStart(PresetSelected)
        j = 0
        For i = 4 To 9
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub

    ''' <summary>
    ''' Lists balance current limits from 100 mA up to the preset's maximum current, capped at 1000
    ''' mA, in 50 mA steps. For example, LoadMaxAmpsVal = 0.25 gives 250, so the list is 100, 150,
    ''' 200 and 250 mA. A maximum of 4 A is capped to 1000, giving 19 entries.
    ''' </summary>
    Public Function LoadBalAmpsLimitRange(ByVal PNum As Short) As String()
        Dim StringRange(1) As String
        Dim CurrentVal, MaxRange As Single
        Dim i, j As Short
        CurrentVal = 0
        MaxRange = LoadMaxAmpsVal(PNum) * 1000
        If MaxRange > 1000 Then MaxRange = 1000
        If MaxRange < 100 Then MaxRange = 100
        j = 0
        ' CurrentVal runs from 0 to 3150 over 64 passes, matching the span of the 6-bit field. The
        ' lower test drops 0 and 50.
        For i = 1 To 64
            If CurrentVal >= 99.999999 And CurrentVal <= MaxRange + 0.000001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0mA")
                j += 1
            End If
            CurrentVal += 50
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 10–15 of row offset 25 hold the limit in 50 mA units, so raw 6 shows "300mA". Raw 63
    ''' decodes to 3150 mA, above anything the Range list offers.
    ''' </summary>
    Public Function LoadBalAmpsLimitText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 25 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 10 To 15
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case True
                Result -= 0
                Result *= 50

                TempStr = Format(Result, "0mA")
        End Select

        Return TempStr
    End Function

    Public Function LoadBalAmpsLimitVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 25 + PStart(PNum)
        j = 0
        LoadBalAmpsLimitVal = 0
        For i = 10 To 15
            If PresetData(Preset, i) Then
                LoadBalAmpsLimitVal += 2 ^ j
            End If
            j += 1
        Next i
        LoadBalAmpsLimitVal -= 0
        LoadBalAmpsLimitVal *= 50
    End Function

    ''' <summary>
    ''' Divides the parsed value by 50 and rounds it, so a parsed 300 becomes raw 6. Only the low
    ''' six bits are written, into bits 10–15.
    ''' </summary>
    Public Sub SaveBalAmpsLimit(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case True
                TempInt = CInt((RVal(Trim(Str)) - 0) / 50)
        End Select

        b = Inttobin(TempInt)

        Preset = 25 + PStart(PresetSelected)
        j = 0
        For i = 10 To 15
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub


    ''' <summary>
    ''' Lists every whole millivolt from -127 to +127 (255 entries). The 256th pass reaches 128 and
    ''' is filtered out.
    ''' </summary>
    Public Function LoadBalSetPointRange() As String()
        Dim StringRange(2) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = -127
        j = 0
        For i = 1 To 256
            If CurrentVal >= -127.0001 And CurrentVal <= +127.0001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0mV")
                j += 1
            End If
            CurrentVal += 1
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Reads bits 0–7 of row offset 26 as a signed byte: raw values above 127 have 256 subtracted.
    ''' Raw 200 shows "-56mV" and raw 127 shows "127mV".
    ''' </summary>
    Public Function LoadBalSetPointText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 26 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 0 To 7
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        If Result > 127 Then
            Result -= 256
        End If

        Result *= 1

        TempStr = Format(Result, "0mV")

        Return TempStr
    End Function

    ''' <summary>
    ''' Same signed-byte decode as LoadBalSetPointText, for any preset number.
    ''' </summary>
    Public Function LoadBalSetPointVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 26 + PStart(PNum)
        j = 0
        LoadBalSetPointVal = 0
        For i = 0 To 7
            If PresetData(Preset, i) Then
                LoadBalSetPointVal += 2 ^ j
            End If
            j += 1
        Next i
        If LoadBalSetPointVal > 127 Then
            LoadBalSetPointVal -= 256
        End If

        LoadBalSetPointVal *= 1
    End Function

    ''' <summary>
    ''' Writes only b(0) to b(7), into bits 0–7. The Load functions read those eight bits back as a
    ''' signed byte.
    ''' </summary>
    Public Sub SaveBalSetPoint(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        TempInt = CInt((RVal(Trim(Str)) - 0) / 1)
        b = Inttobin(TempInt)

        Preset = 26 + PStart(PresetSelected)
        j = 0
        For i = 0 To 7
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub


    ''' <summary>
    ''' Starts with the two fixed sub-amp entries, then whole amps. CurrentVal runs from 0 to 62,
    ''' and the filter keeps 1 A to 40 A, giving 42 entries.
    ''' </summary>
    Public Function LoadMaxAmpsRange() As String()
        Dim StringRange(1) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 0
        StringRange(0) = "250mA"
        StringRange(1) = "500mA"
        j = 2
        For i = 1 To 63
            If CurrentVal >= 0.999999 And CurrentVal <= 40.000001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0A")
                j += 1
            End If
            CurrentVal += 1
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 10–15 of row offset 17: raw 0 is 250 mA, raw 1 is 500 mA, and raw n from 2 upward is n
    ''' − 1 amps, so raw 5 shows "4A".
    ''' </summary>
    Public Function LoadMaxAmpsText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 17 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 10 To 15
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case Result = 0
                TempStr = "250mA"
            Case Result = 1
                TempStr = "500mA"
            Case Else
                Result -= 1
                Result -= 0
                Result *= 1

                TempStr = Format(Result, "0A")
        End Select

        Return TempStr
    End Function

    ''' <summary>
    ''' Same mapping as LoadMaxAmpsText but in amps (0.25, 0.5, then raw − 1). LoadBalAmpsLimitRange
    ''' uses this value to cap its list.
    ''' </summary>
    Public Function LoadMaxAmpsVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 17 + PStart(PNum)
        j = 0
        LoadMaxAmpsVal = 0
        For i = 10 To 15
            If PresetData(Preset, i) Then
                LoadMaxAmpsVal += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case LoadMaxAmpsVal = 0
                LoadMaxAmpsVal = 0.25
            Case LoadMaxAmpsVal = 1
                LoadMaxAmpsVal = 0.5
            Case Else
                LoadMaxAmpsVal -= 1
                LoadMaxAmpsVal -= 0
                LoadMaxAmpsVal *= 1
        End Select
    End Function

    ''' <summary>
    ''' Inverse of the load mapping: the two mA strings give raw 0 and 1, and any other string is
    ''' parsed as amps plus 1. A parsed 4 therefore stores raw 5, and a parsed 1 stores raw 2.
    ''' </summary>
    Public Sub SaveMaxAmps(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case Str = "250mA"
                TempInt = 0
            Case Str = "500mA"
                TempInt = 1
            Case Else
                TempInt = CInt((RVal(Trim(Str)) - 0) / 1 + 1)
        End Select

        b = Inttobin(TempInt)

        Preset = 17 + PStart(PresetSelected)
        j = 0
        For i = 10 To 15
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub


    ''' <summary>
    ''' Eight passes give 2, 4, …, 16 hours, all inside the filter. These match the eight values a
    ''' 3-bit field holds.
    ''' </summary>
    Public Function LoadRenrafenTimeOutRange() As String()
        Dim StringRange(1) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 2
        j = 0
        For i = 1 To 8
            If CurrentVal >= 0 - 0.000001 And CurrentVal <= 16 + 0.000001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, RenrafenTimeOutFormat)
                j += 1
            End If
            CurrentVal += 2
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 13–15 of row offset 26 store (hours − 2) / 2, so raw 0 is "2 Hours" and raw 7 is "16
    ''' Hours". Bits 0–7 of the same word hold the balance set point.
    ''' </summary>
    Public Function LoadRenrafenTimeOutText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 26 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 13 To 15
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case True
                Result *= 2
                Result += 2

                TempStr = Format(Result, RenrafenTimeOutFormat)
        End Select
        Return TempStr
    End Function

    ''' <summary>
    ''' Same decode as LoadRenrafenTimeOutText for any preset, returning whole hours, for example 2
    ''' to 16.
    ''' </summary>
    Public Function LoadRenrafenTimeOutVal(ByVal PNum As Short) As Integer
        Dim Preset As Short
        Dim i, j As Short
        Dim TempStr As String

        Preset = 26 + PStart(PNum)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 13 To 15
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result *= 2
        Result += 2

        LoadRenrafenTimeOutVal = Result
    End Function

    ''' <summary>
    ''' Reverses the load formula: a parsed 16 gives (16 − 2) / 2 = 7. An odd hour gives a half step
    ''' that CInt rounds to even, so 5 gives 1.5, then raw 2, which reads back as 6 hours.
    ''' </summary>
    Public Sub SaveRenrafenTimeOut(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case True
                TempInt = CInt((RVal(Trim(Str)) - 2) / 2)
        End Select

        b = Inttobin(TempInt)

        Preset = 26 + PStart(PresetSelected)
        j = 0
        For i = 13 To 15
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub


    ''' <summary>
    ''' Lists 0.50 V to 5.00 V in 0.05 V steps, 91 entries. CurrentVal walks from 0 to 6.35 over 128
    ''' passes, and the tolerances absorb Single rounding from repeatedly adding 0.05.
    ''' </summary>
    Public Function LoadAutoDetectMaxVRange() As String()
        Dim StringRange(2) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 0
        j = 0
        For i = 1 To 128
            If CurrentVal >= 0.4999 And CurrentVal <= 5.0001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0.00V")
                j += 1
            End If
            CurrentVal += 0.05
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 9–15 of row offset 48, in 0.05 V units: raw 84 gives "4.20V" and raw 127 gives "6.35V".
    ''' Bits 0–6 of the same word hold the cell-detect minimum.
    ''' </summary>
    Public Function LoadAutoDetectMaxVText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 48 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 9 To 15
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result -= 0
        Result *= 0.05

        TempStr = Format(Result, "0.00V")

        Return TempStr
    End Function

    ''' <summary>
    ''' Numeric form of LoadAutoDetectMaxVText for any preset, in volts.
    ''' </summary>
    Public Function LoadAutoDetectMaxVVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 48 + PStart(PNum)
        j = 0
        LoadAutoDetectMaxVVal = 0
        For i = 9 To 15
            If PresetData(Preset, i) Then
                LoadAutoDetectMaxVVal += 2 ^ j
            End If
            j += 1
        Next i
        LoadAutoDetectMaxVVal -= 0
        LoadAutoDetectMaxVVal *= 0.05
    End Function

    ''' <summary>
    ''' A parsed 4.2 divided by 0.05 is about 84, and CInt rounds away the floating error. Only bits
    ''' 9–15 of row offset 48 are written.
    ''' </summary>
    Public Sub SaveAutoDetectMaxV(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        TempInt = CInt((RVal(Trim(Str)) - 0) / 0.05)

        b = Inttobin(TempInt)

        Preset = 48 + PStart(PresetSelected)
        j = 0
        For i = 9 To 15
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub

    ''' <summary>
    ''' Builds the same 0.50–5.00 V list as LoadAutoDetectMaxVRange, but independently, so changing
    ''' one list does not change the other.
    ''' </summary>
    Public Function LoadCellDetectMaxVRange() As String()
        Dim StringRange(2) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 0
        j = 0
        For i = 1 To 128
            If CurrentVal >= 0.4999 And CurrentVal <= 5.0001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0.00V")
                j += 1
            End If
            CurrentVal += 0.05
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 7–13 of row offset 27, at 0.05 V per count; raw 70 shows "3.50V".
    ''' </summary>
    Public Function LoadCellDetectMaxVText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 27 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 7 To 13
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result -= 0
        Result *= 0.05

        TempStr = Format(Result, "0.00V")

        Return TempStr
    End Function

    Public Function LoadCellDetectMaxVVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 27 + PStart(PNum)
        j = 0
        LoadCellDetectMaxVVal = 0
        For i = 7 To 13
            If PresetData(Preset, i) Then
                LoadCellDetectMaxVVal += 2 ^ j
            End If
            j += 1
        Next i
        LoadCellDetectMaxVVal -= 0
        LoadCellDetectMaxVVal *= 0.05
    End Function

    ''' <summary>
    ''' Writes the rounded count of 0.05 V steps into bits 7–13 only, leaving the other bits of row
    ''' offset 27 unchanged.
    ''' </summary>
    Public Sub SaveCellDetectMaxV(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        TempInt = CInt((RVal(Trim(Str)) - 0) / 0.05)

        b = Inttobin(TempInt)

        Preset = 27 + PStart(PresetSelected)
        j = 0
        For i = 7 To 13
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub
    ''' <summary>
    ''' Unlike the maximum lists, this starts at 0.00 V and runs to 6.35 V, covering all 128 values
    ''' a 7-bit field holds.
    ''' </summary>
    Public Function LoadCellDetectMinVRange() As String()
        Dim StringRange(2) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 0
        j = 0
        For i = 1 To 128
            If CurrentVal >= -0.0001 And CurrentVal <= 6.3501 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, "0.00V")
                j += 1
            End If
            CurrentVal += 0.05
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 0–6 of row offset 48, in 0.05 V units. This word is shared with the auto-detect maximum
    ''' in bits 9–15, and bits 7 and 8 are not touched in this file.
    ''' </summary>
    Public Function LoadCellDetectMinVText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 48 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 0 To 6
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result -= 0
        Result *= 0.05

        TempStr = Format(Result, "0.00V")

        Return TempStr
    End Function

    Public Function LoadCellDetectMinVVal(ByVal PNum As Short) As Single
        Dim Preset As Short
        Dim i, j As Short

        Preset = 48 + PStart(PNum)
        j = 0
        LoadCellDetectMinVVal = 0
        For i = 0 To 6
            If PresetData(Preset, i) Then
                LoadCellDetectMinVVal += 2 ^ j
            End If
            j += 1
        Next i
        LoadCellDetectMinVVal -= 0
        LoadCellDetectMinVVal *= 0.05
    End Function

    ''' <summary>
    ''' Writes only bits 0–6 of row offset 48, so the auto-detect maximum stored in bits 9–15 of the
    ''' same word is preserved.
    ''' </summary>
    Public Sub SaveCellDetectMinV(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        TempInt = CInt((RVal(Trim(Str)) - 0) / 0.05)

        b = Inttobin(TempInt)

        Preset = 48 + PStart(PresetSelected)
        j = 0
        For i = 0 To 6
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub

    ''' <summary>
    ''' Lists 1 to 16 minutes, one per pass, matching the 16 values a 4-bit field holds.
    ''' </summary>
    Public Function LoadPeakDetSkipMinRange() As String()
        Dim StringRange(1) As String
        Dim CurrentVal As Single
        Dim i, j As Short
        CurrentVal = 1
        j = 0
        For i = 1 To 16
            If CurrentVal >= 1 - 0.000001 And CurrentVal <= 16 + 0.000001 Then
                ReDim Preserve StringRange(j)
                StringRange(j) = Format(CurrentVal, PeakDetSkipMinFormat)
                j += 1
            End If
            CurrentVal += 1
        Next i
        Return StringRange
    End Function

    ''' <summary>
    ''' Bits 0–3 of row offset 28 store minutes − 1, so raw 0 is "1 Min" and raw 15 is "16 Min".
    ''' </summary>
    Public Function LoadPeakDetSkipMinText() As String
        Dim i, j As Short
        Dim TempStr As String
        Dim Preset As Short

        Preset = 28 + PStart(PresetSelected)

        TempStr = ""
        j = 0
        Dim Result As Single = 0

        For i = 0 To 3
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Select Case True
            Case True
                Result *= 1
                Result += 1

                TempStr = Format(Result, PeakDetSkipMinFormat)
        End Select
        Return TempStr
    End Function

    ''' <summary>
    ''' Same decode as LoadPeakDetSkipMinText for any preset, returning whole minutes from 1 to 16.
    ''' </summary>
    Public Function LoadPeakDetSkipMinVal(ByVal PNum As Short) As Integer
        Dim Preset As Short
        Dim i, j As Short

        Preset = 28 + PStart(PNum)

        j = 0
        Dim Result As Single = 0

        For i = 0 To 3
            If PresetData(Preset, i) Then
                Result += 2 ^ j
            End If
            j += 1
        Next i

        Result *= 1
        Result += 1

        LoadPeakDetSkipMinVal = Result
    End Function

    ''' <summary>
    ''' Subtracts 1 before storing, the inverse of the +1 in the Load functions, so a parsed 1
    ''' stores raw 0 in bits 0–3.
    ''' </summary>
    Public Sub SavePeakDetSkipMin(ByVal Str As String)
        Dim b(16) As Boolean
        Dim i, j As Short
        Dim Preset As Short
        Dim TempInt As Integer

        Select Case True
            Case True
                TempInt = CInt((RVal(Trim(Str)) - 1) / 1)
        End Select

        b = Inttobin(TempInt)

        Preset = 28 + PStart(PresetSelected)
        j = 0
        For i = 0 To 3
            PresetData(Preset, i) = b(j)
            j += 1
        Next i
    End Sub


#End Region
End Class
