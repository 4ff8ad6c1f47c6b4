Option Strict On

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Const TrickleCurrent125Str As String = "1000mA"
    Private Const TrickleCurrent126Str As String = "2000mA"
    Private Const TrickleCurrent127Str As String = "3000mA"
    ''' <summary>
    ''' Stored fuel alarm code n, when nonzero, means BeepAtZero + 2n percent.
    ''' </summary>
    Private Const BeepAtZero As Single = 38    'fuel level when beepat=0
    ''' <summary>
    ''' Volts per stored count for the low-voltage restore.
    ''' </summary>
    Private Const LowVoltRestoreStp As Single = 0.15
    Private Const DischargeMode0Str As String = "No Discharge"
    Private Const DischargeMode1Str As String = "Internal/Regenerative"
    Private Const DischargeProfile0Str As String = "Constant Current"
    Private Const DischargeProfile1Str As String = "Constant Power"

    Public Function LoadFallbackVoltsRange() As String()
        'This is the list of fallback voltages that can be selected.  It ranges from 1 to 25
        'volts in 1 volt increments.
        Dim j, k As Short                               'index counters
        Dim LoadFallbackVoltsRangeStr(2) As String      'return string array
        Dim FallbackVol As Single                       'Fallback Volts
        FallbackVol = 1.0   '1 volt
        k = 0
        ' 32 steps starting at 1 cover every code the five bits can hold. The test keeps only 1 to
        ' 25 volts.
        For j = 1 To 32
            If (FallbackVol >= 0.9999 And FallbackVol <= 25.0001) Then
                ReDim Preserve LoadFallbackVoltsRangeStr(k)
                LoadFallbackVoltsRangeStr(k) = Format(FallbackVol, "0mV")
                k = CShort(k + 1)
            End If
            FallbackVol = FallbackVol + 1.0F
        Next
        Return LoadFallbackVoltsRangeStr
    End Function

    Public Function LoadFallbackVoltsText() As String
        Dim NewPresetOffset As Short                    'index to data array
        Dim i, j As Short                               'index counters
        Dim LoadFallbackVoltsTextStr As String          'return string
        Dim Voltage As Single                           'fallback voltage calc temp
        ' The row is the word number (76) less 48, plus PStart for the preset. The Text, Val and
        ' Save routines for a field must use the same row and bit span, or a saved value will read
        ' back as something else.
        NewPresetOffset = CShort(76 - 48 + PStart(PresetSelected))
        LoadFallbackVoltsTextStr = ""
        j = 0
        Voltage = 0
        For i = 4 To 8
            ' Bit i adds 2^(i-4), so column 4 is the least significant bit. For example, with bits
            ' 4 and 6 set the code is 1 + 4 = 5.
            If PresetData(NewPresetOffset, i) Then Voltage = CSng(Voltage + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ' The stored code is one less than the voltage, so codes 0 to 31 mean 1 to 32 volts. For
        ' example, code 5 is 6 volts.
        Voltage = CSng(Voltage * 1 + 1.0)
        LoadFallbackVoltsTextStr = Format(Voltage, "0mV")
        Return LoadFallbackVoltsTextStr
    End Function

    ''' <summary>
    ''' This decodes the same way as LoadFallbackVoltsText, but for the preset PNum rather than
    ''' PresetSelected. Keep the two in step.
    ''' </summary>
    Public Function LoadFallbackVoltsVal(PNum As Short) As Single
        'called from CheckChgr
        Dim NewPresetOffset As Short                    'index to data array
        Dim i, j As Short                               'index counters
        Dim Voltage As Single                           'fallback voltage calc temp
        NewPresetOffset = CShort(76 - 48 + PStart(PNum))
        j = 0
        Voltage = 0
        For i = 4 To 8
            If PresetData(NewPresetOffset, i) Then Voltage = CSng(Voltage + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Voltage = CSng(Voltage * 1 + 1.0)
        LoadFallbackVoltsVal = Voltage
        Return LoadFallbackVoltsVal
    End Function

    Public Sub SaveFallbackVolts(Str As String)
        'This sets the fallback voltage.  It is stored as one less than the
        'whole number of volts entered in Str.
        Dim Fallback(16) As Boolean         'sixteen bits used to hold fallback voltage data
        Dim i, j, k As Short                'index counters
        Dim FallBack1 As Integer            'used to store fallback voltage
        ' Volts minus 1 gives the code. For example, 12 volts is stored as 11.
        FallBack1 = CInt((RVal(Trim(Str)) - 1.0) / 1.0)
        Fallback = Inttobin(FallBack1)                                          'get the fallback voltage
        k = CShort(76 - 48 + PStart(PresetSelected))
        j = 0
        ' Only the low five bits are copied. Element j of the Inttobin result is treated as bit j.
        For i = 4 To 8
            PresetData(k, i) = Fallback(j)                                      'fallback voltage
            j = CShort(j + 1)
        Next i
    End Sub


    ''' <summary>
    ''' The list position matches the stored code: entry k is code k, shown as k x 5mA, or as the
    ''' ampere string for codes 125 to 127.
    ''' </summary>
    Public Function LoadTrickleCurrentRange(PNum As Short) As String()
        'The return value is a string array holding a list of Trickle Current values
        'The upper limit of the list is the max trickle allowable for the max amps
        'setting that has been selected.  The trickle current ranges from 0 to 128
        'Selecting 1 of the 3 highest trickle values (125, 126, 127) will result in 
        'a trickle current of 1 through 3 A.
        Dim i, j, k, l As Short                         'index counters
        Dim TrickleVal As Single                        'intermediate value - trickle limit for selected max chrg volts
        Dim TrickList(2) As String                      'return string array holding trickle list text
        Dim TrickleNum As Single                        'intermediate trickle limit value
        Dim RTLOK As Boolean
        TrickleNum = 0
        ' The maximum charge current is converted to milliamps, then capped at 3000. At that cap,
        ' all 128 steps (0 to 635) are listed, including the three ampere codes.
        TrickleVal = CSng(LoadMaxAmpsVal(PNum) * 1000) 'get max amps for selected display
        If TrickleVal > 3000 Then TrickleVal = 3000
        ' Chemistries 6 and 7 are capped at 500mA, whatever the charge current is.
        If LoadChemistryVal(PNum) = 6 Or LoadChemistryVal(PNum) = 7 Then
            If TrickleVal > 500 Then TrickleVal = 500  'limit to 500mA for chemistries 6 and 7
        End If
        ' The floor of 100mA means the list always reaches at least 100mA, even when the charge
        ' current is lower.
        If TrickleVal < 100 Then TrickleVal = 100      'if less than 100 then set to 100
        k = 0
        For j = 1 To 128
            ' Entries are kept while TrickleNum is between 0 and the limit. TrickleNum is a sum of
            ' whole 5.0F steps, which a Single holds exactly, so the tests against 625, 630 and
            ' 635 below compare exactly.
            If (TrickleNum >= -0.0001 And TrickleNum <= (TrickleVal + 0.0001)) Then
                ReDim Preserve TrickList(k)
                RTLOK = True
                Select Case RTLOK
                    ' Select Case on a True Boolean picks the first Case that is True, so the
                    ' order of these cases matters. The list positions 625, 630 and 635 correspond
                    ' to stored codes 125, 126 and 127 (5 mA each), so they are shown as the 1 A,
                    ' 2 A and 3 A strings, not as milliamps.
                    Case TrickleNum = 0
                        TrickList(k) = "None"
                    Case TrickleNum = 625
                        TrickList(k) = TrickleCurrent125Str
                    Case TrickleNum = 630
                        TrickList(k) = TrickleCurrent126Str
                    Case TrickleNum = 635
                        TrickList(k) = TrickleCurrent127Str
                    ' Catch-all case: any other step is shown as its own milliamp value.
                    Case RTLOK
                        TrickList(k) = Format(TrickleNum, "0mA")
                End Select
                k = CShort(k + 1)
            End If
            TrickleNum = TrickleNum + 5.0F
        Next
        Return TrickList
    End Function

    Public Function LoadTrickleCurrentText() As String
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadTrickleCurrentTextStr As String 'return string
        Dim TrickleVal As Single                'intermediate value - trickle limit for selected max chrg volts
        Dim RTLOK As Boolean
        NewPresetOffset = CShort(76 - 48 + PStart(PresetSelected))
        LoadTrickleCurrentTextStr = ""
        j = 0
        TrickleVal = 0.0
        For i = 9 To 15
            If PresetData(NewPresetOffset, i) Then TrickleVal = CSng(TrickleVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        RTLOK = True
        Select Case RTLOK
            Case TrickleVal = 0
                LoadTrickleCurrentTextStr = "None"
            Case TrickleVal = 125
                LoadTrickleCurrentTextStr = TrickleCurrent125Str
            Case TrickleVal = 126
                LoadTrickleCurrentTextStr = TrickleCurrent126Str
            Case TrickleVal = 127
                LoadTrickleCurrentTextStr = TrickleCurrent127Str
            Case RTLOK
                ' Codes 1 to 124 are 5mA each. For example, code 60 is 300mA.
                TrickleVal = CSng((TrickleVal - 0) * 5)
                LoadTrickleCurrentTextStr = Format((TrickleVal), "0mA")
        End Select
        Return LoadTrickleCurrentTextStr
    End Function

    ''' <summary>
    ''' This returns milliamps. Codes 125 to 127 come back as 1000, 2000 and 3000.
    ''' </summary>
    Public Function LoadTrickleCurrentVal(PNum As Short) As Single
        'LoadTrickleCurrent is called by LoadNewPresets and by CheckChgr
        'It only returns the value of trickle current for the current NewPresetNum
        'It is used by CheckChgr to read the value and in LoadNewPresets to read and load the 
        'textbox
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim TrickleVal As Single                'intermediate value - trickle limit for selected max chrg volts
        Dim RTLOK As Boolean
        NewPresetOffset = CShort(76 - 48 + PStart(PNum))
        j = 0
        TrickleVal = 0.0
        For i = 9 To 15
            If PresetData(NewPresetOffset, i) Then TrickleVal = CSng(TrickleVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        RTLOK = True
        Select Case RTLOK
            Case TrickleVal = 0
                TrickleVal = 0
            Case TrickleVal = 125
                TrickleVal = 1000
            Case TrickleVal = 126
                TrickleVal = 2000
            Case TrickleVal = 127
                TrickleVal = 3000
            Case RTLOK
                TrickleVal = CSng((TrickleVal - 0) * 5)
        End Select
        Return TrickleVal
    End Function

    Public Sub SaveTrickleCurrent(Str As String)
        'This sets the trickle current.  The trickle current entered in Str is a real 
        'current selection and not an inverted number to be stored
        Dim TrickleVal As Integer   'selected tricklecurrent
        Dim TrickleCur(16) As Boolean         'store trickle current
        Dim i, j, k As Short                'index counters
        Dim RTLOK As Boolean
        RTLOK = True
        Select Case RTLOK
            Case Str = "None"
                TrickleVal = 0
            ' These exact-string cases must come before the numeric case. Otherwise "1000mA" would
            ' be parsed and divided by 5, giving 200, which does not fit the seven stored bits.
            Case Str = TrickleCurrent125Str
                TrickleVal = 125
            Case Str = TrickleCurrent126Str
                TrickleVal = 126
            Case Str = TrickleCurrent127Str
                TrickleVal = 127
            Case RTLOK
                ' The ordinary currents are stored as mA / 5, rounded by CInt. For example, 300mA
                ' is stored as 60. Valid ordinary codes are 0 to 124.
                TrickleVal = CInt((RVal(Trim(Str))) / 5.0)
        End Select
        TrickleCur = Inttobin(TrickleVal)            'get the trickle current - max 127
        k = CShort(76 - 48 + PStart(PresetSelected))
        j = 0
        For i = 9 To 15
            PresetData(k, i) = TrickleCur(j)                    'trickle current
            j = CShort(j + 1)
        Next i
    End Sub

    Public Function LoadManualTermRange(PNum As Short) As String()
        'This is the selection range for the manual termination setting.
        'It ranges from 5 mA to 1280 ma in 5 mA increments.
        Dim i, j As Short                                       'index counters
        Dim LoadManualTermRangeStr(2) As String                 'return string array
        Dim ManTrickleCurrent As Single                         'temporary manual trickle current value
        ManTrickleCurrent = 5.0
        j = 0
        ' 256 entries match the 256 codes exactly.
        For i = 1 To 256
            ReDim Preserve LoadManualTermRangeStr(j)
            LoadManualTermRangeStr(j) = Format(ManTrickleCurrent, "0mA")
            j = CShort(j + 1)
            ManTrickleCurrent = CSng(ManTrickleCurrent + 5.0)
        Next
        Return LoadManualTermRangeStr
    End Function

    Public Function LoadManualTermText(PNum As Short) As String
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadManualTermTextStr As String     'return string
        Dim ManTrickleCurrent As Single         'temporary variable to hold manual trickle current value
        ' Word 94, bits 8 to 15, form an eight-bit code from 0 to 255.
        NewPresetOffset = CShort(94 - 48 + PStart(PNum))
        LoadManualTermTextStr = ""
        j = 0
        ManTrickleCurrent = 0.0
        For i = 8 To 15
            If PresetData(NewPresetOffset, i) Then ManTrickleCurrent = CSng(ManTrickleCurrent + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ' The current is (code + 1) x 5mA, so 0 means 5mA and 255 means 1280mA. There is no "None"
        ' value.
        ManTrickleCurrent = CSng(ManTrickleCurrent * 5.0 + 5.0)
        LoadManualTermTextStr = Format(ManTrickleCurrent, "0mA")
        Return LoadManualTermTextStr
    End Function

    Public Function LoadManualTermVal(PNum As Short) As Single
        'returns the manual termination value for the current PresetNum.  
        'called by LoadNewPresets and CheckChgr
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim ManTrickleCurrent As Single         'temporary variable to hold manual trickle current value
        NewPresetOffset = CShort(94 - 48 + PStart(PNum))
        j = 0
        ManTrickleCurrent = 0.0
        For i = 8 To 15
            If PresetData(NewPresetOffset, i) Then ManTrickleCurrent = CSng(ManTrickleCurrent + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ManTrickleCurrent = CSng((ManTrickleCurrent) * 5.0 + 5.0)
        LoadManualTermVal = ManTrickleCurrent
        Return LoadManualTermVal
    End Function

    Public Sub SaveManualTerm(Str As String)
        Dim ManualTerm(16) As Boolean           'eight bits used to hold data
        Dim i, j, k As Short                    'index counters
        Dim ManualTermVal As Integer            'ManualTerm is ManualTermVal stored as an integer
        ' mA / 5 - 1 gives the code. For example, 50mA is stored as 9.
        ManualTermVal = CInt(RVal(Trim(Str)) / 5.0 - 1.0)
        ManualTerm = Inttobin(ManualTermVal)                                         'get the Manual Termination Rate
        k = CShort(94 - 48 + PStart(PresetSelected))
        j = 0
        For i = 8 To 15
            PresetData(k, i) = ManualTerm(j)                                        'Manual rate
            j = CShort(j + 1)
        Next i
    End Sub


    Public Function LoadUnbalCellLimitRange() As String()
        'This is the list of Unbalanced Cell Limit values that can be selected.  
        'It ranges from 1 to 21 cells in 1 cell increments.
        Dim i, j As Short                                       'index counters
        Dim LoadUnbalCellLimitRangeStr(2) As String             'return string array
        Dim UnbalCellLimit As Single                            'Unbalanced Cell Limit
        UnbalCellLimit = 1.0
        j = 0
        ' 64 steps span every six-bit code. The test keeps only 1 to 21 cells.
        For i = 1 To 64
            If (UnbalCellLimit >= 0.9999 And UnbalCellLimit <= 21.0001) Then
                ReDim Preserve LoadUnbalCellLimitRangeStr(j)
                LoadUnbalCellLimitRangeStr(j) = Format(UnbalCellLimit, "0 Cells")
                j = CShort(j + 1)
            End If
            UnbalCellLimit = UnbalCellLimit + 1.0F
        Next
        ' The first entry is changed to singular, to match the "1 Cell" text that the load
        ' returns. This keeps the list and the displayed text equal.
        LoadUnbalCellLimitRangeStr(0) = "1 Cell"
        Return LoadUnbalCellLimitRangeStr
    End Function


    Public Function LoadUnbalCellLimitText() As String
        'This gets the unbalanced cell text displayed.
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadUnbalCellLimitTextStr As String 'return string
        Dim UnbalanceCellLimit As Single        'Unbalanced Cell Limit
        NewPresetOffset = CShort(77 - 48 + PStart(PresetSelected))
        LoadUnbalCellLimitTextStr = ""
        j = 0
        UnbalanceCellLimit = 0.0
        For i = 0 To 5
            If PresetData(NewPresetOffset, i) Then UnbalanceCellLimit = CSng(UnbalanceCellLimit + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ' Six bits hold codes 0 to 63, meaning 1 to 64 cells. The list offers only 1 to 21.
        UnbalanceCellLimit = CSng(UnbalanceCellLimit * 1 + 1.0)
        ' "1 Cell" must match the first range entry exactly, so that the selection can be found in
        ' the list.
        If UnbalanceCellLimit = 1 Then
            LoadUnbalCellLimitTextStr = "1 Cell"
        Else
            LoadUnbalCellLimitTextStr = Format(UnbalanceCellLimit, "0 Cells")
        End If
        Return LoadUnbalCellLimitTextStr
    End Function

    Public Function LoadUnbalCellLimitVal(PNum As Short) As Integer
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim UnbalanceCellLimit As Integer       'Unbalanced Cell Limit
        NewPresetOffset = CShort(77 - 48 + PStart(PNum))
        j = 0
        UnbalanceCellLimit = 0
        For i = 0 To 5
            If PresetData(NewPresetOffset, i) Then UnbalanceCellLimit = CInt(UnbalanceCellLimit + 2 ^ j)
            j = CShort(j + 1)
        Next i
        UnbalanceCellLimit = CInt(CSng(UnbalanceCellLimit * 1 + 1.0))
        Return UnbalanceCellLimit
    End Function

    Public Sub SaveUnbalCellLimit(Str As String)
        'Thes sets the unbalanced cell limit.  The value in Str is a real number.
        Dim UnbalanceCellLimit(16) As Boolean       'used to store
        Dim i, j, k As Short                        'index counters
        Dim UnbalCellVal As Integer                 'selected UnbalCell
        ' Cells minus 1 gives the code. For example, "1 Cell" is stored as 0 and "21 Cells" as 20.
        UnbalCellVal = CInt(RVal(Trim(Str)) / 1.0 - 1.0)
        UnbalanceCellLimit = Inttobin(UnbalCellVal)                         'get the UnbalanceCellLimit
        k = CShort(77 - 48 + PStart(PresetSelected))
        j = 0
        For i = 0 To 5
            PresetData(k, i) = UnbalanceCellLimit(j)                        'UnbalanceCellLimit
            j = CShort(j + 1)
        Next i
    End Sub


    Public Function LoadUnbalAutoCellLimitRange() As String()
        'This is the list of Unbalanced Cell Limit values that can be selected.  
        'It ranges from 1 to 21 cells in 1 cell increments.
        Dim i, j As Short                                       'index counters
        Dim LoadUnbalAutoCellLimitRangeStr(2) As String         'return string array
        Dim UnbalAutoCellLimit As Single                        'Unbalanced Cell Limit
        UnbalAutoCellLimit = 1.0
        j = 0
        For i = 1 To 64
            If (UnbalAutoCellLimit >= 0.9999 And UnbalAutoCellLimit <= 21.0001) Then
                ReDim Preserve LoadUnbalAutoCellLimitRangeStr(j)
                LoadUnbalAutoCellLimitRangeStr(j) = Format(UnbalAutoCellLimit, "0 Cells")
                j = CShort(j + 1)
            End If
            UnbalAutoCellLimit = UnbalAutoCellLimit + 1.0F
        Next
        LoadUnbalAutoCellLimitRangeStr(0) = "1 Cell"
        Return LoadUnbalAutoCellLimitRangeStr
    End Function

    Public Function LoadUnbalAutoCellLimitText() As String
        'This gets the unbalanced cell text displayed.
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadUnbalAutoCellLimitTextStr As String 'return string
        Dim UnbalAutoCellLimit As Single        'Unbalanced Cell Limit
        ' This has the same layout as the unbalanced cell limit, but in word 97 rather than 77.
        NewPresetOffset = CShort(97 - 48 + PStart(PresetSelected))
        LoadUnbalAutoCellLimitTextStr = ""
        j = 0
        UnbalAutoCellLimit = 0.0
        For i = 0 To 5
            If PresetData(NewPresetOffset, i) Then UnbalAutoCellLimit = CSng(UnbalAutoCellLimit + 2 ^ j)
            j = CShort(j + 1)
        Next i
        UnbalAutoCellLimit = CSng(UnbalAutoCellLimit * 1 + 1.0)
        If UnbalAutoCellLimit = 1 Then
            LoadUnbalAutoCellLimitTextStr = "1 Cell"
        Else
            LoadUnbalAutoCellLimitTextStr = Format(UnbalAutoCellLimit, "0 Cells")
        End If
        Return LoadUnbalAutoCellLimitTextStr
    End Function

    Public Function LoadUnbalAutoCellLimitVal(PNum As Short) As Integer
        'Returns the Unbal Auto cell limit.
        Dim NewPresetOffset As Short        'index to data array
        Dim i, j As Short                   'index counters
        Dim UnbalAutoCellLimit As Integer   'Unbalanced Cell Limit
        NewPresetOffset = CShort(97 - 48 + PStart(PNum))
        j = 0
        UnbalAutoCellLimit = 0
        For i = 0 To 5
            If PresetData(NewPresetOffset, i) Then UnbalAutoCellLimit = CInt(UnbalAutoCellLimit + 2 ^ j)
            j = CShort(j + 1)
        Next i
        UnbalAutoCellLimit = CInt(CSng(UnbalAutoCellLimit * 1 + 1.0))
        Return UnbalAutoCellLimit
    End Function

    Public Sub SaveUnbalAutoCellLimit(Str As String)
        'This sets the unbalanced cell limit.  The value in Str is a real number.
        Dim UnbalanceAutoCellLimit(16) As Boolean       'used to store
        Dim i, j, k As Short                            'index counters
        Dim UnbalAutoCellVal As Integer                 'selected UnbalCell
        ' Cells minus 1 gives the code. For example, "4 Cells" is stored as 3.
        UnbalAutoCellVal = CInt(RVal(Trim(Str)) / 1.0 - 1.0)
        UnbalanceAutoCellLimit = Inttobin(UnbalAutoCellVal)                         'get the UnbalanceCellLimit
        k = CShort(97 - 48 + PStart(PresetSelected))
        j = 0
        For i = 0 To 5
            PresetData(k, i) = UnbalanceAutoCellLimit(j)                            'UnbalanceCellLimit
            j = CShort(j + 1)
        Next i
    End Sub


    Public Function LoadBeepAtRange() As String()
        'This is the range of fuel levels that can be selected.  It starts
        'with None and ends at 100% in 2% steps.
        Dim i, j As Short                                       'index counters
        Dim LoadBeepAtRangeStr(1) As String                     'return string array
        Dim BeepAtSel As Single                                 'Selected value of BeepAt
        BeepAtSel = BeepAtZero
        j = 0
        ' 32 steps of 2% starting at 38 end at exactly 100, matching the five stored bits.
        For i = 1 To 32
            If (BeepAtSel >= -0.000001 And BeepAtSel <= 100.000001) Then
                ReDim Preserve LoadBeepAtRangeStr(j)
                ' The first step (38%) is replaced by "None". Stored 0 means no alarm, so 38%
                ' itself can never be selected. The entries run from 40% to 100%.
                If j = 0 Then
                    LoadBeepAtRangeStr(j) = "None"
                Else
                    LoadBeepAtRangeStr(j) = Format(BeepAtSel, "0") + "% Fuel Level"
                End If
                j = CShort(j + 1)
            End If
            BeepAtSel = BeepAtSel + 2.0F
        Next
        Return LoadBeepAtRangeStr
    End Function

    Public Function LoadBeepAtText() As String
        'load the BeepAt selection.
        Dim NewPresetOffset As Short            'index into preset array
        Dim i, j As Short                       'index counters
        Dim LoadBeepAtTextStr As String         'return string
        Dim BeepAtSel As Single                 'Intermediate value
        ' This is the same word as the unbalanced cell limit, which uses bits 0 to 5. The fuel
        ' alarm uses bits 11 to 15, so neither field's save touches the other's bits.
        NewPresetOffset = CShort(77 - 48 + PStart(PresetSelected))
        LoadBeepAtTextStr = ""
        j = 0
        BeepAtSel = 0.0
        For i = 11 To 15
            If PresetData(NewPresetOffset, i) Then BeepAtSel = CSng(BeepAtSel + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Select Case True
            Case BeepAtSel = 0
                LoadBeepAtTextStr = "None"
            Case Else
                ' A nonzero code n means 2n + 38 percent. For example, code 5 is 48%.
                BeepAtSel = CSng(BeepAtSel * 2 + BeepAtZero)
                LoadBeepAtTextStr = Format(BeepAtSel, "0") + "% Fuel Level"
        End Select
        Return LoadBeepAtTextStr
    End Function

    Public Sub SaveBeepAt(Str As String)
        Dim BeepAt(16) As Boolean           'array holds store
        Dim i, j, k As Short                'index counters
        Dim BeepAtVal As Integer            'value to be sent
        Select Case True
            Case Str = "None"
                BeepAtVal = 0
            Case InStr(Str, "%", CompareMethod.Text) = 0
                BeepAtVal = 0
            ' Any list entry with a number is longer than 12 characters, for example "40% Fuel
            ' Level" is 14. Shorter text that still contains "%" is stored as None (0).
            Case Len(Str) <= 12
                BeepAtVal = 0
            Case Else
                ' The level is stored as (percent - 38) / 2. For example, 40% is stored as 1 and
                ' 100% as 31, the largest five-bit value.
                BeepAtVal = CInt((RVal(Trim(Str)) - BeepAtZero) / 2.0)
        End Select
        BeepAt = Inttobin(BeepAtVal)            'get the beepat setting
        k = CShort(77 - 48 + PStart(PresetSelected))
        j = 0
        For i = 11 To 15
            PresetData(k, i) = BeepAt(j)                        'BeepAt
            j = CShort(j + 1)
        Next i
    End Sub


    Public Function LoadCellOverVoltageRange() As String()
        'The return value is a string array holding a list of CellOverVoltage values
        'The high limit is 4.4 volts
        Dim i, j, k As Short                                    'index counters
        Dim ReturnCellOverVoltage(2) As String                  'return string array
        Dim OVTemp As Single                                    'intermediate
        OVTemp = 0
        k = 0
        ' Adding 0.05F repeatedly is not exact, hence the 4.4001 margin. The list runs from "None"
        ' to 4.40V (code 88), within the seven bits.
        For i = 1 To 128
            If (OVTemp >= -0.0001 And OVTemp <= 4.4001F) Then
                ReDim Preserve ReturnCellOverVoltage(k)
                Select Case True
                    ' Only the first step is exactly 0, so only it becomes "None".
                    Case OVTemp = 0     '0V
                        ReturnCellOverVoltage(k) = "None"
                    Case True
                        ReturnCellOverVoltage(k) = Format(OVTemp, "0.00V")
                End Select
                k = CShort(k + 1)
            End If
            OVTemp = OVTemp + 0.05F
        Next
        Return ReturnCellOverVoltage
    End Function

    Public Function LoadCellOverVoltageText() As String
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadCellOverVoltageTextStr As String 'return string
        Dim CellOverVoltage As Single
        ' Word 93 holds the cell over-voltage in bits 0 to 6 and the discharge profile in bit 14.
        NewPresetOffset = CShort(93 - 48 + PStart(PresetSelected))
        LoadCellOverVoltageTextStr = ""
        j = 0
        CellOverVoltage = 0.0
        For i = 0 To 6
            If PresetData(NewPresetOffset, i) Then CellOverVoltage = CSng(CellOverVoltage + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ' The code times 0.05V. For example, code 84 is 4.20V. Code 0 is shown as "None".
        CellOverVoltage = CSng(((CellOverVoltage) - 0) * 0.05F)
        Select Case True
            Case CellOverVoltage = 0
                LoadCellOverVoltageTextStr = "None"
            Case True
                LoadCellOverVoltageTextStr = Format(CellOverVoltage, "0.00V")
        End Select
        Return LoadCellOverVoltageTextStr
    End Function

    Public Function LoadCellOverVoltageVal(PNum As Short) As Single
        'LoadCellOverVoltage is called by LoadNewPresets and by CheckChgr
        'It only returns the value OverVoltage for the current NewPresetNum
        'It is used by CheckChgr to read the value and in LoadNewPresets to read and load the 
        'textbox
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim CellOverVoltage As Single        'Cell Over Voltage value
        NewPresetOffset = CShort(93 - 48 + PStart(PNum))
        j = 0
        CellOverVoltage = 0.0
        For i = 0 To 6
            If PresetData(NewPresetOffset, i) Then CellOverVoltage = CSng(CellOverVoltage + 2 ^ j)
            j = CShort(j + 1)
        Next i
        CellOverVoltage = CSng(((CellOverVoltage) - 0) * 0.05F)
        Return CellOverVoltage
    End Function

    Public Sub SaveCellOverVoltage(Str As String)
        Dim CellOverVoltage1(16) As Boolean           'used to store
        Dim i, j, k As Short                    'index counters
        Dim CellOverVoltageVal As Integer       'CellOverVoltage Selected
        Select Case True
            Case Str = "None"
                CellOverVoltageVal = 0
            Case Else
                ' Stored as volts / 0.05, with CInt rounding away the floating-point error. For
                ' example, 4.20V is stored as 84.
                CellOverVoltageVal = CInt(RVal(Trim(Str)) / 0.05F)
        End Select
        CellOverVoltage1 = Inttobin(CellOverVoltageVal)                         'get the CellOverVoltage
        k = CShort(93 - 48 + PStart(PresetSelected))
        j = 0
        For i = 0 To 6
            PresetData(k, i) = CellOverVoltage1(j)                              'CellOverVoltage
            j = CShort(j + 1)
        Next i
    End Sub


    ''' <summary>
    ''' Indexed by chemistry, 0 to 15. A 0 minimum lets the range include "None".
    ''' </summary>
    Private Sub SetLowVoltRestoreMin()
        LowVoltRestoreMinChem(0) = 2.5
        LowVoltRestoreMinChem(1) = 2.5
        LowVoltRestoreMinChem(2) = 2.5
        LowVoltRestoreMinChem(3) = 2.5
        LowVoltRestoreMinChem(4) = 2.5
        LowVoltRestoreMinChem(5) = 2.5
        LowVoltRestoreMinChem(6) = 0.0
        LowVoltRestoreMinChem(7) = 0.0
        LowVoltRestoreMinChem(8) = 0.0
        LowVoltRestoreMinChem(9) = 2.5
        LowVoltRestoreMinChem(10) = 0.0
        LowVoltRestoreMinChem(11) = 0.0
        LowVoltRestoreMinChem(12) = 0.0
        LowVoltRestoreMinChem(13) = 2.5
        LowVoltRestoreMinChem(14) = 0.0
        LowVoltRestoreMinChem(15) = 2.5
    End Sub

    ''' <summary>
    ''' Indexed by chemistry. A 0 maximum is raised to 1V by LoadLowVoltRestoreRange.
    ''' </summary>
    Private Sub SetLowVoltRestoreMax()
        LowVoltRestoreMaxChem(0) = 3.6
        LowVoltRestoreMaxChem(1) = 3.6
        LowVoltRestoreMaxChem(2) = 3.6
        LowVoltRestoreMaxChem(3) = 3.3
        LowVoltRestoreMaxChem(4) = 3.6
        LowVoltRestoreMaxChem(5) = 3.6
        LowVoltRestoreMaxChem(6) = 0.0
        LowVoltRestoreMaxChem(7) = 0.0
        LowVoltRestoreMaxChem(8) = 0.0
        LowVoltRestoreMaxChem(9) = 3.3
        LowVoltRestoreMaxChem(10) = 0.0
        LowVoltRestoreMaxChem(11) = 0.0
        LowVoltRestoreMaxChem(12) = 1.8
        LowVoltRestoreMaxChem(13) = 3.6
        LowVoltRestoreMaxChem(14) = 2.2
        LowVoltRestoreMaxChem(15) = 3.6
    End Sub

    Public Function LoadLowVoltRestoreRange(PNum As Short) As String()
        'The return value is a array string holding a list of LowVoltRestore values
        'The lowest value may vary depending on the chemistry selected.
        'The highest value also depends on the chemistry but is at least 1 volt
        Dim i, j, k As Short                                    'index counters
        Dim ReturnLowVoltRestore(2) As String                   'return string array
        Dim LVRTemp As Single                                   'intermediate
        Dim HighVal, LowVal As Single                           'limits
        LVRTemp = 0.0
        ' Both tables are indexed by the chemistry value, so that value must fall in 0 to 15. Both
        ' Set routines must have filled the tables before this is called.
        LowVal = LowVoltRestoreMinChem(LoadChemistryVal(PNum))
        HighVal = LowVoltRestoreMaxChem(LoadChemistryVal(PNum))
        ' A chemistry whose maximum is 0 still gets entries from "None" up to 0.90V (code 6), not
        ' an empty list.
        If HighVal < 1.0 Then HighVal = 1.0
        j = 0
        k = 0
        ' 32 steps of 0.15V cover codes 0 to 31 (0 to 4.65V), the whole five-bit field. The
        ' chemistry limits then narrow the list.
        For i = 1 To 32
            ' The 0.001 margin absorbs the rounding built up by adding 0.15 repeatedly. For
            ' example, step 24 must still count as 3.60V. With a minimum of 2.5, the first entry
            ' is 2.55V (code 17), and "None" is only offered when the minimum is 0.
            If (LVRTemp >= LowVal - 0.001 And LVRTemp <= HighVal + 0.001) Then
                ReDim Preserve ReturnLowVoltRestore(j)
                Select Case True
                    Case LVRTemp = 0    '0V
                        ReturnLowVoltRestore(j) = "None"
                    Case Else
                        ReturnLowVoltRestore(j) = Format(LVRTemp, "0.00V")
                End Select
                j = CShort(j + 1)
            End If
            LVRTemp = LVRTemp + LowVoltRestoreStp
        Next
        Return ReturnLowVoltRestore
    End Function


    Public Function LoadLowVoltRestoreText() As String
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadLowVoltRestoreTextStr As String 'return string
        Dim LowVoltRestoreVal As Single         'Intermediate value
        ' Word 90 holds the low-voltage restore in bits 4 to 8 and the discharge mode in bits 9 to
        ' 11.
        NewPresetOffset = CShort(90 - 48 + PStart(PresetSelected))
        LoadLowVoltRestoreTextStr = ""
        j = 0
        LowVoltRestoreVal = 0.0
        For i = 4 To 8
            If PresetData(NewPresetOffset, i) Then LowVoltRestoreVal = CSng(LowVoltRestoreVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        ' The code times 0.15V. For example, code 17 is 2.55V. Code 0 is shown as "None".
        LowVoltRestoreVal = CSng((LowVoltRestoreVal - 0) * LowVoltRestoreStp)
        Select Case True
            Case LowVoltRestoreVal = 0
                LoadLowVoltRestoreTextStr = "None"
            Case Else
                LoadLowVoltRestoreTextStr = Format(LowVoltRestoreVal, "0.00V")
        End Select
        Return LoadLowVoltRestoreTextStr
    End Function

    Public Function LoadLowVoltRestoreVal(PNum As Short) As Single
        'called by LoadNewPresets and CheckChgr
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LowVoltRestoreVal As Single         'Intermediate value
        NewPresetOffset = CShort(90 - 48 + PStart(PNum))
        j = 0
        LowVoltRestoreVal = 0.0
        For i = 4 To 8
            If PresetData(NewPresetOffset, i) Then LowVoltRestoreVal = CSng(LowVoltRestoreVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        LowVoltRestoreVal = CSng((LowVoltRestoreVal - 0) * LowVoltRestoreStp)
        Return LowVoltRestoreVal
    End Function

    Public Sub SaveLowVoltRestore(Str As String, None As Boolean)
        Dim LowVoltRestoreVal As Integer            'selected LowVoltRestore
        Dim LowVoltRestore(16) As Boolean           'string to hold LowVoltRestore
        Dim i, j, k As Short                        'index counters
        Select Case True
            ' If None is True, 0 is stored whatever Str holds.
            Case None
                LowVoltRestoreVal = 0
            Case Str = "None"
                LowVoltRestoreVal = 0
            Case Else
                ' Stored as volts / 0.15, rounded by CInt. For example, 3.30V is stored as 22.
                ' Codes above 31 do not fit the five bits.
                LowVoltRestoreVal = CInt(RVal(Trim(Str)) / LowVoltRestoreStp)
        End Select
        LowVoltRestore = Inttobin(LowVoltRestoreVal)                                         'get the LowVoltRestoreVal
        k = CShort(90 - 48 + PStart(PresetSelected))
        j = 0
        For i = 4 To 8
            PresetData(k, i) = LowVoltRestore(j)                                    'LowVoltRestoreVal
            j = CShort(j + 1)
        Next i
    End Sub

    Public Function LoadDischargeModeRange() As String()
        'This routine loads the discharge mode range variable
        Dim LoadDischargeModeRangeStr(1) As String      'return string array 
        LoadDischargeModeRangeStr(0) = DischargeMode0Str
        LoadDischargeModeRangeStr(1) = DischargeMode1Str
        Return LoadDischargeModeRangeStr
    End Function

    Public Function LoadDischargeModeText() As String
        'loads the text version of the discharge mode for the current selection
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadDischargeModeStr As String      'return string
        Dim DischargeModeVal As Single          'discharge mode value
        NewPresetOffset = CShort(90 - 48 + PStart(PresetSelected))
        LoadDischargeModeStr = ""
        j = 0
        DischargeModeVal = 0.0
        ' Three bits give codes 0 to 7. Only 0 and 1 have names.
        For i = 9 To 11
            If PresetData(NewPresetOffset, i) Then DischargeModeVal = CSng(DischargeModeVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Select Case True
            Case DischargeModeVal = 0.0
                LoadDischargeModeStr = DischargeMode0Str
            Case DischargeModeVal = 1.0
                LoadDischargeModeStr = DischargeMode1Str
            Case True
                LoadDischargeModeStr = "Unknown"
                ' A known mode leaves PresetErrorText as it was. Only this branch and the matching
                ' one in SaveDischargeMode write it.
                PresetErrorText = "Unknown Discharge Mode"
        End Select
        Return LoadDischargeModeStr
    End Function

    Public Function LoadDischargeModeVal(PNum As Short) As Integer
        'loads the value version of discharge mode for the current preset
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim DischargeModeVal As Integer         'Discharge mode value
        NewPresetOffset = CShort(90 - 48 + PStart(PNum))
        j = 0
        DischargeModeVal = 0
        For i = 9 To 11
            If PresetData(NewPresetOffset, i) Then DischargeModeVal = CInt(DischargeModeVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Return DischargeModeVal
    End Function

    Public Sub SaveDischargeMode(Str As String)
        'saves the text version of the discharge mode for the current selection
        Dim DischargeMode(16) As Boolean     'bit array to hold discharge mode
        Dim i, j, k As Short                'index counters
        Dim DischargeModeVal As Integer     'integer value of discharge mode
        Select Case True
            Case Str = DischargeMode0Str
                DischargeModeVal = 0
            Case Str = DischargeMode1Str
                DischargeModeVal = 1
            Case True
                ' Only the low three bits of &HF reach the preset, so 7 is stored.
                ' LoadDischargeModeText reads 7 back as "Unknown".
                DischargeModeVal = &HF
                PresetErrorText = "Unknown Discharge Mode"
        End Select
        DischargeMode = Inttobin(DischargeModeVal)                    'get the DischargeModeVal
        k = CShort(90 - 48 + PStart(PresetSelected))
        j = 0
        For i = 9 To 11
            PresetData(k, i) = DischargeMode(j)                       'DischargeMode
            j = CShort(j + 1)
        Next i
    End Sub

    Public Function LoadDischargeProfileRange() As String()
        'This routine loads the discharge Profile range variable
        Dim LoadDischargeProfileRangeStr(1) As String      'return string array 
        LoadDischargeProfileRangeStr(0) = DischargeProfile0Str
        LoadDischargeProfileRangeStr(1) = DischargeProfile1Str
        Return LoadDischargeProfileRangeStr
    End Function

    Public Function LoadDischargeProfileVal(PNum As Short) As Integer
        'loads the value version of discharge Profile for the current preset
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim DischargeProfileVal As Integer         'Discharge Profile value
        NewPresetOffset = CShort(93 - 48 + PStart(PNum))
        j = 0
        DischargeProfileVal = 0
        ' The profile is the single bit 14: 0 is constant current and 1 is constant power.
        For i = 14 To 14
            If PresetData(NewPresetOffset, i) Then DischargeProfileVal = CInt(DischargeProfileVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Return DischargeProfileVal
    End Function

    Public Function LoadDischargeProfileText() As String
        'loads the text version of the discharge Profile for the current selection
        Dim NewPresetOffset As Short            'index to data array
        Dim i, j As Short                       'index counters
        Dim LoadDischargeProfileStr As String      'return string
        Dim DischargeProfileVal As Single          'discharge Profile value
        NewPresetOffset = CShort(93 - 48 + PStart(PresetSelected))
        LoadDischargeProfileStr = ""
        j = 0
        DischargeProfileVal = 0.0
        For i = 14 To 14
            If PresetData(NewPresetOffset, i) Then DischargeProfileVal = CSng(DischargeProfileVal + 2 ^ j)
            j = CShort(j + 1)
        Next i
        Select Case True
            Case DischargeProfileVal = 0.0
                LoadDischargeProfileStr = DischargeProfile0Str
            Case DischargeProfileVal = 1.0
                LoadDischargeProfileStr = DischargeProfile1Str
            Case True
                LoadDischargeProfileStr = "Unknown"
                PresetErrorText = "Unknown Discharge Profile"
        End Select
        Return LoadDischargeProfileStr
    End Function

    Public Sub SaveDischargeProfile(Str As String)
        'saves the text version of the discharge Profile for the current selection
        Dim DischargeProfile(16) As Boolean     'bit array to hold discharge Profile
        Dim i, j, k As Short                'index counters
        Dim DischargeProfileVal As Integer     'integer value of discharge Profile
        Select Case True
            Case Str = DischargeProfile0Str
                DischargeProfileVal = 0
            Case Str = DischargeProfile1Str
                DischargeProfileVal = 1
            Case True
                ' Unrecognised text is stored as constant current, and the error text is set.
                DischargeProfileVal = 0
                PresetErrorText = "Unknown Discharge Profile"
        End Select
        DischargeProfile = Inttobin(DischargeProfileVal)                    'get the DischargeProfileVal
        k = CShort(93 - 48 + PStart(PresetSelected))
        j = 0
        For i = 14 To 14
            PresetData(k, i) = DischargeProfile(j)                       'DischargeProfile
            j = CShort(j + 1)
        Next i
    End Sub

    Public Function LoadScreenHideRange() As String()
        'This routine loads the screen hide range variable.
        Dim LoadScreenHideRangeStr(1) As String

        LoadScreenHideRangeStr(0) = "Show"
        LoadScreenHideRangeStr(1) = "Hide"

        Return LoadScreenHideRangeStr

    End Function

End Class
