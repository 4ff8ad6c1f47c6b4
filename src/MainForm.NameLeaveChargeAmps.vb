' Links the form's preset-name boxes, the checksum refresh and four encoded preset settings to the
' bit table PresetData. Leave handlers send each box's text to SavePresetNameL1 with a fixed
' preset index. The other members decode or encode optimization, power mode, auto rate and charge
' current as small unsigned numbers, each held in a fixed run of Boolean columns. The row is found
' as PStart of a preset plus a fixed offset. Range functions build the choice lists, Text
' functions decode the selected preset for display, and Save procedures write the bits back;
' unknown values are reported through PresetErrorText.
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO.File
Imports NordaVo.LanguageClass
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Boxes 15 to 25 pass their own number as the preset index, so box N saves to preset N.
    ''' </summary>
    Private Sub Preset15NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset15NameL1.Leave
        SavePresetNameL1(15, Preset15NameL1.Text)
    End Sub

    Private Sub Preset16NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset16NameL1.Leave
        SavePresetNameL1(16, Preset16NameL1.Text)
    End Sub

    Private Sub Preset17NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset17NameL1.Leave
        SavePresetNameL1(17, Preset17NameL1.Text)
    End Sub

    Private Sub Preset18NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset18NameL1.Leave
        SavePresetNameL1(18, Preset18NameL1.Text)
    End Sub

    Private Sub Preset19NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset19NameL1.Leave
        SavePresetNameL1(19, Preset19NameL1.Text)
    End Sub

    Private Sub Preset20NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset20NameL1.Leave
        SavePresetNameL1(20, Preset20NameL1.Text)
    End Sub

    Private Sub Preset21NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset21NameL1.Leave
        SavePresetNameL1(21, Preset21NameL1.Text)
    End Sub

    Private Sub Preset22NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset22NameL1.Leave
        SavePresetNameL1(22, Preset22NameL1.Text)
    End Sub

    Private Sub Preset23NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset23NameL1.Leave
        SavePresetNameL1(23, Preset23NameL1.Text)
    End Sub

    Private Sub Preset24NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset24NameL1.Leave
        SavePresetNameL1(24, Preset24NameL1.Text)
    End Sub

    Private Sub Preset25NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset25NameL1.Leave
        SavePresetNameL1(25, Preset25NameL1.Text)
    End Sub

    ''' <summary>
    ''' The T boxes continue the numbering with an offset of 25: T1 saves to preset 26, and T50
    ''' below saves to preset 75. This is the same upper bound that SaveAllChecksums walks.
    ''' </summary>
    Private Sub PresetT1NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1NameL1.Leave
        SavePresetNameL1(26, PresetT1NameL1.Text)
    End Sub

    Private Sub PresetT2NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2NameL1.Leave
        SavePresetNameL1(27, PresetT2NameL1.Text)
    End Sub

    Private Sub PresetT3NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3NameL1.Leave
        SavePresetNameL1(28, PresetT3NameL1.Text)
    End Sub

    Private Sub PresetT4NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4NameL1.Leave
        SavePresetNameL1(29, PresetT4NameL1.Text)
    End Sub

    Private Sub PresetT5NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5NameL1.Leave
        SavePresetNameL1(30, PresetT5NameL1.Text)
    End Sub

    Private Sub PresetT6NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6NameL1.Leave
        SavePresetNameL1(31, PresetT6NameL1.Text)
    End Sub

    Private Sub PresetT7NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7NameL1.Leave
        SavePresetNameL1(32, PresetT7NameL1.Text)
    End Sub

    Private Sub PresetT8NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8NameL1.Leave
        SavePresetNameL1(33, PresetT8NameL1.Text)
    End Sub

    Private Sub PresetT9NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9NameL1.Leave
        SavePresetNameL1(34, PresetT9NameL1.Text)
    End Sub

    Private Sub PresetT10NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10NameL1.Leave
        SavePresetNameL1(35, PresetT10NameL1.Text)
    End Sub

    Private Sub PresetT11NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11NameL1.Leave
        SavePresetNameL1(36, PresetT11NameL1.Text)
    End Sub

    Private Sub PresetT12NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12NameL1.Leave
        SavePresetNameL1(37, PresetT12NameL1.Text)
    End Sub

    Private Sub PresetT13NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13NameL1.Leave
        SavePresetNameL1(38, PresetT13NameL1.Text)
    End Sub

    Private Sub PresetT14NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14NameL1.Leave
        SavePresetNameL1(39, PresetT14NameL1.Text)
    End Sub

    Private Sub PresetT15NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15NameL1.Leave
        SavePresetNameL1(40, PresetT15NameL1.Text)
    End Sub

    Private Sub PresetT16NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16NameL1.Leave
        SavePresetNameL1(41, PresetT16NameL1.Text)
    End Sub

    Private Sub PresetT17NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17NameL1.Leave
        SavePresetNameL1(42, PresetT17NameL1.Text)
    End Sub

    Private Sub PresetT18NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18NameL1.Leave
        SavePresetNameL1(43, PresetT18NameL1.Text)
    End Sub

    Private Sub PresetT19NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19NameL1.Leave
        SavePresetNameL1(44, PresetT19NameL1.Text)
    End Sub

    Private Sub PresetT20NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT20NameL1.Leave
        SavePresetNameL1(45, PresetT20NameL1.Text)
    End Sub

    Private Sub PresetT21NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT21NameL1.Leave
        SavePresetNameL1(46, PresetT21NameL1.Text)
    End Sub

    Private Sub PresetT22NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT22NameL1.Leave
        SavePresetNameL1(47, PresetT22NameL1.Text)
    End Sub

    Private Sub PresetT23NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT23NameL1.Leave
        SavePresetNameL1(48, PresetT23NameL1.Text)
    End Sub

    Private Sub PresetT24NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT24NameL1.Leave
        SavePresetNameL1(49, PresetT24NameL1.Text)
    End Sub

    Private Sub PresetT25NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT25NameL1.Leave
        SavePresetNameL1(50, PresetT25NameL1.Text)
    End Sub

    Private Sub PresetT26NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT26NameL1.Leave
        SavePresetNameL1(51, PresetT26NameL1.Text)
    End Sub

    Private Sub PresetT27NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT27NameL1.Leave
        SavePresetNameL1(52, PresetT27NameL1.Text)
    End Sub

    Private Sub PresetT28NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT28NameL1.Leave
        SavePresetNameL1(53, PresetT28NameL1.Text)
    End Sub

    Private Sub PresetT29NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT29NameL1.Leave
        SavePresetNameL1(54, PresetT29NameL1.Text)
    End Sub

    Private Sub PresetT30NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT30NameL1.Leave
        SavePresetNameL1(55, PresetT30NameL1.Text)
    End Sub

    Private Sub PresetT31NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT31NameL1.Leave
        SavePresetNameL1(56, PresetT31NameL1.Text)
    End Sub

    Private Sub PresetT32NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT32NameL1.Leave
        SavePresetNameL1(57, PresetT32NameL1.Text)
    End Sub

    Private Sub PresetT33NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT33NameL1.Leave
        SavePresetNameL1(58, PresetT33NameL1.Text)
    End Sub

    Private Sub PresetT34NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT34NameL1.Leave
        SavePresetNameL1(59, PresetT34NameL1.Text)
    End Sub

    Private Sub PresetT35NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT35NameL1.Leave
        SavePresetNameL1(60, PresetT35NameL1.Text)
    End Sub

    Private Sub PresetT36NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT36NameL1.Leave
        SavePresetNameL1(61, PresetT36NameL1.Text)
    End Sub

    Private Sub PresetT37NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT37NameL1.Leave
        SavePresetNameL1(62, PresetT37NameL1.Text)
    End Sub

    Private Sub PresetT38NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT38NameL1.Leave
        SavePresetNameL1(63, PresetT38NameL1.Text)
    End Sub

    Private Sub PresetT39NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT39NameL1.Leave
        SavePresetNameL1(64, PresetT39NameL1.Text)
    End Sub

    Private Sub PresetT40NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT40NameL1.Leave
        SavePresetNameL1(65, PresetT40NameL1.Text)
    End Sub

    Private Sub PresetT41NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT41NameL1.Leave
        SavePresetNameL1(66, PresetT41NameL1.Text)
    End Sub

    Private Sub PresetT42NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT42NameL1.Leave
        SavePresetNameL1(67, PresetT42NameL1.Text)
    End Sub

    Private Sub PresetT43NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT43NameL1.Leave
        SavePresetNameL1(68, PresetT43NameL1.Text)
    End Sub

    Private Sub PresetT44NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT44NameL1.Leave
        SavePresetNameL1(69, PresetT44NameL1.Text)
    End Sub

    Private Sub PresetT45NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT45NameL1.Leave
        SavePresetNameL1(70, PresetT45NameL1.Text)
    End Sub

    Private Sub PresetT46NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT46NameL1.Leave
        SavePresetNameL1(71, PresetT46NameL1.Text)
    End Sub

    Private Sub PresetT47NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT47NameL1.Leave
        SavePresetNameL1(72, PresetT47NameL1.Text)
    End Sub

    Private Sub PresetT48NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT48NameL1.Leave
        SavePresetNameL1(73, PresetT48NameL1.Text)
    End Sub

    Private Sub PresetT49NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT49NameL1.Leave
        SavePresetNameL1(74, PresetT49NameL1.Text)
    End Sub

    Private Sub PresetT50NameL1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT50NameL1.Leave
        SavePresetNameL1(75, PresetT50NameL1.Text)
    End Sub

    ''' <summary>
    ''' Recomputes and stores the checksum of each of presets 1 to 75, then refreshes the segment
    ''' checksums. It should run after PresetData changes, so that the stored checksums match the
    ''' bits.
    ''' </summary>
    Public Sub SaveAllChecksums()
        For TablePNum As Short = 1 To 75
            SaveChecksum(TablePNum, CalcPresetChecksum(TablePNum, False))
        Next
        SaveSegmentsChecksums()
    End Sub

#Region "Optimization"
    ''' <summary>
    ''' The six labels sit in code order, so a label's index is the 4-bit value that
    ''' SaveOptimization writes for it.
    ''' </summary>
    Public Function LoadOptimizationRange() As String()
        Dim OptimizationRange(5) As String
        OptimizationRange(0) = Optimization0Str
        OptimizationRange(1) = Optimization1Str
        OptimizationRange(2) = Optimization2Str
        OptimizationRange(3) = Optimization3Str
        OptimizationRange(4) = Optimization4Str
        OptimizationRange(5) = Optimization5Str

        Return OptimizationRange
    End Function
    ''' <summary>
    ''' Decodes the optimization of the selected preset from columns 6 to 9 of row PStart + 41, with
    ''' column 6 as the lowest bit.
    ''' </summary>
    Public Function LoadOptimizationText() As String
        Dim TablePNum As Short
        Dim s As String
        Dim TempVal As Single
        Dim bitcnt, f As Short
        Dim Chk1 As Boolean

        TablePNum = CShort(41 + PStart(PresetSelected))
        s = ""
        bitcnt = 0
        TempVal = 0
        ' Column f adds 2^(f-6) when set. With columns 6 and 8 set, the result is 1 + 4 = 5, which
        ' gives Optimization5Str.
        For f = 6 To 9
            Chk1 = PresetData(TablePNum, f)
            If Chk1 Then TempVal = CSng(TempVal + 2 ^ (bitcnt))
            bitcnt += CShort(1)
        Next

        Select Case True
            Case TempVal = 0
                s = Optimization0Str
            Case TempVal = 1
                s = Optimization1Str
            Case TempVal = 2
                s = Optimization2Str
            Case TempVal = 3
                s = Optimization3Str
            Case TempVal = 4
                s = Optimization4Str
            Case TempVal = 5
                s = Optimization5Str
            ' Codes 6 to 15 have no label. The function returns "Unknown" and records the error
            ' instead of failing.
            Case Else
                s = "Unknown"
                PresetErrorText = "Unknown Optimization"
        End Select

        Return s

    End Function

    ''' <summary>
    ''' Maps a label back to its code 0 to 5 and writes it into columns 6 to 9 of the selected
    ''' preset.
    ''' </summary>
    Public Sub SaveOptimization(ByVal Str As String)
        Dim bins(16) As Boolean
        Dim temp As Integer
        Dim TablePNum As Short
        Dim f, bitcnt As Short

        Select Case True
            Case Str = Optimization0Str
                temp = 0
            Case Str = Optimization1Str
                temp = 1
            Case Str = Optimization2Str
                temp = 2
            Case Str = Optimization3Str
                temp = 3
            Case Str = Optimization4Str
                temp = 4
            Case Str = Optimization5Str
                temp = 5
            ' An unmatched label stores 15. Read with the same bit order, 15 sets all four columns
            ' and decodes as "Unknown" again.
            Case Else
                temp = 15
                PresetErrorText = "Unknown Optimization"
        End Select

        bins = Module1.Inttobin(temp)

        TablePNum = CShort(41 + PStart(PresetSelected))

        bitcnt = 0
        ' bins(0) goes to column 6, the column the loader treats as 2^0. A clean round trip relies
        ' on Inttobin putting the lowest bit at index 0.
        For f = 6 To 9
            PresetData(TablePNum, f) = bins(bitcnt)
            bitcnt += CShort(1)
        Next
    End Sub
#End Region

#Region "Power Mode"
    ''' <summary>
    ''' The three labels sit in code order, so index k is stored as power-mode code k.
    ''' </summary>
    Public Function LoadPowerModeRange() As String()
        Dim PowerModeRange(2) As String
        PowerModeRange(0) = PowerMode0Str
        PowerModeRange(1) = PowerMode1Str
        PowerModeRange(2) = PowerMode2Str
        Return PowerModeRange
    End Function
    ''' <summary>
    ''' Decodes the selected preset's power mode from columns 0 to 3 of row PStart + 16. The same
    ''' row holds the charge-current code in columns 4 to 14.
    ''' </summary>
    Public Function LoadPowerModeText() As String
        Dim TablePNum As Short
        Dim s As String
        Dim PowerMode As Short
        Dim Temp As Boolean
        Dim TempVal As Single
        Dim bitcnt As Short

        TablePNum = CShort(16 + PStart(PresetSelected))
        s = ""
        bitcnt = 0
        TempVal = 0
        For PowerMode = 0 To 3
            Temp = PresetData(TablePNum, PowerMode)
            If Temp Then TempVal = CSng(TempVal + 2 ^ (bitcnt))
            bitcnt += 1S
        Next

        ' Only codes 0 to 2 have labels. Codes 3 to 15 return "Unknown" and set PresetErrorText.
        Select Case True
            Case TempVal = 0
                s = PowerMode0Str
            Case TempVal = 1
                s = PowerMode1Str
            Case TempVal = 2
                s = PowerMode2Str
            Case Else
                s = "Unknown"
                PresetErrorText = "Unknown Power Mode"

        End Select

        Return s
    End Function
    ''' <summary>
    ''' Returns the raw power-mode code, from 0 to 15, for any preset PNum, not just the selected
    ''' one. Unlabelled codes are not checked here.
    ''' </summary>
    Public Function LoadPowerModeVal(ByVal PNum As Short) As Integer
        Dim TablePNum As Short
        Dim PowerMode As Short
        Dim Temp As Boolean
        Dim TempInt As Integer
        Dim bitcnt As Short

        TablePNum = CShort(16 + PStart(PNum))
        bitcnt = 0
        TempInt = 0
        For PowerMode = 0 To 3
            Temp = PresetData(TablePNum, PowerMode)
            If Temp Then TempInt = CInt(TempInt + 2 ^ (bitcnt))
            bitcnt += 1S
        Next

        Return TempInt
    End Function


    ''' <summary>
    ''' None forces code 0, the same code as PowerMode0Str. An unmatched label stores 7, which
    ''' LoadPowerModeText later reports as "Unknown". The write always targets PresetSelected.
    ''' </summary>
    Public Sub SavePowerMode(ByVal Str As String, ByVal None As Boolean)
        Dim bins(16) As Boolean
        Dim temp As Integer
        Dim TablePNum, bitcnt, PowerMode As Short

        Select Case True

            Case None
                temp = 0
            Case Str = PowerMode0Str
                temp = CInt(0)
            Case Str = PowerMode1Str
                temp = CInt(1)
            Case Str = PowerMode2Str
                temp = CInt(2)
            Case Else
                temp = 7
                PresetErrorText = "Unknown Power Mode"

        End Select

        bins = Module1.Inttobin(temp)

        TablePNum = CShort(16 + PStart(PresetSelected))

        bitcnt = 0
        For PowerMode = 0 To 3
            ' Column PowerMode receives bins(PowerMode), the mirror of the loader's 2^bitcnt
            ' weighting.
            PresetData(TablePNum, PowerMode) = bins(bitcnt)
            bitcnt += 1S
        Next


    End Sub
#End Region

#Region "Auto Charge Rate"
    ''' <summary>
    ''' Builds the auto-rate choices for preset PNum in whole steps. Index 0 is the zero label, and
    ''' index n is "n.0C" for each n up to that preset's maximum auto rate.
    ''' </summary>
    Public Function LoadAutoRenrafenRateRange(ByVal PNum As Short) As String()
        Dim AutoRenrafenRange() As String
        Dim i As Short
        Dim TempVal As Single
        Dim MaxAutoChrRateVal As Single

        ReDim AutoRenrafenRange(2)

        TempVal = CSng(0)

        MaxAutoChrRateVal = LoadMaxAutoRenrafenRateVal(PNum)
        ' Raised to at least 1 so the list always offers 1.0C besides AutoRenrafenRate0Str. A maximum
        ' of 3 gives AutoRenrafenRate0Str, 1.0C, 2.0C and 3.0C.
        If MaxAutoChrRateVal < CSng(1) Then MaxAutoChrRateVal = CSng(1)

        i = 0S
        ' Sixteen passes test 0 to 15, so the list never goes past 15.0C, the largest value the
        ' 4-bit field can hold. The 0.0001 margins absorb Single rounding at the bounds. With a
        ' maximum of 2.5, the passes keep 0, 1 and 2.
        For cnt As Short = 1 To 16
            If TempVal >= -0.0001 And TempVal <= MaxAutoChrRateVal + 0.0001 Then
                ' Each kept value grows the array by exactly one slot, so its final length equals
                ' the number of entries, not the initial size of 3.
                ReDim Preserve AutoRenrafenRange(i)
                ' Index 0 is the zero rate, labelled AutoRenrafenRate0Str to match LoadAutoRenrafenRateText.
                If i = 0 Then
                    AutoRenrafenRange(i) = AutoRenrafenRate0Str
                Else
                    AutoRenrafenRange(i) = Format(TempVal, "0.0C")
                End If
                i += 1S

            End If
            TempVal += 1
        Next
        Return AutoRenrafenRange
    End Function

    ''' <summary>
    ''' Decodes the selected preset's auto rate from columns 12 to 15 of row PStart, with column 12
    ''' as the lowest bit.
    ''' </summary>
    Public Function LoadAutoRenrafenRateText() As String
        Dim bitcnt, TablePNum As Short
        Dim s As String
        Dim AutoRenrafenRate As Short
        Dim Temp As Boolean
        Dim TempVal As Single

        TablePNum = CShort(0 + PStart(PresetSelected))
        s = ""
        bitcnt = 0
        TempVal = 0
        For AutoRenrafenRate = 12 To 15
            Temp = PresetData(TablePNum, AutoRenrafenRate)
            If Temp Then TempVal = CSng(TempVal + 2 ^ (bitcnt))
            bitcnt += 1S
        Next

        ' The offset of 0 and scale of 1 leave the code unchanged, so the stored code is the rate
        ' itself. Columns 12 and 13 set give 3, shown as "3.0C".
        TempVal = (TempVal - 0.0F) * 1.0F
        ' Zero means no automatic rate and shows AutoRenrafenRate0Str instead of 0.0C.
        If TempVal = 0 Then
            s = AutoRenrafenRate0Str
        Else
            s = Format(TempVal, "0.0C")

        End If
        Return s
    End Function
    ''' <summary>
    ''' Returns the same 4-bit code as an Integer for any preset. LoadChargeAmpsText uses a non-zero
    ''' result to switch to C-rate display.
    ''' </summary>
    Public Function LoadAutoRenrafenRateVal(ByVal PNum As Short) As Integer
        Dim bitcnt, TablePNum As Short
        Dim AutoRenrafenRate As Short
        Dim Temp As Boolean
        Dim TempVal As Integer

        TablePNum = CShort(0 + PStart(PNum))
        bitcnt = 0
        TempVal = 0
        For AutoRenrafenRate = 12 To 15
            Temp = PresetData(TablePNum, AutoRenrafenRate)
            If Temp Then TempVal = CInt(TempVal + 2 ^ (bitcnt))
            bitcnt += 1S
        Next

        TempVal = CInt((TempVal - 0.0F) * 1.0F)

        Return TempVal
    End Function

    ''' <summary>
    ''' Unlike the other Save procedures, this one writes to preset PNum rather than PresetSelected.
    ''' None and the literal "0.0C" both store 0.
    ''' </summary>
    Public Sub SaveAutoRenrafenRate(ByVal PNum As Short, ByVal Str As String, ByVal None As Boolean)
        Dim bins(16) As Boolean
        Dim temp As Integer
        Dim TablePNum, AutoRenrafenRate, bitcnt As Short

        Select Case True
            Case None
                temp = 0

            Case Str = "0.0C"
                temp = 0

            Case Else

                ' Any other text is parsed by RVal after trimming. CInt rounds the number to the
                ' nearest whole rate, so "2.0C" stores 2.
                temp = CInt(RVal(Trim(Str)) / 1)

        End Select

        bins = Inttobin(temp)

        TablePNum = CShort(0 + PStart(PNum))

        bitcnt = 0
        ' Only bins(0) to bins(3) are kept, so the stored rate covers 0 to 15. The columns are the
        ' same 12 to 15 that the loaders read.
        For AutoRenrafenRate = 12 To 15
            PresetData(TablePNum, AutoRenrafenRate) = bins(bitcnt)
            bitcnt += 1S
        Next

    End Sub
#End Region

#Region "Charge Amps"
    ''' <summary>
    ''' Builds one combined list for preset PNum: C-rate entries first, then fixed current steps in
    ''' milliamps and amps. The list is built up to that preset's maximum current.
    ''' </summary>
    Public Function LoadChargeAmpsRange(ByVal PNum As Short) As String()
        Dim RenrafenAmpsRange() As String
        Dim i As Short
        Dim TempVal As Single
        Dim MaxAutoChrRateVal, MaxAmpsVal As Single

        ReDim RenrafenAmpsRange(0)

        TempVal = CSng(1)

        MaxAutoChrRateVal = LoadMaxAutoRenrafenRateVal(PNum)

        'AutoRenrafenRates
        i = 0
        ' C-rate entries come first, from 1.0C up to the preset's maximum auto rate. Unlike
        ' LoadAutoRenrafenRateRange, the maximum is not raised to 1, so a maximum below 1 yields no C
        ' entries.
        For cnt As Short = 1 To 16
            If TempVal >= -0.0001 And TempVal <= MaxAutoChrRateVal + 0.0001 Then
                ReDim Preserve RenrafenAmpsRange(i)
                RenrafenAmpsRange(i) = Format(TempVal, "0.0C")
                i += 1S
            End If
            TempVal += 1
        Next

        ' The current pass mirrors the 11-bit code used by LoadChargeAmpsText. Each of the 2048
        ' passes is one code: 0 to 199 in 5 mA steps, then 0.05 A steps from 1 A. The last pass is
        ' about 93.35 A.
        TempVal = CSng(0)
        MaxAmpsVal = LoadMaxAmpsVal(PNum)
        ' Raising the maximum to 1 makes sure every sub-ampere step and the 1.00A entry are always
        ' offered.
        If MaxAmpsVal < CSng(1) Then MaxAmpsVal = CSng(1)

        For cnt As Short = 1 To 2048
            ' The 0.0099 floor skips codes 0 and 1, so the first current entry is 10mA. A maximum
            ' of 1.1 ends the list with 1.00A, 1.05A and 1.10A.
            If TempVal >= 0.009899999776482583 And TempVal <= MaxAmpsVal + 0.0001 Then
                ReDim Preserve RenrafenAmpsRange(i)
                ' Values below 1 A are shown as whole milliamps, for example 0.5 becomes "500mA".
                ' The 0.99999 bound keeps Single error from showing 1 A as "1000mA".
                If TempVal < 0.99999 Then
                    RenrafenAmpsRange(i) = Format(TempVal * CSng(1000), "0mA")
                Else
                    RenrafenAmpsRange(i) = Format(TempVal, "0.00A")
                End If
                i += 1S
            End If
            ' The step size switches at the same bound as the format, so the 5 mA grid ends at
            ' 995mA and 0.05 A steps start at 1.00A.
            If TempVal < 0.99999 Then
                TempVal += CSng(0.005)
            Else
                TempVal += CSng(0.05)
            End If

        Next

        Return RenrafenAmpsRange
    End Function

    ''' <summary>
    ''' If the selected preset has a non-zero auto rate, the C-rate text wins. Otherwise the current
    ''' is decoded from columns 4 to 14 of row PStart + 16 as an 11-bit code, 0 to 2047.
    ''' </summary>
    Public Function LoadChargeAmpsText() As String
        Dim bitcnt, TablePNum, ChargeAmps As Short
        Dim s As String
        Dim Temp As Boolean
        Dim TempVal As Single

        TablePNum = CShort(16 + PStart(PresetSelected))
        s = ""

        If LoadAutoRenrafenRateVal(PresetSelected) <> 0 Then
            s = LoadAutoRenrafenRateText()

        Else

            bitcnt = 0
            TempVal = 0
            For ChargeAmps = 4 To 14
                Temp = PresetData(TablePNum, ChargeAmps)
                If Temp Then TempVal = CSng(TempVal + 2 ^ (bitcnt))
                bitcnt += 1S
            Next

            'Select is here in case changes are made.  If none of the selects are satisfied instantly the code for "Case Else" is executed

            Select Case True
                ' Codes below 200 are 5 mA each, so code 100 gives 0.5 A and shows as "500mA".
                Case TempVal < 200
                    TempVal = (TempVal - 0.0F) * CSng(0.005)
                    s = Format(TempVal * CSng(1000), "0mA")

                ' From code 200 up, each step is 0.05 A above 1 A. Code 220 gives 1 + 20 × 0.05 =
                ' 2.00A, and code 2047 gives 93.35A.
                Case Else
                    TempVal = CSng(1) + ((TempVal - CSng(200)) * CSng(0.05))
                    s = Format(TempVal, "0.00A")

            End Select
        End If

        Return s

    End Function
    ''' <summary>
    ''' Returns the charge current of preset PNum in milliamps, using the same two-slope code as
    ''' LoadChargeAmpsText. The auto rate is not consulted here.
    ''' </summary>
    Public Function LoadChargeAmpsVal(ByVal PNum As Short) As Single
        Dim bitcnt, TablePNum, ChargeAmps As Short
        Dim Temp As Boolean
        Dim TempVal As Single

        TablePNum = CShort(16 + PStart(PNum))
        bitcnt = 0
        TempVal = 0
        For ChargeAmps = 4 To 14
            Temp = PresetData(TablePNum, ChargeAmps)
            If Temp Then TempVal = CSng(TempVal + 2 ^ (bitcnt))
            bitcnt += 1S
        Next


        ' Below 200 the result is code × 5 mA, so code 100 gives 500.
        Select Case True
            Case TempVal < 200
                TempVal -= 0
                TempVal *= CSng(0.005)
                TempVal *= CSng(1000)
            ' From code 200 up, the result is 1000 + (code − 200) × 50 mA, so code 220 gives 2000.
            Case True
                TempVal = CSng(1000) + ((TempVal - CSng(200)) * CSng(0.05) * 1000)
        End Select
        Return TempVal
    End Function


#End Region

End Class
