' Translates individual preset settings between the bit-packed PresetData table and the text or
' numbers shown and used elsewhere. Each setting occupies a fixed run of bits in one row, found by
' adding a per-setting offset to PStart of a preset number. Loads sum those bits with the lowest
' as weight 1, and saves turn an integer into bits with Inttobin and write element 0 upward into
' the same run. Range functions supply the option lists whose strings the Text and Save functions
' map to codes, so all three must keep identical spellings. Text functions and most saves act on
' PresetSelected, Val functions take a preset number, and unrecognised values set PresetErrorText.
Imports System.Threading
Imports System.IO.Ports
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Label for discharge timeout code 7, shared by the range list, decoder and encoder so all
    ''' three compare equal.
    ''' </summary>
    Const DschTimeOut7Str As String = "4 Days"
    ''' <summary>
    ''' Labels for CV timeout codes 1 and 2; SaveCVTimeout compares incoming text against these same
    ''' constants.
    ''' </summary>
    Const CVTimeout1Str As String = "5 Min"
    Const CVTimeout2Str As String = "15 Min"
    ''' <summary>
    ''' Minutes for CV timeout codes 5, 6 and 7 (120, 240 and 480), matching the "2 Hours", "4
    ''' Hours" and "8 Hours" labels.
    ''' </summary>
    Const CVTimeout5Val As Single = 2 * 60
    Const CVTimeout6Val As Single = 4 * 60
    Const CVTimeout7Val As Single = 8 * 60
    ''' <summary>
    ''' Volts per stored count in the fuel table; a count of 900 is about 1.000 V.
    ''' </summary>
    Const FuelTableStp As Single = 0.0011111111F


    'Preset data


#Region "error setup methods"


    ''' <summary>
    ''' Decodes the single bit 12 of row 47 of the selected preset: set gives "Yes", clear gives
    ''' "No".
    ''' </summary>
    Public Function LoadErrorAmpsChangeText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 47 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        ' The one-pass loop keeps the shape of the wider fields: each bit in the range adds
        ' 2^cntr, with cntr counting from 0 at the lowest bit, so here the sum is 0 or 1.
        For index = 12 To 12
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "No"
            Case 1
                strtmp = "Yes"
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown Lock Preset"
        End Select
        Return strtmp
    End Function

    ''' <summary>
    ''' Same bit as LoadErrorAmpsChangeText but for preset PNum, returned as 0 or 1.
    ''' </summary>
    Public Function LoadErrorAmpsChangeVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start As Short
        Dim I As Integer
        start = 47 + PStart(PNum)
        cntr = 0
        I = 0
        For index = 12 To 12
            If PresetData(start, index) = True Then
                I = I + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Return I
    End Function

    ''' <summary>
    ''' Encodes "Yes" as 1 and any other text as 0 into bit 12 of row 47 of the selected preset;
    ''' text that is neither "Yes" nor "No" also sets PresetErrorText.
    ''' </summary>
    Public Sub SaveErrorAmpsChange(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        Select Case True
            Case Str = "No"
                val = 0
            Case Str = "Yes"
                val = 1
            Case Else
                val = 0
                PresetErrorText = "Unknown Error Amps Change"
        End Select
        ' Element 0 of the Inttobin result goes to the lowest bit of the field, the same bit the
        ' loaders count as weight 1; only the field's own bits are written, so the rest of the row
        ' keeps its values.
        BinAray = Inttobin(val)
        start = 47 + PStart(PresetSelected)
        col = 0
        For row = 12 To 12
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Options for the discharge timeout; an option's index is the 3-bit code SaveDschTimeOut
    ''' stores, so the order must match LoadDschTimeOutText and SaveDschTimeOut.
    ''' </summary>
    Function LoadDschTimeOutRange() As String()
        Dim TablePoints() As String
        ReDim TablePoints(7)
        TablePoints(0) = "2 Hours"
        TablePoints(1) = "4 Hours"
        TablePoints(2) = "8 Hours"
        TablePoints(3) = "12 Hours"
        TablePoints(4) = "1 Day"
        TablePoints(5) = "2 Days"
        TablePoints(6) = "3 Days"
        TablePoints(7) = DschTimeOut7Str
        Return TablePoints
    End Function

    ''' <summary>
    ''' Reads bits 4 to 6 of row 27 of preset PNum as a 3-bit code, bit 4 weighing 1 and bit 6
    ''' weighing 4; bits 4 and 6 set give code 5, shown as "2 Days".
    ''' </summary>
    Public Function LoadDschTimeOutText(ByVal PNum As Short) As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 27 + PStart(PNum)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 4 To 6
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "2 Hours"
            Case 1
                strtmp = "4 Hours"
            Case 2
                strtmp = "8 Hours"
            Case 3
                strtmp = "12 Hours"
            Case 4
                strtmp = "1 Day"
            Case 5
                strtmp = "2 Days"
            Case 6
                strtmp = "3 Days"
            Case 7
                strtmp = DschTimeOut7Str
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown Discharge Timeout"
        End Select
        Return strtmp
    End Function

    ''' <summary>
    ''' Maps the label back to its code and writes it into bits 4 to 6 of row 27 of the selected
    ''' preset. Row 27 also carries the balance charge flag in bit 15, which this write leaves
    ''' untouched.
    ''' </summary>
    Public Sub SaveDschTimeOut(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        Select Case True
            Case Str = "2 Hours"
                val = 0
            Case Str = "4 Hours"
                val = 1
            Case Str = "8 Hours"
                val = 2
            Case Str = "12 Hours"
                val = 3
            Case Str = "1 Day"
                val = 4
            Case Str = "2 Days"
                val = 5
            Case Str = "3 Days"
                val = 6
            Case Str = DschTimeOut7Str
                val = 7
            Case Else
                val = 15
                PresetErrorText = "Unknown Discharge Timeout"
        End Select
        BinAray = Inttobin(val)
        start = 27 + PStart(PresetSelected)
        col = 0
        For row = 4 To 6
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' CV timeout choices, indexed by the 3-bit code stored in bits 5 to 7 of row 46.
    ''' </summary>
    Public Function LoadCVTimeoutRange() As String()
        Dim TablePoints() As String
        ReDim TablePoints(7)
        TablePoints(0) = "None"
        TablePoints(1) = CVTimeout1Str
        TablePoints(2) = CVTimeout2Str
        TablePoints(3) = "30 Min"
        TablePoints(4) = "1 Hour"
        TablePoints(5) = "2 Hours"
        TablePoints(6) = "4 Hours"
        TablePoints(7) = "8 Hours"
        Return TablePoints
    End Function

    ''' <summary>
    ''' Decodes bits 5 to 7 of row 46 for preset PNum with bit 5 as weight 1; bits 5 and 7 set give
    ''' code 5, "2 Hours".
    ''' </summary>
    Public Function LoadCVTimeoutText(ByVal PNum As Short) As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 46 + PStart(PNum)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 5 To 7
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "None"
            Case 1
                strtmp = CVTimeout1Str
            Case 2
                strtmp = CVTimeout2Str
            Case 3
                strtmp = "30 Min"
            Case 4
                strtmp = "1 Hour"
            Case 5
                strtmp = "2 Hours"
            Case 6
                strtmp = "4 Hours"
            Case 7
                strtmp = "8 Hours"
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown CV Timeout"
        End Select
        Return strtmp
    End Function

    ''' <summary>
    ''' Decodes the same field as LoadCVTimeoutText but yields minutes: code 0 ("None") gives 0,
    ''' code 4 gives 60 and code 7 gives CVTimeout7Val, 480.
    ''' </summary>
    Public Function LoadCVTimeoutMinVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start As Short
        Dim I As Integer
        Dim FTmp As Single
        start = 46 + PStart(PNum)
        cntr = 0
        I = 0
        For index = 5 To 7
            If PresetData(start, index) = True Then
                I = I + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case I
            Case 0
                FTmp = 0
            Case 1
                FTmp = 5.0
            Case 2
                FTmp = 15.0
            Case 3
                FTmp = 30.0
            Case 4
                FTmp = 60.0
            Case 5
                FTmp = CVTimeout5Val
            Case 6
                FTmp = CVTimeout6Val
            Case 7
                FTmp = CVTimeout7Val
            Case Else
                FTmp = 0.0
                PresetErrorText = "Unknown CV Timeout"
        End Select
        Return FTmp
    End Function

    ''' <summary>
    ''' Reverse of LoadCVTimeoutText for the selected preset; the text must equal a label exactly,
    ''' including the constant-backed ones, or PresetErrorText is set.
    ''' </summary>
    Public Sub SaveCVTimeout(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        Select Case True
            Case Str = "None"
                val = 0
            Case Str = CVTimeout1Str
                val = 1
            Case Str = CVTimeout2Str
                val = 2
            Case Str = "30 Min"
                val = 3
            Case Str = "1 Hour"
                val = 4
            Case Str = "2 Hours"
                val = 5
            Case Str = "4 Hours"
                val = 6
            Case Str = "8 Hours"
                val = 7
            Case Else
                val = 15
                PresetErrorText = "Unknown CV Timeout"
        End Select
        BinAray = Inttobin(val)
        start = 46 + PStart(PresetSelected)
        col = 0
        For row = 5 To 7
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub


    ''' <summary>
    ''' Builds the selectable fuel-table voltages from 0.500 V to about 4.350 V by stepping V in 1
    ''' mV increments up to FuelTableMax. A value is added only when its count, Int(V /
    ''' FuelTableStp), differs from the previous in-window count; since one count is about 1.111 mV,
    ''' some consecutive millivolt values land on a count already listed and are left out.
    ''' </summary>
    Public Function LoadFuelTableRange() As String()
        Dim TablePoints() As String
        Dim j, i, k As Integer
        Dim V As Single
        Dim testnum As Integer
        j = 0
        k = 0
        ' If V never enters the window, the three empty entries from this ReDim are what is
        ' returned; otherwise ReDim Preserve resizes the array to exactly the entries added.
        ReDim TablePoints(2)
        V = 0.0
        Do
            If V >= 0.4999 And V <= 4.350099904632568 Then
                testnum = Int(V / FuelTableStp)
                ' k starts at 0, so the first value inside the window always differs from it and
                ' is listed; k is only updated inside the window.
                If testnum <> k Then
                    ReDim Preserve TablePoints(j)
                    TablePoints(j) = Format(V, "0.000V")
                    j = j + 1
                End If
                k = testnum
            End If
            V = V + 0.001F
        Loop While V <= FuelTableMax
        Return TablePoints
    End Function

    ''' <summary>
    ''' Reads the full 16-bit word at row 30 + Int(FuelPercent / 10) of the selected preset, so
    ''' percentages 0, 10, ..., 100 use rows 30 to 40, and 55 shares row 35 with 50. The count times
    ''' FuelTableStp is then rounded up to whole millivolts: count 454 gives about 0.50444 V,
    ''' truncation gives 0.504, which is lower, so 0.001 is added and the result shows "0.505V".
    ''' </summary>
    Public Function LoadFuelTableText(ByVal FuelPercent As Short) As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 30 + Int(FuelPercent / 10) + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 0 To 15
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        data = (data - 0) * FuelTableStp
        ' Adding 0.001 before truncating acts as a ceiling to three decimals; a value already on a
        ' thousandth skips the add and stays unchanged.
        If data > Int(data * 1000) / 1000 Then
            data = data + 0.001
        End If
        data = Int(data * 1000) / 1000
        strtmp = Format(data, "0.000V")
        Return strtmp
    End Function

    ''' <summary>
    ''' Numeric twin of LoadFuelTableText for preset PNum, using the function's own name as the
    ''' accumulator and returning the same rounded-up voltage.
    ''' </summary>
    Public Function LoadFuelTableVal(ByVal PNum As Short, ByVal FuelPercent As Short) As Single
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 30 + Int(FuelPercent / 10) + PStart(PNum)
        cntr = 0
        LoadFuelTableVal = 0
        For index = 0 To 15
            If PresetData(start, index) = True Then
                LoadFuelTableVal = LoadFuelTableVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        LoadFuelTableVal = (LoadFuelTableVal - 0) * FuelTableStp
        If LoadFuelTableVal > Int(LoadFuelTableVal * 1000) / 1000 Then
            LoadFuelTableVal = LoadFuelTableVal + 0.001
        End If
        LoadFuelTableVal = Int(LoadFuelTableVal * 1000) / 1000
    End Function

    ''' <summary>
    ''' Stores the voltage as a count by dividing by FuelTableStp and flooring: a value of 0.505
    ''' gives about 454.5 counts, kept as 454, which LoadFuelTableText rounds back up to 0.505 V.
    ''' All 16 bits of the row are overwritten.
    ''' </summary>
    Public Sub SaveFuelTable(ByVal Str As String, ByVal FuelPercent As Short)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer

        val = Int(RVal(Trim(Str)) / FuelTableStp)
        BinAray = Inttobin(val)
        start = 30 + Int(FuelPercent / 10) + PStart(PresetSelected)
        col = 0
        For row = 0 To 15
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Same encoding from a number instead of text; negative voltages are clamped to 0 first, so
    ''' the floored count is never negative.
    ''' </summary>
    Public Sub SaveFuelTableVal(ByVal V As Single, ByVal FuelPercent As Short)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        If V < 0 Then
            V = 0
        End If
        val = Int(V / FuelTableStp)
        BinAray = Inttobin(val)
        start = 30 + Int(FuelPercent / 10) + PStart(PresetSelected)
        col = 0
        For row = 0 To 15
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub


    ''' <summary>
    ''' Lists every whole millivolt the 7-bit offset field can hold, 0 to 127 mV, formatted like the
    ''' text loader's output.
    ''' </summary>
    Public Function LoadRenrafenOffsetRange() As String()
        Dim TablePoints() As String
        Dim j, i As Short
        Dim V As Single
        ReDim TablePoints(2)
        j = 0
        V = 0
        For i = 1 To 128
            If V >= -0.0001 And V <= 2 ^ 7 - 1 + 0.0001 Then
                ReDim Preserve TablePoints(j)
                TablePoints(j) = Format(V, "0mV")
                j = j + 1
            End If
            V = V + 1
        Next
        Return TablePoints
    End Function

    ''' <summary>
    ''' Reads bits 7 to 13 of row 45 of the selected preset as an unsigned count of millivolts, bit
    ''' 7 weighing 1 and bit 13 weighing 64, and formats it as, for example, "25mV".
    ''' </summary>
    Public Function LoadRenrafenOffsetText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 45 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 7 To 13
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        data = (data - 0) * 1
        strtmp = Format(data, "0mV")
        Return strtmp
    End Function

    ''' <summary>
    ''' Same field for preset PNum, returned as a plain number of millivolts.
    ''' </summary>
    Public Function LoadRenrafenOffsetVal(ByVal PNum As Short) As Single
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 45 + PStart(PNum)
        cntr = 0
        LoadRenrafenOffsetVal = 0
        For index = 7 To 13
            If PresetData(start, index) = True Then
                LoadRenrafenOffsetVal = LoadRenrafenOffsetVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        LoadRenrafenOffsetVal = (LoadRenrafenOffsetVal - 0) * 1
    End Function

    ''' <summary>
    ''' V is in volts here, while LoadRenrafenOffsetVal returns millivolts: 0.025 stores 25.
    ''' </summary>
    Public Sub SaveRenrafenOffsetVal(ByVal PNum As Short, ByVal V As Single)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer

        ' Assigning the Single product to an Integer rounds to the nearest whole number, so 0.0254
        ' V becomes 25 and 0.0256 V becomes 26; only BinAray elements 0 to 6 reach bits 7 to 13.
        val = V * 1000
        BinAray = Inttobin(val)
        start = 45 + PStart(PNum)
        col = 0
        For row = 7 To 13
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Text counterpart for the selected preset; the RVal result is converted to Integer with
    ''' rounding, so a reading of 25 stores 25 mV.
    ''' </summary>
    Public Sub SaveRenrafenOffset(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer

        val = RVal(Trim(Str)) / 1
        BinAray = Inttobin(val)
        start = 45 + PStart(PresetSelected)
        col = 0
        For row = 7 To 13
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Choices for the balance charge flag, index 0 "No" and 1 "Yes", matching the bit value.
    ''' </summary>
    Public Function LoadBalChargeRange() As String()
        Dim TablePoints() As String
        ReDim TablePoints(1)
        TablePoints(0) = "No"
        TablePoints(1) = "Yes"
        Return TablePoints
    End Function

    ''' <summary>
    ''' Bit 15 of row 27 of the selected preset, the same row whose bits 4 to 6 hold the discharge
    ''' timeout.
    ''' </summary>
    Public Function LoadBalChargeText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 27 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 15 To 15
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "No"
            Case 1
                strtmp = "Yes"
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown Balance Charge"
        End Select
        Return strtmp
    End Function

    ''' <summary>
    ''' Same bit for preset PNum, as 0 or 1.
    ''' </summary>
    Public Function LoadBalChargeVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 27 + PStart(PNum)
        cntr = 0
        LoadBalChargeVal = 0
        For index = 15 To 15
            If PresetData(start, index) = True Then
                LoadBalChargeVal = LoadBalChargeVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
    End Function

    ''' <summary>
    ''' Writes 1 for "Yes" and 0 otherwise into bit 15 of row 27; unmatched text also sets
    ''' PresetErrorText.
    ''' </summary>
    Public Sub SaveBalCharge(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        Select Case True
            Case Str = "No"
                val = 0
            Case Str = "Yes"
                val = 1
            Case Else
                val = 0
                PresetErrorText = "Unknown Balance Charge"
        End Select
        BinAray = Inttobin(val)
        start = 27 + PStart(PresetSelected)
        col = 0
        For row = 15 To 15
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Yes/No choices for balance discharge, indexed by the stored bit.
    ''' </summary>
    Public Function LoadBalDischargeRange() As String()
        Dim TablePoints() As String
        ReDim TablePoints(1)
        TablePoints(0) = "No"
        TablePoints(1) = "Yes"
        Return TablePoints
    End Function

    ''' <summary>
    ''' Bit 8 of row 48 of the selected preset, decoded to "No" or "Yes".
    ''' </summary>
    Public Function LoadBalDischargeText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 48 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 8 To 8
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "No"
            Case 1
                strtmp = "Yes"
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown Balance Discharge"
        End Select
        Return strtmp
    End Function

    ''' <summary>
    ''' Bit 8 of row 48 for preset PNum, as 0 or 1.
    ''' </summary>
    Public Function LoadBalDischargeVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 48 + PStart(PNum)
        cntr = 0
        LoadBalDischargeVal = 0
        For index = 8 To 8
            If PresetData(start, index) = True Then
                LoadBalDischargeVal = LoadBalDischargeVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
    End Function

    ''' <summary>
    ''' Encodes "Yes" as 1 and anything else as 0 into bit 8 of row 48; the other bits of the row
    ''' stay as they were.
    ''' </summary>
    Public Sub SaveBalDischarge(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        Select Case True
            Case Str = "No"
                val = 0
            Case Str = "Yes"
                val = 1
            Case Else
                val = 0
                PresetErrorText = "Unknown Balance Discharge"
        End Select
        BinAray = Inttobin(val)
        start = 48 + PStart(PresetSelected)
        col = 0
        For row = 8 To 8
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Whole millivolts 0 to 63, the full span of the 6-bit dead band field.
    ''' </summary>
    Public Function LoadBalDeadBandRange() As String()
        Dim TablePoints() As String
        Dim j, i As Short
        Dim V As Single
        ReDim TablePoints(2)
        j = 0
        V = 0
        For i = 1 To 64
            If V >= -0.0001 And V <= 2 ^ 6 - 1 + 0.0001 Then
                ReDim Preserve TablePoints(j)
                TablePoints(j) = Format(V, "0mV")
                j = j + 1
            End If
            V = V + 1
        Next
        Return TablePoints
    End Function

    ''' <summary>
    ''' Reads bits 0 to 5 of row 19 of the selected preset as millivolts; bits 0 and 5 set give 1 +
    ''' 32 = 33, shown as "33mV".
    ''' </summary>
    Public Function LoadBalDeadBandText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 19 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 0 To 5
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        data = (data - 0) * 1
        strtmp = Format(data, "0mV")
        Return strtmp
    End Function

    ''' <summary>
    ''' Same decoding for preset PNum, returned as a number.
    ''' </summary>
    Public Function LoadBalDeadBandVal(ByVal PNum As Short) As Single
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 19 + PStart(PNum)
        cntr = 0
        LoadBalDeadBandVal = 0
        For index = 0 To 5
            If PresetData(start, index) = True Then
                LoadBalDeadBandVal = LoadBalDeadBandVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        LoadBalDeadBandVal = (LoadBalDeadBandVal - 0) * 1
    End Function

    ''' <summary>
    ''' Rounds the RVal result to an Integer and writes its six lowest elements into bits 0 to 5 of
    ''' row 19 of the selected preset.
    ''' </summary>
    Public Sub SaveBalDeadBand(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        val = RVal(Trim(Str)) / 1
        BinAray = Inttobin(val)
        start = 19 + PStart(PresetSelected)
        col = 0
        For row = 0 To 5
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub

    ''' <summary>
    ''' Plain integers 0 to 15, the span of the 4-bit VGain2P field.
    ''' </summary>
    Public Function LoadVGain2PRange() As String()
        Dim TablePoints() As String
        Dim j, i As Short
        Dim V As Single
        ReDim TablePoints(2)
        j = 0
        V = 0
        For i = 1 To 16
            If V >= -0.0001 And V <= 2 ^ 4 - 1 + 0.0001 Then
                ReDim Preserve TablePoints(j)
                TablePoints(j) = Format(V, "0")
                j = j + 1
            End If
            V = V + 1
        Next
        Return TablePoints
    End Function

    ''' <summary>
    ''' Bits 0 to 3 of row 42 of the selected preset, shown as an unformatted integer.
    ''' </summary>
    Public Function LoadVGain2PText() As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 42 + PStart(PresetSelected)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 0 To 3
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        data = (data - 0) * 1
        strtmp = Format(data, "0")
        Return strtmp
    End Function

    ''' <summary>
    ''' Same 4-bit value for preset PNum, 0 to 15.
    ''' </summary>
    Public Function LoadVGain2PVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start, i, stp As Short
        start = 42 + PStart(PNum)
        cntr = 0
        LoadVGain2PVal = 0
        For index = 0 To 3
            If PresetData(start, index) = True Then
                LoadVGain2PVal = LoadVGain2PVal + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        LoadVGain2PVal = (LoadVGain2PVal - 0.0F) * 1.0F
    End Function

    ''' <summary>
    ''' Writes the rounded number into bits 0 to 3 of row 42 of the selected preset.
    ''' </summary>
    Public Sub SaveVGain2P(ByVal Str As String)
        Dim BinAray(16) As Boolean
        Dim start, col, row As Short
        Dim val As Integer
        val = RVal(Trim(Str)) / 1
        BinAray = Inttobin(val)
        start = 42 + PStart(PresetSelected)
        col = 0
        For row = 0 To 3
            PresetData(start, row) = BinAray(col)
            col = col + 1
        Next
    End Sub


    ''' <summary>
    ''' Offers two low-voltage time choices, at codes 0 and 1; LoadLowVoltTimeText also recognises
    ''' codes 2 and 3.
    ''' </summary>
    Function LoadLowVoltTimeRange() As String()
        Dim TablePoints() As String
        ReDim TablePoints(1)
        TablePoints(0) = "None (Flag Bad Pack)"
        TablePoints(1) = "3 min"

        Return TablePoints
    End Function

    ''' <summary>
    ''' Reads bits 14 and 15 of row 43 of preset PNum as a 2-bit code with bit 14 weighing 1, so bit
    ''' 15 alone gives code 2, "5 min".
    ''' </summary>
    Public Function LoadLowVoltTimeText(ByVal PNum As Short) As String
        Dim index, cntr As Short
        Dim strtmp As String
        Dim data As Single
        Dim start, i, stp As Short
        start = 43 + PStart(PNum)
        strtmp = ""
        cntr = 0
        data = 0
        For index = 14 To 15
            If PresetData(start, index) = True Then
                data = data + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next
        Select Case data
            Case 0
                strtmp = "None (Flag Bad Pack)"
            Case 1
                strtmp = "3 min"
            Case 2
                strtmp = "5 min"
            Case 3
                strtmp = "10 min"
            Case Else
                strtmp = "Unknown"
                PresetErrorText = "Unknown Discharge Mode"
        End Select

        Return strtmp
    End Function


    ''' <summary>
    ''' Returns the raw 2-bit code, 0 to 3, from the same bits rather than a number of minutes.
    ''' </summary>
    Public Function LoadLowVoltTimeVal(ByVal PNum As Short) As Integer
        Dim index, cntr As Short
        Dim start As Short
        Dim I As Integer
        start = 43 + PStart(PNum)
        cntr = 0
        I = 0
        For index = 14 To 15
            If PresetData(start, index) = True Then
                I = I + 2 ^ cntr
            End If
            cntr = cntr + 1
        Next

        Return I
    End Function

#End Region

End Class
