' Packs and unpacks per-preset screen and charging settings in the shared PresetData bit table,
' where each preset's words begin at PStart(PNum) and each setting is a bit field at a fixed word
' and bit range, weighted from its lowest bit up. Settings follow one pattern: a Range function
' fills a selector list, a Text function decodes the stored bits into one of those entries, a Val
' function returns the raw number, and Save routines encode a choice or number back into the same
' bits through Inttobin. Screen slots are 5-bit fields laid end to end from word 20, located by
' ScreenAddress, and a slot may straddle two words. Some Text and Save routines act on the preset
' in PresetSelected rather than a passed preset number. Unrecognised stored codes or selections
' set PresetErrorText and fall back to a default value instead of stopping.
Partial Public Class MainForm
    Inherits Form

#Region "Screen Hide"
    ''' <summary>
    ''' Decodes the one-bit screen-hide flag in preset word 47 at bit ScreenHideMSB; a clear bit
    ''' reads as "Show" and a set bit as "Hide".
    ''' </summary>
    Public Function LoadScreenHideText(ByVal PNum As Short, ByVal ScreenHideMSB As Short) As String
        Dim j As Short   ' looping variable
        Dim Temp As String = ""
        Dim Page As Short = 47 + PStart(PNum)
        Dim bnum As Short = 0
        Dim num As Single = 0.0

        ' The MSB - width + 1 To MSB loop form, here with width 1, visits only bit ScreenHideMSB;
        ' each visited bit adds 2^bnum, lowest bit first, the order the Save routines write in.
        For j = ScreenHideMSB - 1 + 1 To ScreenHideMSB
            If PresetData(Page, j) = True Then num = num + 2 ^ bnum
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : Temp = "Show"
            Case num = 1 : Temp = "Hide"
            Case Else : Temp = "Unknown" : PresetErrorText = "Unknown Screen Show"
        End Select

        Return Temp
    End Function

    ''' <summary>
    ''' Returns the raw flag, 0 or 1, from the same bit LoadScreenHideText reads.
    ''' </summary>
    Public Function LoadScreenHideVal(ByVal PNum As Short, ByVal ScreenHideMSB As Short) As Integer
        Dim j As Short      'looping variable
        Dim Page As Short = 47 + PStart(PNum)
        Dim bnum As Short = 0
        Dim Size As Integer = 0

        For j = ScreenHideMSB - 1 + 1 To ScreenHideMSB
            If PresetData(Page, j) = True Then _
             Size = Size + 2 ^ bnum
            bnum = bnum + 1
        Next

        Return Size
    End Function

    ''' <summary>
    ''' Encodes "Show" as 0 and "Hide" as 1 into the hide bit; any other string stores 0, which
    ''' reads back as "Show", and records an error text.
    ''' </summary>
    Public Sub SaveScreenHide(ByVal Str As String, ByVal PNum As Short, ByVal ScreenHideMSB As Short)
        Dim num As Integer
        Dim MyBin(16) As Boolean
        Dim bnum, j As Short
        Dim Page As Short = 47 + PStart(PNum)

        Select Case True
            Case Str = "Show" : num = 0
            Case Str = "Hide" : num = 1
            Case Else : num = 0 : PresetErrorText = "Unknown Screen Show"
        End Select

        ' Only MyBin(0) is copied out, because the field is one bit wide.
        MyBin = Inttobin(num)
        bnum = 0
        For j = ScreenHideMSB - 1 + 1 To ScreenHideMSB
            PresetData(Page, j) = MyBin(bnum)
            bnum = bnum + 1
        Next
    End Sub

    ''' <summary>
    ''' Stores a raw value into the hide bit; only MyBin(0) reaches PresetData, so any higher bits
    ''' of X are dropped.
    ''' </summary>
    Public Sub SaveScreenHideVal(ByVal X As Short, ByVal PNum As Short, ByVal ScreenHideMSB As Short)
        Dim MyBin(16) As Boolean
        Dim Page As Short = 47 + PStart(PNum)
        Dim bnum, j As Short

        MyBin = Inttobin(X)
        bnum = 0
        For j = ScreenHideMSB - 1 + 1 To ScreenHideMSB
            PresetData(Page, j) = MyBin(bnum)
            bnum = bnum + 1
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Locates screen slot ScreenNum: slots take 5 bits each from bit 0 of word 20, FWord is the
    ''' slot's word offset within the preset and MSB its top bit there. Example: slot 3 gives bit
    ''' 3*5+4 = 19, word 20 + 1 = 21, MSB 19 - 16 = 3, so the slot covers bits -1 to 3, where -1
    ''' means bit 15 of word 20.
    ''' </summary>
    Public Sub ScreenAddress(ByRef FWord As Short, ByRef MSB As Short, ByVal ScreenNum As Short)
        Dim BitNum, WordNum As Short
        BitNum = 0 : WordNum = 0
        BitNum = ScreenNum * 5 + 4
        ' Int floors the quotient, so bit positions 0-15 fall in word offset 0, 16-31 in offset 1,
        ' and so on.
        WordNum = Int(BitNum / 16)
        BitNum = BitNum - WordNum * 16 ' starting setting 1 bit
        FWord = 20 + WordNum
        MSB = BitNum
    End Sub

    ''' <summary>
    ''' Returns a 10-character suffix for a screen's first line, the tag or 10 spaces, so tagged and
    ''' untagged entries keep the same width.
    ''' </summary>
    Public Function PrintSafetyScreenL1(ByVal ListIndex As Short) As String
        PrintSafetyScreenL1 = Space(10)
        If (IsSafetyScreen(ListIndex) = True) Then PrintSafetyScreenL1 = "  (Safety)"
    End Function


    ''' <summary>
    ''' Second-line counterpart of PrintSafetyScreenL1, so a safety screen's two lines end in
    ''' "(Safety)" and "(Screen)".
    ''' </summary>
    Public Function PrintSafetyScreenL2(ByVal ListIndex As Short) As String
        PrintSafetyScreenL2 = Space(10)
        If (IsSafetyScreen(ListIndex) = True) Then PrintSafetyScreenL2 = "  (Screen)"
    End Function

    ''' <summary>
    ''' Builds the screen selector list: 15 screens of three entries each (two preview lines and a
    ''' blank spacer), so entry index / 3 is the screen value that SaveScreenIndex stores and
    ''' IsSafetyScreen checks. Entries 0 and 1 stand for value 0, an empty slot.
    ''' </summary>
    Public Function LoadScreenRange() As String()
        Dim ScreenList(44) As String

        ScreenList(0) = "-----EMPTY------" + PrintSafetyScreenL1(0)
        ScreenList(1) = "-----EMPTY------" + PrintSafetyScreenL2(1)
        ScreenList(2) = ""

        ScreenList(3) = LCD1L1Str + PrintSafetyScreenL1(3)
        ScreenList(4) = LCD1L2Str + PrintSafetyScreenL2(4)
        ScreenList(5) = ""

        ScreenList(6) = LCD2L1Str + PrintSafetyScreenL1(6)
        ScreenList(7) = LCD2L2Str + PrintSafetyScreenL2(7)
        ScreenList(8) = ""

        ScreenList(9) = LCD3L1Str + PrintSafetyScreenL1(9)
        ScreenList(10) = LCD3L2Str + PrintSafetyScreenL2(10)
        ScreenList(11) = ""

        ScreenList(12) = LCD4L1Str + PrintSafetyScreenL1(12)
        ScreenList(13) = LCD4L2Str + PrintSafetyScreenL2(13)
        ScreenList(14) = ""


        ScreenList(15) = LCD5L1Str + PrintSafetyScreenL1(15)
        ScreenList(16) = "Enter to Confirm" + PrintSafetyScreenL2(16)
        ScreenList(17) = ""

        ScreenList(18) = LCD6L1Str + PrintSafetyScreenL1(18)
        ScreenList(19) = "Enter to Confirm" + PrintSafetyScreenL2(19)
        ScreenList(20) = ""

        ScreenList(21) = LCD7L1Str + PrintSafetyScreenL1(21)
        ScreenList(22) = LCD7L2Str + PrintSafetyScreenL2(22)
        ScreenList(23) = ""

        ScreenList(24) = LCD8L1Str + PrintSafetyScreenL1(24)
        ScreenList(25) = LCD8L2Str + PrintSafetyScreenL2(25)
        ScreenList(26) = ""

        ScreenList(27) = LCD9L1Str + PrintSafetyScreenL1(27)
        ScreenList(28) = LCD9L2Str + PrintSafetyScreenL2(28)
        ScreenList(29) = ""

        ScreenList(30) = LCD10L1Str + PrintSafetyScreenL1(30)
        ScreenList(31) = LCD10L2Str + PrintSafetyScreenL2(31)
        ScreenList(32) = ""

        ScreenList(33) = LCD11L1Str + PrintSafetyScreenL1(33)
        ScreenList(34) = LCD11L2Str + PrintSafetyScreenL2(34)
        ScreenList(35) = ""

        ScreenList(36) = LCD12L1Str + PrintSafetyScreenL1(36)
        ScreenList(37) = LCD12L2Str + PrintSafetyScreenL2(37)
        ScreenList(38) = ""

        ScreenList(39) = LCD13L1Str + PrintSafetyScreenL1(39)
        ScreenList(40) = LCD13L2Str + PrintSafetyScreenL2(40)
        ScreenList(41) = ""

        ' Screen 14's preview uses literal text, the same lines case 14 of LoadScreenText returns.
        ScreenList(42) = "00% 00% 00% 00% " + PrintSafetyScreenL1(42)
        ScreenList(43) = "00% 00% 00% 00% " + PrintSafetyScreenL2(43)
        ScreenList(44) = ""

        Return ScreenList
    End Function

    ''' <summary>
    ''' Reads the 5-bit value in screen slot ScreenNum and returns its two-line preview; value 0 is
    ''' an empty slot and gives an empty string, 1-14 are known screens, and 15-31 give "Unknown
    ''' Screen" and set PresetErrorText.
    ''' </summary>
    Public Function LoadScreenText(ByVal PNum As Short, ByVal ScreenNum As Short) As String
        Dim BitWordStart, MSB As Short
        ScreenAddress(BitWordStart, MSB, ScreenNum)

        Dim j, bnum As Short   ' looping variables
        Dim Page As Short = BitWordStart + PStart(PNum)

        Dim Temp As String = ""
        bnum = 0
        Dim num As Single = 0.0

        ' Walks the slot's five bits from MSB - 4 up to MSB; a negative j is a bit borrowed from
        ' the top of the previous word, and j + 16 maps -1 to bit 15 of Page - 1. Example: slot 3
        ' (MSB 3) weighs word 20 bit 15 as 2^0, then word 21 bits 0-3 as 2^1 to 2^4.
        For j = MSB - 5 + 1 To MSB
            If j < 0 Then
                If PresetData(Page - 1, j + 16) Then num = num + 2 ^ bnum
            Else
                If PresetData(Page, j) = True Then num = num + 2 ^ bnum
            End If
            bnum = bnum + 1
        Next


        Select Case True
            Case num = 0 : Temp = ""
            Case num = 1 : Temp = "----Greeting----" + vbCrLf + "--Screen---V1.00"
            Case num = 2 : Temp = "  CHARGING  0S  " + vbCrLf + "Set 0.00A 0.000V"
            Case num = 3 : Temp = "CHEM +0.00A 0000" + vbCrLf + "0S  00:00 00.00V"
            Case num = 4 : Temp = "DC Power Supply " + vbCrLf + " 00.0V  @  00.0A"
            Case num = 5 : Temp = "CHEM  CHEM  CHEM" + vbCrLf + "Enter to Confirm"
            Case num = 6 : Temp = "Cell Count= 00S " + vbCrLf + "Enter to Confirm"
            Case num = 7 : Temp = "CHEM----NAME----" + vbCrLf + "  RENRAFEN:0.00A 0Cyc"
            Case num = 8 : Temp = "Elapsed 00:00:00" + vbCrLf + "CHEM ---MODE----"
            Case num = 9 : Temp = "00S Pack=00.000V" + vbCrLf + "Fuel Level= 100%"
            Case num = 10 : Temp = "Start Fuel= 100%" + vbCrLf + "Start LCel=0.00V"
            Case num = 11 : Temp = "Cap= 0000mAh In " + vbCrLf + "Cap= 0000mAh Out"
            Case num = 12 : Temp = "1=0.000V 2=0.000" + vbCrLf + "3=0.000V 4=0.000"
            Case num = 13 : Temp = "1=00.0mΩ  2=00.0" + vbCrLf + "3=00.0mΩ  4=00.0"
            Case num = 14 : Temp = "00% 00% 00% 00% " + vbCrLf + "00% 00% 00% 00% "
            Case Else : Temp = "Unknown Screen" : PresetErrorText = "Unknown Screen"

        End Select

        Return Temp
    End Function

    ''' <summary>
    ''' Decodes the slot exactly as LoadScreenText does but returns that screen's help text; value 0
    ''' gives a usage hint instead of a description.
    ''' </summary>
    Public Function LoadScreenHelp(ByVal PNum As Short, ByVal ScreenNum As Short) As String
        Dim BitWordStart, MSB As Short
        Call ScreenAddress(BitWordStart, MSB, ScreenNum)

        Dim j, bnum As Short   ' looping variables
        Dim Page As Short = BitWordStart + PStart(PNum)

        Dim Temp As String = ""
        bnum = 0
        Dim num As Single = 0.0

        ' Same word-crossing bit walk as LoadScreenText; both must stay in step with ScreenAddress
        ' and the Save routines or values will read back shifted.
        For j = MSB - 5 + 1 To MSB
            If j < 0 Then
                If PresetData(Page - 1, j + 16) = True Then num = num + 2 ^ bnum
            Else
                If PresetData(Page, j) = True Then num = num + 2 ^ bnum
            End If
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : Temp = "After a screen is choosen, click again to read the detailed screen description."
            Case num = 1 : Temp = LCD1Help
            Case num = 2 : Temp = LCD2Help
            Case num = 3 : Temp = LCD3Help
            Case num = 4 : Temp = LCD4Help
            Case num = 5 : Temp = LCD5Help
            Case num = 6 : Temp = LCD6Help
            Case num = 7 : Temp = LCD7Help
            Case num = 8 : Temp = LCD8Help
            Case num = 9 : Temp = LCD9Help
            Case num = 10 : Temp = LCD10Help
            Case num = 11 : Temp = LCD11Help
            Case num = 12 : Temp = LCD12Help
            Case num = 13 : Temp = LCD13Help
            Case num = 14 : Temp = LCD14Help
            Case Else : Temp = "Unknown Screen Help" : PresetErrorText = "Unknown Screen Help"
        End Select

        Return Temp
    End Function


#Region "Screen Safety"
    ''' <summary>
    ''' Maps a selector list index to its screen (index / 3, floored) and reports whether it is one
    ''' of screens 2, 5 and 6; indexes past the list match no Case and return False. Example: index
    ''' 16 gives screen 5, so True.
    ''' </summary>
    Public Function IsSafetyScreen(ByVal ListIndex As Short) As Boolean
        Dim Screen As Short = Int(ListIndex / 3)
        IsSafetyScreen = False
        Select Case Screen
            Case 0 : IsSafetyScreen = False
            Case 1 : IsSafetyScreen = False
            Case 2 : IsSafetyScreen = True
            Case 3 : IsSafetyScreen = False
            Case 4 : IsSafetyScreen = False
            Case 5 : IsSafetyScreen = True
            Case 6 : IsSafetyScreen = True
            Case 7 : IsSafetyScreen = False
            Case 8 : IsSafetyScreen = False
            Case 9 : IsSafetyScreen = False
            Case 10 : IsSafetyScreen = False
            Case 11 : IsSafetyScreen = False
            Case 12 : IsSafetyScreen = False
            Case 13 : IsSafetyScreen = False
            Case 14 : IsSafetyScreen = False
        End Select
    End Function

    ''' <summary>
    ''' Decodes a stored slot value and applies the same table as IsSafetyScreen, so a stored value
    ''' and its list entry agree; codes 15-31 return False and record an error.
    ''' </summary>
    Public Function LoadScreenSafety(ByVal PNum As Short, ByVal ScreenNum As Short) As Boolean
        Dim BitWordStart, MSB As Short
        Call ScreenAddress(BitWordStart, MSB, ScreenNum)

        Dim j, bnum As Short   ' looping variables
        Dim Page As Short = BitWordStart + PStart(PNum)

        LoadScreenSafety = False
        bnum = 0
        Dim num As Single = 0.0

        For j = MSB - 5 + 1 To MSB
            If j < 0 Then
                If PresetData(Page - 1, j + 16) Then num = num + 2 ^ bnum
            Else
                If PresetData(Page, j) Then num = num + 2 ^ bnum
            End If
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : LoadScreenSafety = False
            Case num = 1 : LoadScreenSafety = False
            Case num = 2 : LoadScreenSafety = True
            Case num = 3 : LoadScreenSafety = False
            Case num = 4 : LoadScreenSafety = False
            Case num = 5 : LoadScreenSafety = True
            Case num = 6 : LoadScreenSafety = True
            Case num = 7 : LoadScreenSafety = False
            Case num = 8 : LoadScreenSafety = False
            Case num = 9 : LoadScreenSafety = False
            Case num = 10 : LoadScreenSafety = False
            Case num = 11 : LoadScreenSafety = False
            Case num = 12 : LoadScreenSafety = False
            Case num = 13 : LoadScreenSafety = False
            Case num = 14 : LoadScreenSafety = False
            Case Else : PresetErrorText = "Unknown Screen Safety"
        End Select

    End Function

#End Region

    ''' <summary>
    ''' Returns the raw 5-bit slot value, 0 to 31, without checking it against the known screens.
    ''' </summary>
    Public Function LoadScreenVal(ByVal PNum As Short, ByVal ScreenNum As Short) As Integer
        Dim BitWordStart, MSB As Short
        Call ScreenAddress(BitWordStart, MSB, ScreenNum)

        Dim j, bnum As Short
        Dim Page As Short = BitWordStart + PStart(PNum)

        bnum = 0
        Dim num As Integer = 0

        For j = MSB - 5 + 1 To MSB
            If j < 0 Then
                If PresetData(Page - 1, j + 16) = True Then num = num + 2 ^ bnum
            Else
                If PresetData(Page, j) = True Then num = num + 2 ^ bnum
            End If
            bnum = bnum + 1
        Next

        Return num
    End Function

    ''' <summary>
    ''' Stores the screen chosen at list position ListIndex into slot ScreenNum. The Select keeps
    ''' screens 0-14 unchanged, so it serves as a range check: index 45 or more gives screen 15 or
    ''' above, which stores 0 (empty) and sets PresetErrorText. Example: ListIndex 7 gives Int(2.33)
    ''' = 2.
    ''' </summary>
    Public Sub SaveScreenIndex(ByVal ListIndex As Short, ByVal PNum As Short, ByVal ScreenNum As Short)
        Dim num As Integer
        Dim MyBin(16) As Boolean
        Dim bnum, j As Short
        Dim ScreenAddr As Short = Int(ListIndex / 3) 'reprsents screen, divided by three for 3 lines of text per screen

        Dim BitWordStart, MSB As Short
        Call ScreenAddress(BitWordStart, MSB, ScreenNum)

        Select Case True
            Case ScreenAddr = 0 : num = 0
            Case ScreenAddr = 1 : num = 1
            Case ScreenAddr = 2 : num = 2
            Case ScreenAddr = 3 : num = 3
            Case ScreenAddr = 4 : num = 4
            Case ScreenAddr = 5 : num = 5
            Case ScreenAddr = 6 : num = 6
            Case ScreenAddr = 7 : num = 7
            Case ScreenAddr = 8 : num = 8
            Case ScreenAddr = 9 : num = 9
            Case ScreenAddr = 10 : num = 10
            Case ScreenAddr = 11 : num = 11
            Case ScreenAddr = 12 : num = 12
            Case ScreenAddr = 13 : num = 13
            Case ScreenAddr = 14 : num = 14
            Case Else : num = 0 : PresetErrorText = "Unknown Screen "
        End Select

        MyBin = Inttobin(num)
        Dim Page As Short = BitWordStart + PStart(PNum)

        bnum = 0
        ' Bits go out lowest first, the order the loaders weight them, so a saved value reads back
        ' unchanged; bits below 0 spill into the previous word as in LoadScreenText.
        For j = MSB - 5 + 1 To MSB

            If j < 0 Then
                PresetData(Page - 1, j + 16) = MyBin(bnum)  '16 accounts for the zero start
            Else
                PresetData(Page, j) = MyBin(bnum)
            End If
            bnum = bnum + 1
        Next

    End Sub

    ''' <summary>
    ''' Stores a raw slot value with no range check; only MyBin(0) to MyBin(4) are written, and
    ''' values 15-31 stored here later decode as unknown.
    ''' </summary>
    Public Sub SaveScreenVal(ByVal X As Short, ByVal PNum As Short, ByVal ScreenNum As Short)
        Dim MyBin(16) As Boolean

        Dim BitWordStart, MSB As Short
        Call ScreenAddress(BitWordStart, MSB, ScreenNum)

        MyBin = Inttobin(X)
        Dim Page As Short = BitWordStart + PStart(PNum)

        Dim bnum, j As Short
        bnum = 0
        For j = MSB - 5 + 1 To MSB
            If j < 0 Then
                PresetData(Page - 1, j + 16) = MyBin(bnum)
            Else
                PresetData(Page, j) = MyBin(bnum)
            End If
            bnum = bnum + 1
        Next
    End Sub
#Region "CreatedON"
    ''' <summary>
    ''' Entries are ordered so that list position equals the 4-bit code SaveCreatedON stores.
    ''' </summary>
    Public Function LoadCreatedONRange() As String()
        Dim Items(4) As String

        Items(0) = CreatedON0Str
        Items(1) = CreatedON1Str
        Items(2) = CreatedON2Str
        Items(3) = CreatedON3Str
        Items(4) = CreatedON4Str

        Return Items
    End Function

    ''' <summary>
    ''' Decodes the 4-bit field at bits 12-15 of preset word 42; codes 0-4 map to the CreatedON
    ''' strings and 5-15 give "Unknown" with an error text.
    ''' </summary>
    Public Function LoadCreatedONText(ByVal PNum As Short) As String
        Dim j, bnum As Short
        Dim Page As Short = 42 + PStart(PNum)
        Dim str As String = ""
        bnum = 0
        Dim num As Single = 0.0

        For j = 12 To 15
            If PresetData(Page, j) Then num = num + 2 ^ bnum
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : str = CreatedON0Str
            Case num = 1 : str = CreatedON1Str
            Case num = 2 : str = CreatedON2Str
            Case num = 3 : str = CreatedON3Str
            Case num = 4 : str = CreatedON4Str
            Case Else : str = "Unknown" : PresetErrorText = "Unknown Created ON"
        End Select

        Return str
    End Function

    ''' <summary>
    ''' Returns the raw code, 0 to 15, from the same four bits.
    ''' </summary>
    Public Function LoadCreatedONVal(ByVal PNum As Short) As Integer
        Dim j, bnum As Short
        Dim Page As Short = 42 + PStart(PNum)
        bnum = 0
        Dim num As Integer = 0

        For j = 12 To 15
            If PresetData(Page, j) Then _
            num = num + 2 ^ bnum
            bnum = bnum + 1
        Next
        Return num
    End Function

    ''' <summary>
    ''' Matches Str by exact equality against the five CreatedON strings and writes its code to bits
    ''' 12-15 of word 42; an unmatched string stores 0 and sets the error text.
    ''' </summary>
    Public Sub SaveCreatedON(ByVal Str As String, ByVal PNum As Short)
        Dim MyBin(16) As Boolean
        Dim bnum, j, Page As Short
        Dim num As Integer

        Select Case True
            Case Str = CreatedON0Str : num = 0
            Case Str = CreatedON1Str : num = 1
            Case Str = CreatedON2Str : num = 2
            Case Str = CreatedON3Str : num = 3
            Case Str = CreatedON4Str : num = 4
            Case Else : num = 0 : PresetErrorText = "Unknown Created ON"
        End Select

        MyBin = Inttobin(num)
        Page = 42 + PStart(PNum)
        bnum = 0
        For j = 12 To 15
            PresetData(Page, j) = MyBin(bnum)
            bnum = bnum + 1
        Next
    End Sub
#End Region
#Region "AutoAmpsMode"
    ''' <summary>
    ''' List position equals the 3-bit code kept in bits 0-2 of preset word 43.
    ''' </summary>
    Public Function LoadAutoAmpsModeRange() As String()
        Dim Items(2) As String

        Items(0) = AutoAmpsMode0Str
        Items(1) = AutoAmpsMode1Str
        Items(2) = AutoAmpsMode2Str

        Return Items
    End Function

    ''' <summary>
    ''' Decodes bits 0-2 of word 43 for the preset in PresetSelected, not a passed preset; codes 3-7
    ''' give "Unknown" and set the error text.
    ''' </summary>
    Public Function LoadAutoAmpsModeText() As String
        Dim j, bnum As Short
        Dim Page As Short = 43 + PStart(PresetSelected)
        Dim Str As String = ""
        bnum = 0
        Dim num As Single = 0.0

        For j = 0 To 2
            If PresetData(Page, j) Then num = num + 2 ^ bnum
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : Str = AutoAmpsMode0Str
            Case num = 1 : Str = AutoAmpsMode1Str
            Case num = 2 : Str = AutoAmpsMode2Str
            Case Else : Str = "Unknown" : PresetErrorText = "Unknown Auto Amps"
        End Select

        Return Str
    End Function

    ''' <summary>
    ''' Raw 0-7 value of the same field, for any preset PNum.
    ''' </summary>
    Public Function LoadAutoAmpsModeVal(ByVal PNum As Short) As Integer
        Dim j, bnum As Short
        Dim Page As Short = 43 + PStart(PNum)
        bnum = 0
        Dim num As Integer = 0

        For j = 0 To 2
            If PresetData(Page, j) Then _
            num = num + 2 ^ bnum
            bnum = bnum + 1
        Next
        Return num
    End Function

    ''' <summary>
    ''' Writes the code of the matching AutoAmpsMode string into bits 0-2 of word 43 of the selected
    ''' preset; an unmatched string stores 0 and sets the error text.
    ''' </summary>
    Public Sub SaveAutoAmpsMode(ByVal Str As String)
        Dim MyBin(16) As Boolean
        Dim bnum, j, Page As Short
        Dim num As Integer

        Select Case True
            Case Str = AutoAmpsMode0Str : num = 0
            Case Str = AutoAmpsMode1Str : num = 1
            Case Str = AutoAmpsMode2Str : num = 2
            Case Else : num = 0 : PresetErrorText = "Unknown Auto Amps"
        End Select

        MyBin = Inttobin(num)
        Page = 43 + PStart(PresetSelected)
        bnum = 0
        For j = 0 To 2
            PresetData(Page, j) = MyBin(bnum)
            bnum = bnum + 1
        Next
    End Sub
#End Region
#Region "Zero Charge"
    ''' <summary>
    ''' Index 0 is "No" and 1 is "Yes", the two values the one-bit field can hold.
    ''' </summary>
    Public Function LoadZeroChargeRange() As String()
        Dim Items(1) As String
        Items(0) = "No"
        Items(1) = "Yes"
        Return Items
    End Function

    ''' <summary>
    ''' Reads only bit 12 of word 43 for PresetSelected; the loop keeps the shape of the wider
    ''' fields but visits one bit, so num is 0 or 1.
    ''' </summary>
    Public Function LoadZeroChargeText() As String
        Dim j, bnum As Short
        Dim Page As Short = 43 + PStart(PresetSelected)
        Dim str As String = ""
        bnum = 0
        Dim num As Single = 0.0

        For j = 12 To 12
            If PresetData(Page, j) Then num = num + 2 ^ bnum
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : str = "No"
            Case num = 1 : str = "Yes"
            Case Else : str = "Unknown" : PresetErrorText = "Unknown Zero Charge"
        End Select

        Return str
    End Function

    ''' <summary>
    ''' Raw 0 or 1 from bit 12 of word 43, for any preset PNum.
    ''' </summary>
    Public Function LoadZeroChargeVal(ByVal PNum As Short) As Integer
        Dim j, bnum As Short
        Dim Page As Short = 43 + PStart(PNum)
        bnum = 0
        Dim num As Integer = 0

        For j = 12 To 12
            If PresetData(Page, j) Then _
            num = num + 2 ^ bnum
            bnum = bnum + 1
        Next
        Return num
    End Function

    ''' <summary>
    ''' Sets bit 12 of word 43 on the selected preset for "Yes" and clears it for "No"; any other
    ''' string also clears it and sets the error text.
    ''' </summary>
    Public Sub SaveZeroCharge(ByVal Str As String)
        Dim MyBin(16) As Boolean
        Dim bnum, j, Page As Short
        Dim num As Integer

        Select Case True
            Case Str = "No" : num = 0
            Case Str = "Yes" : num = 1
            Case Else : num = 0 : PresetErrorText = "Unknown Zero Charge"
        End Select

        MyBin = Inttobin(num)
        Page = 43 + PStart(PresetSelected)
        bnum = 0
        For j = 12 To 12
            PresetData(Page, j) = MyBin(bnum)
            bnum = bnum + 1
        Next
    End Sub
#End Region
#Region "MaxAutoAmps Setting"
    ''' <summary>
    ''' Lists the auto-amps limits a preset allows: candidate i is 250mA for 0, 500mA for 1 and i -
    ''' 1 amps for 2 to 31, kept while not above the preset's MaxAmps. Candidates rise with i and
    ''' the kept ones start at i = 0, so list position equals the code LoadMaxAutoAmpsText decodes.
    ''' Example: MaxAmps 5 keeps 250mA, 500mA and 1A to 5A, seven entries for codes 0-6.
    ''' </summary>
    Public Function LoadMaxAutoAmpsRange(ByVal PNum As Short) As String()
        Dim i, Strindex As Short
        Dim MyString(1) As String
        Dim num As Single = 0.0
        Dim MaxAmps As Single = LoadMaxAmpsVal(PNum)
        ' Raising MaxAmps to at least 1 keeps 250mA, 500mA and 1A in every list.
        If (MaxAmps < 1.0) Then MaxAmps = 1.0

        Strindex = 0
        For i = 0 To 31
            Select Case True
                Case i = 0 : num = 0.25
                Case i = 1 : num = 0.5
                Case Else : num = 0.0 + (i - 1) * 1.0
            End Select

            ' The small tolerance lets a candidate equal to MaxAmps pass despite Single rounding
            ' in the loaded value.
            If num >= -0.000001 And num <= MaxAmps + 0.000001 Then
                ' ReDim Preserve grows the array one slot per kept entry; the first one shrinks
                ' the initial two-slot array to a single slot.
                ReDim Preserve MyString(Strindex)
                If num < 1.0 Then
                    ' Values below 1 A are shown in milliamps, so 0.25 becomes "250mA"; "mA" and
                    ' "A" are literal text in the format.
                    MyString(Strindex) = Format(num * 1000, "0mA")
                Else
                    MyString(Strindex) = Format(num, "0A") ' as an integer
                End If
                Strindex = Strindex + 1
            End If
        Next
        Return MyString
    End Function

    ''' <summary>
    ''' Decodes bits 0-4 of word 44 for PresetSelected by the rule LoadMaxAutoAmpsRange uses: 0 is
    ''' 250mA, 1 is 500mA and n from 2 to 31 is n - 1 amps, e.g. 6 gives "5A". Every code has text,
    ''' so no error is set even when the code is above the preset's current MaxAmps.
    ''' </summary>
    Public Function LoadMaxAutoAmpsText() As String
        Dim j, bnum As Short
        Dim Page As Short = 44 + PStart(PresetSelected)
        Dim Str As String = ""
        bnum = 0
        Dim num As Single = 0.0

        For j = 0 To 4 'MaxAmps bits wide
            If PresetData(Page, j) Then num = num + 2 ^ bnum
            bnum = bnum + 1
        Next

        Select Case True
            Case num = 0 : Str = "250mA"
            Case num = 1 : Str = "500mA"
            Case Else
                ' With offset 0 and step 1 this reduces to num - 1 whole amps.
                num = (num - 1 - 0) * 1
                Str = Format(num, "0A")
        End Select

        Return Str
    End Function
#End Region
End Class
