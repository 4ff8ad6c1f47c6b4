' Reads and writes trickle-charge, cold-weather, fuel-table and related preset options, each
' stored as a small group of Boolean bits in the shared PresetData grid, at a row offset from
' PStart for the preset. Most options have a set of routines: a Range function lists the choices
' in code order, a Text function decodes the bits of PresetSelected back to one of those strings,
' a Val function decodes the bits of a given preset number to a number, and a Save routine maps a
' chosen string to a code and writes its bits into PresetSelected. Every decode loop gives the
' first column of a field weight 1 and doubles the weight for each column after it. Unrecognised
' codes or strings are reported only by assigning PresetErrorText, which is never cleared here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    '240 USED Preset Tab Begin


    Const TrickleTimeout0Str As String = "No Trickle Charge"
    ''' <summary>
    ''' Trickle timeouts in minutes, matching the labels in LoadTrickleTimeoutRange: 120 is 2 hours,
    ''' 720 is 12 hours, 1440 is 1 day, 2880 is 2 days and 4320 is 3 days; LoadTrickleTimeoutVal
    ''' returns them for stored codes 3 to 7.
    ''' </summary>
    Const TrickleTimeout3Val As Integer = 120
    Const TrickleTimeout4Val As Integer = 720
    Const TrickleTimeout5Val As Integer = 1440
    Const TrickleTimeout6Val As Integer = 2880
    Const TrickleTimeout7Val As Integer = 4320


    ''' <summary>
    ''' Temperature labels are shared by the range list, the decoder and the saver so the strings
    ''' compare exactly; each label's index in LoadColdWeatherTempRange equals the two-bit code
    ''' stored in columns 6 to 7 of the preset's first row.
    ''' </summary>
    Const ColdWeatherTemp1Str As String = "32°F (0°C)"
    Const ColdWeatherTemp2Str As String = "41°F (5°C)"
    Const ColdWeatherTemp3Str As String = "50°F (10°C)"
    ''' <summary>
    ''' Voltage labels for codes 0 to 3 in columns 8 to 9 of the preset's first row;
    ''' LoadColdWeatherVoltsVal returns 0.05 for code 0 and 0.2 for code 3, in line with the 50mV
    ''' and 200mV labels.
    ''' </summary>
    Const ColdWeatherVolts0Str As String = "50mV"
    Const ColdWeatherVolts1Str As String = "100mV"
    Const ColdWeatherVolts2Str As String = "150mV"
    Const ColdWeatherVolts3Str As String = "200mV"
    '262144=32 Preset
    '0-26 =Charge=27 Rows
    '27-53' Discharge=27 rows 'starts on row 27-128,55,56 spare
    '57-84 Balance=28 rows
    '
    '---------------------------------------------------CHARGE--------------------------------------------------
    'Charge
    '---------------------------------------------------Verify Cells Minutes-------------------------------------

    Public Function LoadVerifyCellsMinutesVal(ByVal PNum As Short) As Integer
        'Data in PresetData(43-53,8-11)
        Dim ColNum As Short
        Dim RowNum As Short
        Dim X As Integer
        Dim Bit As Short
        ' Reads preset PNum rather than PresetSelected, at row offset 43; columns 8 to 11 hold a
        ' four-bit value, so the result is 0 to 15.
        RowNum = 43 + PStart(PNum)
        Bit = 0
        X = 0
        For ColNum = 8 To 11
            If PresetData(RowNum, ColNum) Then
                ' Column 8 has weight 1 and column 11 weight 8; for example, columns 8 and 10 set
                ' gives 1 + 4 = 5.
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
        ' Multiplier 1 and offset 0 leave the value unchanged; with Option Strict Off the Single
        ' result is converted back into the Integer X implicitly.
        X = X * 1.0! + 0
        LoadVerifyCellsMinutesVal = CInt(X)

    End Function

    Public Sub SaveVerifyCellsMinutes(ByVal Str As String)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim BitNum As Short
        Dim RowNum As Short
        Dim ColNum As Short

        ' Select Case True runs only the first case whose expression is True; "None" stores 0 and
        ' any other text is converted by RVal.
        Select Case True
            Case Str = "None"
                Temp = 0

            Case True
                Temp = (RVal(Trim(Str)) - 0) * 1 ' Multiplier + ADD Constant for Conversion
        End Select
        ' Only elements 0 to 3 of the returned array are copied below, so any bits Inttobin places
        ' beyond element 3 are not stored.
        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        ' Saving always targets PresetSelected, so it must be set before this is called; the
        ' loader above can read any preset by number.
        RowNum = 43 + PStart(PresetSelected)
        BitNum = 0
        ' Element 0 goes into column 8, which the loader weights as 1, so a save followed by a
        ' load of the same preset round-trips values 0 to 15.
        For ColNum = 8 To 11
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub

    '---------------------------------------------------Stop Cells Change--------------------------------------------

    Public Function LoadStopCellsChangeRange() As String()
        ' Index equals the stored bit value: "No" is 0 and "Yes" is 1.
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadStopCellsChangeRange = a
    End Function

    Public Function LoadStopCellsChangeText() As String
        'Data in CGF0 Bit 1 (Not CV or CI)
        Dim ColNum As Short
        Dim RowNum As Short
        LoadStopCellsChangeText = ""
        ' This option is the single bit in column 1 of the preset's first row; the loop runs once,
        ' so X can only be 0 or 1.
        RowNum = 0 + PStart(PresetSelected)
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 1 To 1
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' The decoded value picks the string at that same index in LoadStopCellsChangeRange, so
        ' the display and the choice list stay aligned.
        Select Case True
            Case X = 0.0!
                LoadStopCellsChangeText = "No"
            Case X = 1.0!
                LoadStopCellsChangeText = "Yes"

            Case True
                LoadStopCellsChangeText = "Unknown"
                PresetErrorText = "Unknown Ramp UP"
        End Select
    End Function


    Public Function LoadStopCellsChangeVal(ByVal PNum As Short) As Integer
        Dim ColNum As Short
        Dim RowNum As Short
        Dim Bit As Short
        ' Same bit as the Text function, returned as 0 or 1 for the preset given by PNum.
        RowNum = 0 + PStart(PNum)
        Bit = 0
        LoadStopCellsChangeVal = 0
        For ColNum = 1 To 1
            If PresetData(RowNum, ColNum) Then
                LoadStopCellsChangeVal = LoadStopCellsChangeVal + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
    End Function
    Public Sub SaveStopCellsChange(ByVal Str As String)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' An unrecognised string is stored as 0, the "No" code, and sets the error text, so the
        ' bit always holds a listed choice.
        Select Case True
            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1

            Case True
                Temp = 0
                PresetErrorText = "Unknown Require Balance Done"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Only column 1 is written; the other columns of this row, which hold the trickle,
        ' cold-weather and fuel options, keep their values.
        For ColNum = 1 To 1
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub

    '---------------------------------------------------Trickle Timeout--------------------------------------------

    Public Function LoadTrickleTimeoutRange() As String()
        'Data in CGFF Bits 2-4
        Dim a(7) As String
        ' Index 0 to 7 equals the three-bit code stored in columns 2 to 4 of the preset's first
        ' row.
        a(0) = TrickleTimeout0Str
        a(1) = "30 Min"
        a(2) = "1 Hour"
        a(3) = "2 Hours"
        a(4) = "12 Hours"
        a(5) = "1 Day"
        a(6) = "2 Days"
        a(7) = "3 Days"
        LoadTrickleTimeoutRange = a
    End Function


    Public Function LoadTrickleTimeoutText() As String
        ' The row is taken from PresetSelected, so this shows the selected preset only.
        Dim RowNum As Short = 0 + PStart(PresetSelected)
        Dim ColNum As Short
        LoadTrickleTimeoutText = "" 'Autodefined as Ram is being filled
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        ' Column 2 has weight 1, column 3 weight 2 and column 4 weight 4; for example, columns 2
        ' and 3 set with column 4 clear gives 3, shown as "2 Hours".
        For ColNum = 2 To 4
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum


        ' Each code 0 to 7 maps to the label at the same index in LoadTrickleTimeoutRange.
        Select Case True
            Case X = 0.0!
                LoadTrickleTimeoutText = TrickleTimeout0Str
            Case X = 1.0!
                LoadTrickleTimeoutText = "30 Min"


            Case X = 2.0!
                LoadTrickleTimeoutText = "1 Hour"


            Case X = 3.0!
                LoadTrickleTimeoutText = "2 Hours"


            Case X = 4.0!
                LoadTrickleTimeoutText = "12 Hours"


            Case X = 5.0!
                LoadTrickleTimeoutText = "1 Day"


            Case X = 6.0!
                LoadTrickleTimeoutText = "2 Days"


            Case X = 7.0!
                LoadTrickleTimeoutText = "3 Days"

            Case True
                LoadTrickleTimeoutText = "Unkown"
                PresetErrorText = "Unknown Trickle Timeout"
        End Select
    End Function

    Public Function LoadTrickleTimeoutVal(ByVal PNum As Short) As Integer
        Dim ColNum As Short
        Dim RowNum As Short
        Dim Bit As Short
        ' Decodes the same three bits for preset PNum before turning the code into minutes.
        RowNum = 0 + PStart(PNum)
        Bit = 0
        LoadTrickleTimeoutVal = 0
        For ColNum = 2 To 4
            If PresetData(RowNum, ColNum) Then
                LoadTrickleTimeoutVal = LoadTrickleTimeoutVal + (2 ^ Bit)
            End If

            Bit = Bit + 1
        Next ColNum
        ' Code 0 matches no case, so the raw 0 is returned for no trickle charge; otherwise the
        ' code is replaced by minutes, for example code 4 becomes TrickleTimeout4Val, 720.
        Select Case True

            Case LoadTrickleTimeoutVal = 1 '30 Minutes
                LoadTrickleTimeoutVal = TrickleTimeout1Val

            Case LoadTrickleTimeoutVal = 2 '1 Hour
                LoadTrickleTimeoutVal = TrickleTimeout2Val

            Case LoadTrickleTimeoutVal = 3 '2 Hours
                LoadTrickleTimeoutVal = TrickleTimeout3Val

            Case LoadTrickleTimeoutVal = 4 '12 Hours
                LoadTrickleTimeoutVal = TrickleTimeout4Val

            Case LoadTrickleTimeoutVal = 5 '1 Day
                LoadTrickleTimeoutVal = TrickleTimeout5Val

            Case LoadTrickleTimeoutVal = 6 '2 Days
                LoadTrickleTimeoutVal = TrickleTimeout6Val

            Case LoadTrickleTimeoutVal = 7 '3 Days
                LoadTrickleTimeoutVal = TrickleTimeout7Val

        End Select
    End Function

    Public Sub SaveTrickleTimeout(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' The None flag is tested first, so when it is True the string is ignored and code 0 is
        ' stored.
        Select Case True
            Case None
                Temp = 0

            ' The shared constant is compared, so the "no trickle" label must be spelled the same
            ' as in the range list.
            Case Str = TrickleTimeout0Str
                Temp = 0

            Case Str = "30 Min"
                Temp = 1

            Case Str = "1 Hour"
                Temp = 2

            Case Str = "2 Hours"
                Temp = 3

            Case Str = "12 Hours"
                Temp = 4

            Case Str = "1 Day"
                Temp = 5

            Case Str = "2 Days"
                Temp = 6

            Case Str = "3 Days"
                Temp = 7

            ' Unrecognised text stores code 0, no trickle charge, and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Trickle Timeout"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Three columns hold codes 0 to 7, which covers every case above; element 0 lands in
        ' column 2, the weight-1 column of the decoders.
        For ColNum = 2 To 4
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub


    '---------------------------------------------------Trickle Only--------------------------------------------
    'Data in CGF0  Bit 5 (No Ramp Up)

    Public Function LoadTrickleOnlyRange() As String()
        ' Index equals the stored bit: "No" 0, "Yes" 1.
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadTrickleOnlyRange = a
    End Function

    Public Function LoadTrickleOnlyText() As String
        Dim RowNum As Short
        Dim ColNum As Short
        LoadTrickleOnlyText = "" 'Autodefined as Ram is being filled
        ' Trickle-only is the single bit in column 5 of the preset's first row, read for
        ' PresetSelected.
        RowNum = 0 + PStart(PresetSelected)
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 5 To 5
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' X can only be 0 or 1 from one column, mapping to the two entries of
        ' LoadTrickleOnlyRange.
        Select Case True


            Case X = 0.0!
                LoadTrickleOnlyText = "No"

            Case X = 1.0!
                LoadTrickleOnlyText = "Yes"
            Case True
                LoadTrickleOnlyText = "Unknown"
                PresetErrorText = "Unknown Balance Charge"
        End Select
    End Function
    Public Function LoadTrickleOnlyVal(ByVal PNum As Short) As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim Bit As Short
        ' Returns the column 5 bit of preset PNum as 0 or 1.
        RowNum = 0 + PStart(PNum)
        Bit = 0
        LoadTrickleOnlyVal = 0
        For ColNum = 5 To 5
            If PresetData(RowNum, ColNum) Then
                LoadTrickleOnlyVal = LoadTrickleOnlyVal + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
    End Function
    Public Sub SaveTrickleOnly(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        Select Case True
            ' A True None flag overrides the string and clears the bit.
            Case None
                Temp = 0

            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1
            ' Unrecognised text clears the bit and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Balance Charge"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Only column 5 is touched, so neighbouring option bits in the same row are preserved.
        For ColNum = 5 To 5
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub
    '---------------------------------------------------Auto Trickle Dch--------------------------------------------
    Public Function LoadAutoTrickleRange() As String()
        ' Index equals the stored bit: "No" 0, "Yes" 1.
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadAutoTrickleRange = a
    End Function

    Public Function LoadAutoTrickleText() As String
        Dim RowNum As Short
        Dim ColNum As Short
        LoadAutoTrickleText = "" 'Autodefined as Ram is being filled
        ' Auto trickle lives in the preset's second row (offset 1), column 14, unlike the charge
        ' options in the first row.
        RowNum = 1 + PStart(PresetSelected)
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 14 To 14
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' A one-column value of 0 or 1 picks "No" or "Yes".
        Select Case True


            Case X = 0.0!
                LoadAutoTrickleText = "No"

            Case X = 1.0!
                LoadAutoTrickleText = "Yes"
            Case True
                LoadAutoTrickleText = "Unknown"
                PresetErrorText = "Unknown Auto Trickle"
        End Select
    End Function
    Public Function LoadAutoTrickleVal(ByVal PNum As Short) As Integer
        Dim ColNum As Short
        Dim RowNum As Short
        Dim Bit As Short
        ' Same second-row, column 14 bit, returned as 0 or 1 for preset PNum.
        RowNum = 1 + PStart(PNum)
        Bit = 0
        LoadAutoTrickleVal = 0
        For ColNum = 14 To 14
            If PresetData(RowNum, ColNum) Then
                LoadAutoTrickleVal = LoadAutoTrickleVal + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
    End Function
    Public Sub SaveAutoTrickle(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        Select Case True
            ' The None flag wins over the string and stores 0.
            Case None
                Temp = 0

            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1
            ' Unrecognised text stores 0 and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Auto Trickle"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 1 + PStart(PresetSelected)
        BitNum = 0
        ' Writes only column 14 of the second row for PresetSelected.
        For ColNum = 14 To 14
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub
    ''' <summary>
    ''' Index equals the stored bit: "No" 0, "Yes" 1.
    ''' </summary>
    Public Function LoadFastAvgRenrafenRange() As String()
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadFastAvgRenrafenRange = a
    End Function

    Public Function LoadFastAvgRenrafenText() As String
        Dim RowNum As Short
        Dim ColNum As Short
        LoadFastAvgRenrafenText = "" 'Autodefined as Ram is being filled
        ' This option is column 8 of the preset's second row, read for PresetSelected only.
        RowNum = 1 + PStart(PresetSelected)
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 8 To 8
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' A one-column value of 0 or 1 selects "No" or "Yes".
        Select Case True


            Case X = 0.0!
                LoadFastAvgRenrafenText = "No"

            Case X = 1.0!
                LoadFastAvgRenrafenText = "Yes"
            Case True
                LoadFastAvgRenrafenText = "Unknown"
                PresetErrorText = "Unknown Fast Average Charge"
        End Select
    End Function
    Public Sub SaveFastAvgRenrafen(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' The None flag is checked first and forces 0; otherwise "Yes" stores 1 and "No" stores 0.
        Select Case True
            Case None
                Temp = 0

            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1
            ' Unrecognised text stores 0 and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Fast Average Charge"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 1 + PStart(PresetSelected)
        BitNum = 0
        ' Only column 8 of the second row is written, leaving column 9 and the other option bits
        ' there unchanged.
        For ColNum = 8 To 8
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub
    ''' <summary>
    ''' Index equals the stored bit: "No" 0, "Yes" 1.
    ''' </summary>
    Public Function LoadFastAvgDschRange() As String()
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadFastAvgDschRange = a
    End Function

    Public Function LoadFastAvgDschText() As String
        Dim RowNum As Short
        Dim ColNum As Short
        LoadFastAvgDschText = "" 'Autodefined as Ram is being filled
        ' This option is column 9 of the preset's second row, next to the column 8 option above.
        RowNum = 1 + PStart(PresetSelected)
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 9 To 9
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' A one-column value of 0 or 1 selects "No" or "Yes".
        Select Case True


            Case X = 0.0!
                LoadFastAvgDschText = "No"

            Case X = 1.0!
                LoadFastAvgDschText = "Yes"
            Case True
                LoadFastAvgDschText = "Unknown"
                PresetErrorText = "Unknown Fast Average Discharge"
        End Select
    End Function
    Public Sub SaveFastAvgDsch(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' The None flag forces 0 before the string is looked at.
        Select Case True
            Case None
                Temp = 0

            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1
            ' Unrecognised text stores 0 and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Fast Average Discharge"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 1 + PStart(PresetSelected)
        BitNum = 0
        ' Writes only column 9, so the column 8 bit beside it is not disturbed.
        For ColNum = 9 To 9
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub

    ''' <summary>
    ''' Index 0 to 3 equals the stored code; "None" is code 0.
    ''' </summary>
    Public Function LoadColdWeatherTempRange() As String()
        Dim a(3) As String
        a(0) = "None"
        a(1) = ColdWeatherTemp1Str
        a(2) = ColdWeatherTemp2Str
        a(3) = ColdWeatherTemp3Str
        LoadColdWeatherTempRange = a
    End Function

    ''' <summary>
    ''' Returns the raw two-bit code 0 to 3 rather than a temperature; callers map it through
    ''' LoadColdWeatherTempRange if they need the label.
    ''' </summary>
    Public Function LoadColdWeatherTempVal(ByVal PNum As Short) As Single
        Dim RowNum As Short
        Dim ColNum As Short
        Dim TempStr As String
        Dim X As Single
        RowNum = 0 + PStart(PNum)
        TempStr = ""
        Dim Bit As Short
        Bit = 0
        X = 0.0!
        ' Column 6 has weight 1 and column 7 weight 2; for example, column 6 set with column 7
        ' clear gives 1, the first temperature label.
        For ColNum = 6 To 7
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
        LoadColdWeatherTempVal = X
    End Function

    Public Function LoadColdWeatherTempText(ByVal PNum As Short) As String
        Dim RowNum As Short
        Dim ColNum As Short
        Dim TempStr As String
        ' Unlike most Text functions here, this one takes the preset number instead of using
        ' PresetSelected.
        RowNum = 0 + PStart(PNum)
        TempStr = ""
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 6 To 7
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' Codes 0 to 3 map to the entries at the same index in LoadColdWeatherTempRange.
        Select Case True
            Case X = 0.0!
                LoadColdWeatherTempText = "None"
            Case X = 1.0!
                LoadColdWeatherTempText = ColdWeatherTemp1Str
            Case X = 2.0!
                LoadColdWeatherTempText = ColdWeatherTemp2Str
            Case X = 3.0!
                LoadColdWeatherTempText = ColdWeatherTemp3Str
            Case True
                LoadColdWeatherTempText = "Unknown"
                PresetErrorText = "Unknown Discharge Mode"
        End Select
    End Function

    Public Sub SaveColdWeatherTemp(ByVal Str As String, ByVal None As Boolean)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' A True None flag stores code 0 regardless of the string.
        Select Case True
            Case None
                Temp = 0

            Case Str = "None"
                Temp = 0

            Case Str = ColdWeatherTemp1Str
                Temp = 1

            Case Str = ColdWeatherTemp2Str
                Temp = 2

            Case Str = ColdWeatherTemp3Str
                Temp = 3

            ' Unrecognised text sets the error text.
            Case True
                Temp = 15
                PresetErrorText = "Unknown Discharge Mode"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Two columns are written from elements 0 and 1, so only codes 0 to 3 can be held.
        For ColNum = 6 To 7
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub

    ''' <summary>
    ''' Index 0 to 3 equals the two-bit code in columns 8 to 9 of the preset's first row.
    ''' </summary>
    Public Function LoadColdWeatherVoltsRange() As String()
        Dim a(3) As String
        a(0) = ColdWeatherVolts0Str
        a(1) = ColdWeatherVolts1Str
        a(2) = ColdWeatherVolts2Str
        a(3) = ColdWeatherVolts3Str
        LoadColdWeatherVoltsRange = a
    End Function

    Public Function LoadColdWeatherVoltsText(ByVal PNum As Short) As String
        Dim RowNum As Short
        Dim ColNum As Short
        Dim TempStr As String
        ' Takes the preset number directly, like LoadColdWeatherTempText.
        RowNum = 0 + PStart(PNum)
        TempStr = ""
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        ' Column 8 has weight 1 and column 9 weight 2; these are first-row columns, separate from
        ' the second-row column 8 and column 9 options.
        For ColNum = 8 To 9
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' Each code 0 to 3 shows the voltage label at the same index in the range list.
        Select Case True
            Case X = 0.0!
                LoadColdWeatherVoltsText = ColdWeatherVolts0Str
            Case X = 1.0!
                LoadColdWeatherVoltsText = ColdWeatherVolts1Str
            Case X = 2.0!
                LoadColdWeatherVoltsText = ColdWeatherVolts2Str
            Case X = 3.0!
                LoadColdWeatherVoltsText = ColdWeatherVolts3Str
            Case True
                LoadColdWeatherVoltsText = "Unknown"
                PresetErrorText = "Unknown Discharge Mode"
        End Select
    End Function

    Public Function LoadColdWeatherVoltsVal(ByVal PNum As Short) As Single
        Dim RowNum As Short
        Dim ColNum As Short
        Dim X As Integer
        ' Decodes the same two bits into an Integer code before mapping it to a voltage.
        RowNum = 0 + PStart(PNum)
        Dim Bit As Short
        Bit = 0
        X = 0
        For ColNum = 8 To 9
            If PresetData(RowNum, ColNum) Then
                ' 2 ^ Bit yields a Double; Option Strict Off lets it add into the Integer
                ' implicitly.
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
        ' The default covers code 0, giving 0.05; for example, column 8 clear and column 9 set
        ' gives code 2 and returns LowVoltRestoreStp.
        LoadColdWeatherVoltsVal = 0.05
        Select Case True
            Case X = 1
                LoadColdWeatherVoltsVal = BalanceStartVoltsStp
            Case X = 2
                LoadColdWeatherVoltsVal = LowVoltRestoreStp
            Case X = 3
                LoadColdWeatherVoltsVal = 0.2
        End Select
    End Function

    ''' <summary>
    ''' Unlike SaveColdWeatherTemp there is no None flag; the string alone picks the code.
    ''' </summary>
    Public Sub SaveColdWeatherVolts(ByVal Str As String)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        Select Case True
            Case Str = ColdWeatherVolts0Str
                Temp = 0

            Case Str = ColdWeatherVolts1Str
                Temp = 1

            Case Str = ColdWeatherVolts2Str
                Temp = 2

            Case Str = ColdWeatherVolts3Str
                Temp = 3

            ' Unrecognised text sets the error text.
            Case True
                Temp = 15
                PresetErrorText = "Unknown Discharge Mode"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Element 0 goes to column 8 and element 1 to column 9, matching the weights used by both
        ' loaders.
        For ColNum = 8 To 9
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub
    ''' <summary>
    ''' Index equals the stored bit: "No" 0, "Yes" 1.
    ''' </summary>
    Public Function LoadUseFuelRange() As String()
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadUseFuelRange = a
    End Function

    Public Function LoadUseFuelText() As String
        ' The fuel-table flag is column 10 of the preset's first row, read for PresetSelected.
        Dim RowNum As Short = 0 + PStart(PresetSelected)
        Dim ColNum As Short
        LoadUseFuelText = "" 'Autodefined as Ram is being filled
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 10 To 10
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' A one-column value of 0 or 1 selects "No" or "Yes".
        Select Case True
            Case X = 0.0!
                LoadUseFuelText = "No"
            Case X = 1.0!
                LoadUseFuelText = "Yes"


            Case True
                LoadUseFuelText = "Unknown"
                PresetErrorText = "Unknown Use Fuel Table"
        End Select
    End Function

    Public Function LoadUseFuelVal(ByVal PNum As Short) As Integer
        Dim ColNum As Short
        Dim RowNum As Short
        Dim Bit As Short
        ' Same column 10 bit, returned as 0 or 1 for preset PNum.
        RowNum = 0 + PStart(PNum)
        Bit = 0
        LoadUseFuelVal = 0
        For ColNum = 10 To 10
            If PresetData(RowNum, ColNum) Then
                LoadUseFuelVal = LoadUseFuelVal + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
    End Function

    Public Sub SaveUseFuel(ByVal Str As String)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' There is no None flag here; only the two listed strings are valid.
        Select Case True
            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1

            ' Unrecognised text stores 0 and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Use Fuel Table"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 0 + PStart(PresetSelected)
        BitNum = 0
        ' Writes only column 10, leaving the cold-weather bits in columns 6 to 9 of the same row
        ' unchanged.
        For ColNum = 10 To 10
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum
    End Sub
    ''' <summary>
    ''' Index equals the stored bit: "No" 0, "Yes" 1.
    ''' </summary>
    Public Function LoadCustomFuelRange() As String()
        Dim a(1) As String
        a(0) = "No"
        a(1) = "Yes"
        LoadCustomFuelRange = a
    End Function

    Public Function LoadCustomFuelText() As String
        ' The custom fuel flag is at row offset 27, column 14, the first row of the discharge
        ' block in the preset layout above.
        Dim RowNum As Short = 27 + PStart(PresetSelected)
        Dim ColNum As Short
        LoadCustomFuelText = "" 'Autodefined as Ram is being filled
        Dim Bit As Short
        Bit = 0
        Dim X As Single
        X = 0.0!
        For ColNum = 14 To 14
            If PresetData(RowNum, ColNum) Then
                X = X + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum

        ' A one-column value of 0 or 1 selects "No" or "Yes".
        Select Case True
            Case X = 0.0!
                LoadCustomFuelText = "No"
            Case X = 1.0!
                LoadCustomFuelText = "Yes"
            Case True
                LoadCustomFuelText = "Unknown"
                PresetErrorText = "Unknown Custom Fuel Table"
        End Select

    End Function


    Public Function LoadCustomFuelVal(ByVal PNum As Short) As Integer
        Dim ColNum As Short
        Dim RowNum As Short
        Dim Bit As Short
        ' Same row offset 27, column 14 bit, returned as 0 or 1 for preset PNum.
        RowNum = 27 + PStart(PNum)
        Bit = 0
        LoadCustomFuelVal = 0
        For ColNum = 14 To 14
            If PresetData(RowNum, ColNum) Then
                LoadCustomFuelVal = LoadCustomFuelVal + (2 ^ Bit)
            End If
            Bit = Bit + 1
        Next ColNum
    End Function

    ''' <summary>
    ''' Stores a numeric code directly, for example one returned by LoadCustomFuelVal, without going
    ''' through the "No"/"Yes" strings.
    ''' </summary>
    Public Sub SaveCustomFuelVal(ByVal X As Integer)
        Dim Intvalue(16) As Boolean
        Intvalue = Inttobin(X) 'Int to Bin Array or Binary Switches
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short


        RowNum = 27 + PStart(PresetSelected)
        BitNum = 0
        ' Only element 0 of the converted value is written, so only the lowest bit of X is kept.
        For ColNum = 14 To 14
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub
    Public Sub SaveCustomFuel(ByVal Str As String)
        Dim Intvalue(16) As Boolean
        Dim Temp As Integer
        Dim RowNum As Short
        Dim ColNum As Short
        Dim BitNum As Short

        ' String form of the same flag: "Yes" stores 1 and "No" stores 0.
        Select Case True
            Case Str = "No"
                Temp = 0

            Case Str = "Yes"
                Temp = 1

            ' Unrecognised text stores 0 and sets the error text.
            Case True
                Temp = 0
                PresetErrorText = "Unknown Use Fuel Table"
        End Select

        Intvalue = Inttobin(Temp) 'Int to Bin Array or Binary Switches
        RowNum = 27 + PStart(PresetSelected)
        BitNum = 0
        ' Writes the same single column as SaveCustomFuelVal, so either routine can set this flag.
        For ColNum = 14 To 14
            PresetData(RowNum, ColNum) = Intvalue((BitNum))
            BitNum = BitNum + 1
        Next ColNum

    End Sub
End Class
