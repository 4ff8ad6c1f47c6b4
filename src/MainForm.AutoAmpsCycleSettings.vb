' Encodes and decodes charger preset settings as small bit fields inside the shared PresetData
' Boolean table. A row is picked by adding a fixed offset to PStart(preset number), and a column
' range holds one field's bits, with the lowest column weighted 1. Each setting comes as a group:
' a Range function listing its display choices, a Text loader that turns the stored code back into
' one of those strings, a Val loader that turns it into a number, and a Save routine that maps a
' string to a code and writes its bits through Inttobin. Most Text loaders and Save routines act
' on PresetSelected, while Val loaders take an explicit preset number, so the selected preset must
' be set before the text-based calls. For the fixed-choice settings, unrecognized strings are
' stored as code 0 and reported through PresetErrorText.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math


Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  'Preset Definitions
  Private Const VersionFormat As String = "V0.00"
  ''' <summary>
  ''' Display names for end-with-discharge bit values 0 and 1. The range list, the text loader and
  ''' SaveEndDischarge all use these, so a chosen string maps back to the bit whose constant it
  ''' matches.
  ''' </summary>
  Private Const EndDischarge0Str As String = "Charge"
  Private Const EndDischarge1Str As String = "Discharge"
  '
  '*** Cool down Table Entries
  Private Const CoolDown1Str As String = "1 min"
  ''' <summary>
  ''' Each CoolDownNStr is the label for stored code N. Codes 3, 5 and 10 use inline literals
  ''' instead, which must stay identical in LoadCoolDownRange, LoadCoolDownText and SaveCoolDown.
  ''' </summary>
  Private Const CoolDown2Str As String = "2 min"
  Private Const CoolDown4Str As String = "4 min"
  Private Const CoolDown6Str As String = "6 min"
  Private Const CoolDown7Str As String = "7 min"
  Private Const CoolDown8Str As String = "8 min"
  Private Const CoolDown9Str As String = "9 min"
  ''' <summary>
  ''' From code 11 on the times jump to longer steps, so the number in a constant's name is the
  ''' stored code and not the minutes: code 11 is 15 min.
  ''' </summary>
  Private Const CoolDown11Str As String = "15 min"
  Private Const CoolDown12Str As String = "30 min"
  Private Const CoolDown13Str As String = "60 min"
  Private Const CoolDown14Str As String = "120 min"
  Private Const CoolDown15Str As String = "180 min"
  '
  '*** CVTimeout Table Values

  Public Function LoadMaxAutoAmpsVal(ByVal PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short, r As Single
    Dim Val As Single

    ' Auto max amps is bits 0 to 4 of row 44 of the preset, summed lowest bit first into a code
    ' from 0 to 31. Bits 5 to 9 of the same row hold the start amps.
    p = CShort(44 + PStart(PNum))
    Val = 0
    n = 0
    r = 0
    For i = 0 To 4
      If PresetData(p, i) = True Then r = CSng(r + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    ' Codes 0 and 1 are 0.25 A and 0.5 A, and higher codes are whole amps offset by one. For
    ' example, bits 0 and 2 set give code 5, which is 4 A, and code 31 gives 30 A.
    Select Case True
      Case r = 0.0!
        Val = 0.25!
      Case r = 1.0!
        Val = 0.5!
      Case True
        Val = (r - 1 - 0) * 1!
    End Select
    LoadMaxAutoAmpsVal = Val
  End Function

  ''' <summary>
  ''' Reverses LoadMaxAutoAmpsVal for the selected preset. The two milliamp labels map to codes 0
  ''' and 1, and any other text is read by RVal as amps plus one, so "4A" becomes code 5. CInt
  ''' rounds a fractional result to the nearest code.
  ''' </summary>
  Public Sub SaveMaxAutoAmps(ByVal Str As String, ByVal None As Boolean)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "250mA"
        r = 0
      Case Str = "500mA"
        r = 1
      Case True 'Str = "xA"
        r = CInt(RVal(Trim(Str)) / 1.0! + 1)
    End Select
    D = Inttobin(r)
    p = CShort(44 + PStart(PresetSelected))
    n = 0
    ' D(0) to D(4) go into bits 0 to 4, matching the 2^n weights the loader applies to those bits.
    For i = 0 To 4
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub


  ''' <summary>
  ''' Builds the version choices V1.00 to V1.31, one per five-bit code, by adding 0.01 to a Single
  ''' on each of 32 passes. The small tolerance on both bounds absorbs rounding drift from the
  ''' repeated additions, and ReDim Preserve grows the array one slot for each accepted value.
  ''' </summary>
  Public Function LoadVersionRange() As String()
    Dim r As String()
    Dim Vers As Single
    Dim n As Short, i As Short

    ReDim r(1)
    'Preset Version Table format V1.00
    Vers = 1.0!
    n = 0
    For i = 1 To CShort(2 ^ 5)
      If (Vers >= 0.999999 And Vers <= 1.31! + 0.000001) Then
        ReDim Preserve r(n)
        r(n) = Format(Vers, VersionFormat)
        n = CShort(n + 1)
      End If
      Vers += 0.01!
    Next
    LoadVersionRange = r
  End Function

  Public Function LoadVersionVal(ByVal PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' The version code is bits 0 to 4 of row 46, read lowest bit first. The value is 1 plus the
    ' code in hundredths, so code 5 gives 1.05.
    p = CShort(46 + PStart(PNum))
    Text = ""
    n = 0
    Val = 0
    For i = 0 To 4
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Val = 1 + Val * 0.01!
    LoadVersionVal = Val
  End Function
  ''' <summary>
  ''' Decodes the same way as LoadVersionVal, then formats with VersionFormat, so code 12 reads
  ''' "V1.12".
  ''' </summary>
  Public Function LoadVersionText(ByVal PNum As Short) As String
    'No Validation Reqd
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    p = CShort(46 + PStart(PNum))
    Text = ""
    n = 0
    Val = 0
    For i = 0 To 4
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Val = 1 + Val * 0.01!
    Text = Format(Val, VersionFormat)
    LoadVersionText = Text
  End Function

  ''' <summary>
  ''' Writes the version of preset PNum rather than the selected preset. None stores code 0, which
  ''' is V1.00. When the text contains a V anywhere (case ignored), the first character is dropped
  ''' before conversion. "V1.05" gives (1.05 - 1) / 0.01, and CInt rounds that to 5 even if the
  ''' Single arithmetic lands slightly off.
  ''' </summary>
  Public Sub SaveVersion(ByVal Str As String, ByVal PNum As Short, ByVal None As Boolean)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case None
        r = 0
      Case InStr(Str, "V", CompareMethod.Text) = 0
        r = CInt((RVal(Mid(Str, 1)) - 1) / 0.01!)
      Case True 'Str = "Vx.xx"
        r = CInt((RVal(Mid(Str, 2)) - 1) / 0.01!)
    End Select
    D = Inttobin(r)
    p = CShort(46 + PStart(PNum))
    n = 0
    For i = 0 To 4
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  ''' <summary>
  ''' Lists the start-amps choices that do not exceed the preset's limit from LoadMaxAmpsVal. The
  ''' limit is raised to at least 1 A, so 0.05, 0.25, 0.5 and 1 A are always offered.
  ''' </summary>
  Public Function LoadStartAutoAmpsRange(ByVal PNum As Short) As String()
    Dim i As Short, n As Short
    Dim r As String()
    Dim CellAutoMaxAmps As Single
    Dim X As Single

    ReDim r(1)
    CellAutoMaxAmps = LoadMaxAmpsVal(PNum)
    If CellAutoMaxAmps < 1.0! Then CellAutoMaxAmps = 1.0!

    n = 0
    ' Loop index i produces the entry for stored code i - 1. Indexes 1 to 4 are the fixed small
    ' currents, and from i = 5 on the amps are i - 4, which equals code minus 3 in
    ' LoadStartAutoAmpsVal. For example, i = 7 is 3 A and code 6, and i = 32 gives 28 A, the top
    ' five-bit code 31.
    For i = 1 To CShort(2 ^ 5)
      Select Case True
        Case i = 1
          X = 0.05!
        Case i = 2
          X = CSng(BalanceStartVoltsStp)
        Case i = 3
          X = 0.25!
        Case i = 4
          X = 0.5!
        Case True
          X = 0 + i - 4 'Start at 1 amp
      End Select
      ' Entries above the limit are dropped, so the list can be shorter than 32. SaveStartAutoAmps
      ' works from the label text, not from a position in this list.
      If X >= 0 - 0.000001 And X <= CellAutoMaxAmps + 0.000001 Then
        ReDim Preserve r(n)
        ' Values under 1 A are shown in milliamps, so 0.25 becomes "250mA", one of the labels
        ' SaveStartAutoAmps recognizes. Values of 1 A and above show as whole amps, such as "3A".
        If X < 1.0! Then
          r(n) = Format(X * 1000, "0mA")
        Else
          r(n) = Format(X, "0A")
        End If
        n = CShort(n + 1)
      End If
    Next i
    LoadStartAutoAmpsRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadStartAutoAmpsText() As String
    Dim i As Short, p As Short, n As Short, Text As String
    Dim Val As Single

    ' Start amps share row 44 with max auto amps but use bits 5 to 9, summed into a code from 0 to
    ' 31 for the selected preset.
    p = CShort(44 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 5 To 9
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    ' Code 1 is always labelled "100mA" here, while LoadStartAutoAmpsVal returns
    ' BalanceStartVoltsStp for it. Codes 4 and up print as code minus 3 amps, so code 9 is "6A".
    Select Case True
      Case Val = 0.0!
        Text = "50mA"
      Case Val = 1.0!
        Text = "100mA"
      Case Val = 2.0!
        Text = "250mA"
      Case Val = 3.0!
        Text = "500mA"
      Case True
        Val = (Val - 3 - 0) * 1!
        Text = Format(Val, "0A")
    End Select
    LoadStartAutoAmpsText = Text
  End Function
  Public Function LoadStartAutoAmpsVal(ByVal PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short, r As Single
    Dim Val As Single

    p = CShort(44 + PStart(PNum))
    Val = 0
    n = 0
    r = 0
    For i = 5 To 9
      If PresetData(p, i) = True Then r = CSng(r + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    ' Codes 0 to 3 give 0.05 A, BalanceStartVoltsStp, 0.25 A and 0.5 A in that order. Higher codes
    ' give code minus 3 amps, so the top code 31 is 28 A.
    Select Case True
      Case r = 0.0!
        Val = 0.05!
      Case r = 1.0!
        Val = CSng(BalanceStartVoltsStp)
      Case r = 2.0!
        Val = 0.25!
      Case r = 3.0!
        Val = 0.5!
      Case True
        Val = (r - 3 - 0) * 1!
    End Select
    LoadStartAutoAmpsVal = Val
  End Function

  ''' <summary>
  ''' None and "50mA" both store code 0, and the other milliamp labels map to codes 1 to 3. Any
  ''' other text is read as amps plus 3, so "2A" becomes code 5.
  ''' </summary>
  Public Sub SaveStartAutoAmps(ByVal Str As String, ByVal None As Boolean)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case None
        r = 0
      Case Str = "50mA"
        r = 0
      Case Str = "100mA"
        r = 1
      Case Str = "250mA"
        r = 2
      Case Str = "500mA"
        r = 3
      Case True 'Str = "xA"
        r = CInt(RVal(Trim(Str)) / 1.0! + 3)
    End Select
    D = Inttobin(r)
    p = CShort(44 + PStart(PresetSelected))
    n = 0
    For i = 5 To 9
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  ''' <summary>
  ''' Index 0 and index 1 line up with the bit values 0 and 1 that the text loader decodes.
  ''' </summary>
  Public Function LoadRequireNodesRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = "No"
    r(1) = "Yes"
    LoadRequireNodesRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadRequireNodesText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' Require-nodes is the single bit 13 of row 43, so the sum is 0 or 1.
    p = CShort(43 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 13 To 13
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = "No" '0
      Case 1.0!
        Text = "Yes" '1
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown Require Nodes"
    End Select
    LoadRequireNodesText = Text
  End Function
  ''' <summary>
  ''' Returns the raw bit, 0 or 1, for any preset. PNum is passed ByRef but is only read.
  ''' </summary>
  Public Function LoadRequireNodesVal(ByRef PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val As Single

    p = CShort(43 + PStart(PNum))
    n = 0
    Val = 0
    For i = 13 To 13
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    LoadRequireNodesVal = Val
  End Function

  ''' <summary>
  ''' Text other than No or Yes stores No and leaves a message in PresetErrorText for the caller to
  ''' show.
  ''' </summary>
  Public Sub SaveRequireNodes(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "No"
        r = 0
      Case Str = "Yes"
        r = 1
      Case True
        r = 0
        PresetErrorText = "Unknown Require Nodes"
    End Select
    D = Inttobin(r)
    p = CShort(43 + PStart(PresetSelected))
    n = 0
    For i = 13 To 13
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  Public Function LoadStoreRenrafenDschRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = "No"
    r(1) = "Yes"
    LoadStoreRenrafenDschRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadStoreRenrafenDschText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' This flag is bit 12 of row 23. The same row also holds the end-discharge bit 14 and the NiCd
    ' detection bit 15.
    p = CShort(23 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 12 To 12
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = "No" '0
      Case 1.0!
        Text = "Yes" '1
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown Store Renrafen/Dsch"
    End Select
    LoadStoreRenrafenDschText = Text
  End Function
  Public Function LoadStoreRenrafenDschVal(ByRef PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val As Single

    p = CShort(23 + PStart(PNum))
    n = 0
    Val = 0
    For i = 12 To 12
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    LoadStoreRenrafenDschVal = Val
  End Function

  ''' <summary>
  ''' Writes bit 12 of row 23 for the selected preset. Unrecognized text stores No and sets
  ''' PresetErrorText.
  ''' </summary>
  Public Sub SaveStoreRenrafenDsch(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "No"
        r = 0
      Case Str = "Yes"
        r = 1
      Case True
        r = 0
        PresetErrorText = "Unknown Store Renrafen/Dsch"
    End Select
    D = Inttobin(r)
    p = CShort(23 + PStart(PresetSelected))
    n = 0
    For i = 12 To 12
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub


  Public Function LoadCCCVDschRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = "No"
    r(1) = "Yes"
    LoadCCCVDschRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadCCCVDschText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' CCCV discharge is bit 15 of row 1, the only setting in this file kept in that row.
    p = CShort(1 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 15 To 15
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = "No" '0
      Case 1.0!
        Text = "Yes" '1
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown CCCV Discharge"
    End Select
    LoadCCCVDschText = Text
  End Function
  Public Function LoadCCCVDschVal(ByRef PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val As Single

    p = CShort(1 + PStart(PNum))
    n = 0
    Val = 0
    For i = 15 To 15
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    LoadCCCVDschVal = Val
  End Function

  ''' <summary>
  ''' Follows the same No/Yes mapping as the loader. Unknown text falls back to No with an error
  ''' message.
  ''' </summary>
  Public Sub SaveCCCVDsch(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "No"
        r = 0
      Case Str = "Yes"
        r = 1
      Case True
        r = 0
        PresetErrorText = "Unknown CCCV Discharge"
    End Select
    D = Inttobin(r)
    p = CShort(1 + PStart(PresetSelected))
    n = 0
    For i = 15 To 15
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  Public Function LoadEndDischargeRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = EndDischarge0Str
    r(1) = EndDischarge1Str
    LoadEndDischargeRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadEndDischargeText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' End-with-discharge is bit 14 of row 23. A value of 0 shows EndDischarge0Str and 1 shows
    ' EndDischarge1Str.
    p = CShort(23 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 14 To 14
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = EndDischarge0Str '0
      Case 1.0!
        Text = EndDischarge1Str '1
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown End with Discharge"
    End Select
    LoadEndDischargeText = Text
  End Function
  Public Function LoadEndDischargeVal(ByRef PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val As Single

    p = CShort(23 + PStart(PNum))
    n = 0
    Val = 0
    For i = 14 To 14
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    LoadEndDischargeVal = Val
  End Function

  ''' <summary>
  ''' Writes the end-discharge bit of preset PNum directly from a number, skipping the text mapping.
  ''' Only D(0) from Inttobin reaches bit 14, which the loaders read as 0 for Charge and 1 for
  ''' Discharge.
  ''' </summary>
  Public Sub SaveEndDischargeVal(ByVal PNum As Short, ByVal X As Integer)
    Dim D(16) As Boolean, i, n, p As Short
    D = Inttobin(X)
    p = CShort(23 + PStart(PNum))
    n = 0
    For i = 14 To 14
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  ''' <summary>
  ''' Maps the two display names back to bit values. Any other text stores Charge and sets
  ''' PresetErrorText.
  ''' </summary>
  Public Sub SaveEndDischarge(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = EndDischarge0Str
        r = 0
      Case Str = EndDischarge1Str
        r = 1
      Case True
        r = 0
        PresetErrorText = "Unknown End with Discharge"
    End Select
    D = Inttobin(r)
    p = CShort(23 + PStart(PresetSelected))
    n = 0
    For i = 14 To 14
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  ''' <summary>
  ''' Each array index equals the four-bit cool-down code, so this order must match the cases in
  ''' LoadCoolDownText, LoadCoolDownVal and SaveCoolDown.
  ''' </summary>
  Public Function LoadCoolDownRange() As String()
    'No Validation Reqd
    Dim r(15) As String
    r(0) = "None"
    r(1) = CoolDown1Str
    r(2) = CoolDown2Str
    r(3) = "3 min"
    r(4) = CoolDown4Str
    r(5) = "5 min"
    r(6) = CoolDown6Str
    r(7) = CoolDown7Str
    r(8) = CoolDown8Str
    r(9) = CoolDown9Str
    r(10) = "10 min"
    r(11) = CoolDown11Str
    r(12) = CoolDown12Str
    r(13) = CoolDown13Str
    r(14) = CoolDown14Str
    r(15) = CoolDown15Str
    LoadCoolDownRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadCoolDownText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' The cool-down code is bits 10 to 13 of row 24, lowest first, giving 0 to 15. For example,
    ' bits 10 and 13 set give 1 + 8 = 9, shown as "9 min".
    p = CShort(24 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 10 To 13
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = "None"
      Case 1.0!
        Text = CoolDown1Str
      Case 2.0!
        Text = CoolDown2Str
      Case 3.0!
        Text = "3 min"
      Case 4.0!
        Text = CoolDown4Str
      Case 5.0!
        Text = "5 min"
      Case 6.0!
        Text = CoolDown6Str
      Case 7.0!
        Text = CoolDown7Str
      Case 8.0!
        Text = CoolDown8Str
      Case 9.0!
        Text = CoolDown9Str
      Case 10.0!
        Text = "10 min"
      Case 11.0!
        Text = CoolDown11Str
      Case 12.0!
        Text = CoolDown12Str
      Case 13.0!
        Text = CoolDown13Str
      Case 14.0!
        Text = CoolDown14Str
      Case 15.0!
        Text = CoolDown15Str
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown Cool Down"
    End Select
    LoadCoolDownText = Text
  End Function
  Public Function LoadCoolDownVal(ByRef PNum As Short) As Single
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val, X As Single
    X = 0

    p = CShort(24 + PStart(PNum))
    n = 0
    Val = 0
    For i = 10 To 13
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    ' Converts the code to seconds. Most cases are the minutes times 60, so code 9 gives 540 and
    ' code 15 gives 10800. Codes 2, 4 and 8 take their values from the CVTimeout5Val,
    ' CVTimeout6Val and CVTimeout7Val fields instead.
    Select Case Val
      Case 0.0!
        X = 0.0!
      Case 1.0!
        X = 60.0!
      Case 2.0!
        X = CVTimeout5Val
      Case 3.0!
        X = 180.0!
      Case 4.0!
        X = CVTimeout6Val
      Case 5.0!
        X = 300.0!
      Case 6.0!
        X = 360.0!
      Case 7.0!
        X = 420.0!
      Case 8.0!
        X = CVTimeout7Val
      Case 9.0!
        X = 540.0!
      Case 10.0!
        X = 600.0!
      Case 11.0!
        X = 900.0!
      Case 12.0!
        X = 1800.0!
      Case 13.0!
        X = 3600.0!
      Case 14.0!
        X = 7200.0!
      Case 15.0!
        X = 10800.0!
      Case Else
        X = 0.0!
    End Select
    LoadCoolDownVal = X
  End Function

  ''' <summary>
  ''' Maps each label back to the code that is its index in LoadCoolDownRange. Unknown text stores
  ''' None and sets PresetErrorText.
  ''' </summary>
  Public Sub SaveCoolDown(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "None"
        r = 0
      Case Str = CoolDown1Str
        r = 1
      Case Str = CoolDown2Str
        r = 2
      Case Str = "3 min"
        r = 3
      Case Str = CoolDown4Str
        r = 4
      Case Str = "5 min"
        r = 5
      Case Str = CoolDown6Str
        r = 6
      Case Str = CoolDown7Str
        r = 7
      Case Str = CoolDown8Str
        r = 8
      Case Str = CoolDown9Str
        r = 9
      Case Str = "10 min"
        r = 10
      Case Str = CoolDown11Str
        r = 11
      Case Str = CoolDown12Str
        r = 12
      Case Str = CoolDown13Str
        r = 13
      Case Str = CoolDown14Str
        r = 14
      Case Str = CoolDown15Str
        r = 15
      Case True
        r = 0
        PresetErrorText = "Unknown Cool Down"
    End Select
    D = Inttobin(r)
    p = CShort(24 + PStart(PresetSelected))
    n = 0
    For i = 10 To 13
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  Public Function LoadNiCdDetectionRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = "No"
    r(1) = "Yes"
    LoadNiCdDetectionRange = r
  End Function

  'Individual Preset Entries
  Public Function LoadNiCdDetectionText() As String
    Dim i, p, n As Short, Text As String
    Dim Val As Single

    ' NiCd detection is bit 15 of row 23, the highest bit used in that row.
    p = CShort(23 + PStart(PresetSelected))
    Text = ""
    n = 0
    Val = 0
    For i = 15 To 15
      If PresetData(p, i) = True Then Val = CSng(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    Select Case Val
      Case 0.0!
        Text = "No" '0
      Case 1.0!
        Text = "Yes" '1
      Case Else
        Text = "Unknown"
        PresetErrorText = "Unknown NiCd Detection"
    End Select
    LoadNiCdDetectionText = Text
  End Function
  ''' <summary>
  ''' Reads the same bit as the text loader, but for any preset and returned as an Integer rather
  ''' than a Single.
  ''' </summary>
  Public Function LoadNiCdDetectionVal(ByVal PNum As Short) As Integer
    'No Validation Reqd
    Dim i, p, n As Short
    Dim Val As Integer

    p = CShort(23 + PStart(PNum))
    n = 0
    Val = 0
    For i = 15 To 15
      If PresetData(p, i) = True Then Val = CInt(Val + 2 ^ (n))
      n = CShort(n + 1)
    Next i
    LoadNiCdDetectionVal = Val
  End Function

  ''' <summary>
  ''' Writes bit 15 of row 23 for the selected preset. Anything but No or Yes stores No and sets
  ''' PresetErrorText.
  ''' </summary>
  Public Sub SaveNiCdDetection(ByVal Str As String)
    Dim D(16) As Boolean, i, n, p As Short, r As Integer
    'Validation Reqd
    Select Case True
      Case Str = "No"
        r = 0
      Case Str = "Yes"
        r = 1
      Case True
        r = 0
        PresetErrorText = "Unknown NiCd Detection"
    End Select
    D = Inttobin(r)
    p = CShort(23 + PStart(PresetSelected))
    n = 0
    For i = 15 To 15
      PresetData(p, i) = D(n)
      n = CShort(n + 1)
    Next i
  End Sub

  ''' <summary>
  ''' Only the No/Yes choice list for this setting is built here, with index 0 as No and index 1 as
  ''' Yes, as in the other flag lists.
  ''' </summary>
  Public Function LoadErrorAmpsChangeRange() As String()
    'No Validation Reqd
    Dim r(1) As String
    r(0) = "No"
    r(1) = "Yes"
    LoadErrorAmpsChangeRange = r
  End Function

End Class
