''' <summary>
''' Shared helpers that convert raw numeric data into usable values. They convert between byte
''' pairs, hex text, integers and 8- or 16-element Boolean bit arrays, run a CRC-16 one byte at a
''' time, and split tab- and semicolon-delimited text into numbers or strings. They also pull file
''' names and folders out of backslash paths, and map resistances, ADC counts and 0-255 codes to
''' temperatures and table values. No routine keeps state of its own; the only outside data read is
''' the Info table of MainForm.DataSetRenrafen in GetInfoRow. All bit-array routines put the least
''' significant bit in element 0, so arrays made by Inttobin, hex4tobin, Dectobin and Textbintobin
''' read back correctly through bintoint, bintohex4 and bintoDec. The CRC routines update a running
''' value passed by reference, so the caller seeds it and feeds bytes in stream order.
''' </summary>
Module Module1

    ''' <summary>
    ''' Returns the typed Info row at a zero-based position in the main form's dataset, or Nothing
    ''' when the position is past the last row, so callers must test for Nothing before reading
    ''' columns.
    ''' </summary>
    Public Function GetInfoRow(ByVal RowNum As Short) As DataSetRenrafen.InfoRow
        Dim Drow As DataSetRenrafen.InfoRow = Nothing
        ' With an empty Info table the bound is -1, so any row number of zero or more fails the
        ' test and the result stays Nothing instead of the indexer throwing.
        If RowNum <= (MainForm.DataSetRenrafen.Info.Rows.Count - 1) Then
            Drow = MainForm.DataSetRenrafen.Info(RowNum)
        End If

        Return Drow

    End Function


    ''' <summary>
    ''' Right-aligns text in a field of S characters by adding leading spaces, e.g. PAD("42", 5)
    ''' gives "   42"; text already S characters or longer comes back unchanged, never cut short.
    ''' </summary>
    Function PAD(ByVal Tstr As String, ByVal S As Short) As String
        PAD = ""
        ' S is a ByVal copy, so reusing it as the pad count does not affect the caller; a negative
        ' count is clamped to zero because Space rejects negative lengths.
        S = S - Len(Tstr)
        If S < 0 Then S = 0
        PAD = Space(S) & Tstr
    End Function
    ''' <summary>
    ''' Rebuilds an unsigned 16-bit number from a Boolean array with bit 0 as least significant; the
    ''' array must hold at least 16 elements or the loop indexes past its end.
    ''' </summary>
    Function bintoint(ByVal bin() As Boolean) As Integer
        Dim p As Short
        bintoint = 0
        For p = 0 To 15
            ' Each set bit adds its power of two, so bits 0 and 2 set give 1 + 4 = 5, and all 16
            ' set give 65535; an array made by Inttobin(-1) therefore reads back as 65535, not -1.
            If bin(p) = True Then bintoint = bintoint + 2 ^ p
        Next p
    End Function

    ''' <summary>
    ''' Reads two bytes at offset st as a big-endian unsigned 16-bit value; st + 1 must still be
    ''' inside the array.
    ''' </summary>
    Function valbin2(ByVal InBytes() As Byte, ByVal st As Short) As Integer
        Dim dbT1, dbT2, dbT4 As Integer
        'convert 16bit integer
        dbT1 = InBytes(st)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        dbT2 = InBytes(st + 1)
        If dbT2 < 0 Then dbT2 = dbT2 + 256
        ' High byte first: bytes 0x12 then 0x34 give 18 * 256 + 52 = 4660; the range is 0 to
        ' 65535.
        dbT4 = dbT1 * 256 + dbT2
        Return dbT4
    End Function
    ''' <summary>
    ''' Reads four bytes at offset st as a big-endian unsigned 32-bit value, returned as Long so
    ''' values above 2147483647 stay positive; st + 3 must be inside the array.
    ''' </summary>
    Function valbin4(ByVal InBytes() As Byte, ByVal st As Short) As Long
        Dim dbT1, dbT4 As Long
        dbT4 = 0
        'convert 32bit integer
        dbT1 = InBytes(st)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        ' The weights are Double literals, so each partial sum is worked out in Double and
        ' converted back to Long; every term is a whole number, so nothing is rounded away.
        dbT4 = dbT4 + dbT1 * 16777216.0#
        dbT1 = InBytes(st + 1)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        dbT4 = dbT4 + dbT1 * 65536.0#
        dbT1 = InBytes(st + 2)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        dbT4 = dbT4 + dbT1 * 256.0#
        dbT1 = InBytes(st + 3)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        dbT4 = dbT4 + dbT1 * 1.0#
        ' Example: bytes 0, 1, 0, 2 give 1 * 65536 + 2 = 65538, and four 0xFF bytes give
        ' 4294967295.
        Return dbT4

    End Function
    ''' <summary>
    ''' Same big-endian byte pair as valbin2, but read as a signed 16-bit two's-complement value in
    ''' the range -32768 to 32767.
    ''' </summary>
    Function valbin2S(ByVal InBytes() As Byte, ByVal st As Short) As Integer
        Dim dbT1, dbT2, dbT4 As Integer
        dbT1 = InBytes(st)
        If dbT1 < 0 Then dbT1 = dbT1 + 256
        dbT2 = InBytes(st + 1)
        If dbT2 < 0 Then dbT2 = dbT2 + 256
        dbT4 = dbT1 * 256 + dbT2
        ' Results above 32767 have the sign bit set, so 65536 is taken off: bytes 0xFF, 0xFE give
        ' 65534, which becomes -2.
        If dbT4 > 32767 Then dbT4 = dbT4 - 65536
        Return dbT4
    End Function
    ''' <summary>
    ''' Feeds one byte into a running CRC-16 using the polynomial 0x8408, the bit-reversed form of
    ''' 0x1021, taking data bits least significant first; CRC16 carries the value between calls, so
    ''' the caller seeds it once and calls this for every byte in order.
    ''' </summary>
    Sub CRC16Byte(ByVal Data As Integer, ByRef CRC16 As Integer)
        Dim P2 As Short
        Dim cdata As Integer
        ' A byte that arrives sign-extended as -128 to -1 is moved back into 0 to 255 so that
        ' halving it below shifts out the right bits.
        If Data < 0 Then Data = Data + 256
        For P2 = 1 To 8
            ' Only the lowest bit of this XOR matters: it is the current data bit XOR the CRC's
            ' low bit, the bit that decides whether the polynomial is applied.
            cdata = Data Xor CRC16
            ' The two floored halves match only for odd numbers: 3 gives 1 and 1, 4 gives 2 and 1,
            ' and 0 gives 0 and -1; so this branch runs when the low bit is 1.
            If Int(cdata / 2) = Int((cdata - 1) / 2) Then
                CRC16 = Int(CRC16 / 2)
                ' After the CRC is shifted right one place, the polynomial is XORed in. In the
                ' other branch the CRC is only shifted.
                CRC16 = &H8408 Xor CRC16
            Else
                CRC16 = Int(CRC16 / 2)
            End If
            ' Halving moves the next data bit into the lowest place for the following pass; eight
            ' passes use the whole byte.
            Data = Int(Data / 2)
        Next P2
    End Sub
    ''' <summary>
    ''' Formats a value of 0 to 255 as exactly two uppercase hex digits, e.g. 171 gives "AB" and 5
    ''' gives "05".
    ''' </summary>
    Function DectoHex(ByVal D As Short) As String
        Dim D1, D2 As Short
        Dim hexchar As String
        hexchar = ""
        ' Int floors, so 171 splits into 10 and 11; a value above 255 gives a high part over 15,
        ' which matches no case below and leaves the first digit out.
        D1 = Int(D / 16)
        D2 = D - D1 * 16
        ' Each nibble is mapped by its own case; any value outside 0 to 15 adds no character.
        Select Case (D1)
            Case 0
                hexchar = "0"
            Case 1
                hexchar = "1"
            Case 2
                hexchar = "2"
            Case 3
                hexchar = "3"
            Case 4
                hexchar = "4"
            Case 5
                hexchar = "5"
            Case 6
                hexchar = "6"
            Case 7
                hexchar = "7"
            Case 8
                hexchar = "8"
            Case 9
                hexchar = "9"
            Case 10
                hexchar = "A"
            Case 11
                hexchar = "B"
            Case 12
                hexchar = "C"
            Case 13
                hexchar = "D"
            Case 14
                hexchar = "E"
            Case 15
                hexchar = "F"
        End Select
        Select Case (D2)
            Case 0
                hexchar = hexchar & "0"
            Case 1
                hexchar = hexchar & "1"
            Case 2
                hexchar = hexchar & "2"
            Case 3
                hexchar = hexchar & "3"
            Case 4
                hexchar = hexchar & "4"
            Case 5
                hexchar = hexchar & "5"
            Case 6
                hexchar = hexchar & "6"
            Case 7
                hexchar = hexchar & "7"
            Case 8
                hexchar = hexchar & "8"
            Case 9
                hexchar = hexchar & "9"
            Case 10
                hexchar = hexchar & "A"
            Case 11
                hexchar = hexchar & "B"
            Case 12
                hexchar = hexchar & "C"
            Case 13
                hexchar = hexchar & "D"
            Case 14
                hexchar = hexchar & "E"
            Case 15
                hexchar = hexchar & "F"
        End Select
        Return hexchar
    End Function
    ''' <summary>
    ''' Turns a resistance in ohms into Celsius and Fahrenheit by linear interpolation in a fixed
    ''' resistance table, returning both through the ByRef arguments.
    ''' </summary>
    Sub TempConvert(ByVal Ohm As Single, ByRef TempF As Single, ByRef TempC As Single)
        Dim Temp(40) As Single
        Dim Cel(40) As Single
        Dim P1 As Short
        ' Entries 1 to 34 pair a resistance with a Celsius value in 5-degree steps from -40 to
        ' 125, with resistance falling as temperature rises; element 0 of both arrays is never
        ' used.
        Temp(1) = 195652
        Cel(1) = -40
        Temp(2) = 148171
        Cel(2) = -35
        Temp(3) = 113347
        Cel(3) = -30
        Temp(4) = 87559
        Cel(4) = -25
        Temp(5) = 68237
        Cel(5) = -20
        Temp(6) = 53649
        Cel(6) = -15
        Temp(7) = 42506
        Cel(7) = -10
        Temp(8) = 33892
        Cel(8) = -5
        Temp(9) = 27218
        Cel(9) = 0
        Temp(10) = 22021
        Cel(10) = 5
        Temp(11) = 17925
        Cel(11) = 10
        Temp(12) = 14673
        Cel(12) = 15
        Temp(13) = 12081
        Cel(13) = 20
        Temp(14) = 10000
        Cel(14) = 25
        Temp(15) = 8315
        Cel(15) = 30
        Temp(16) = 6948
        Cel(16) = 35
        Temp(17) = 5833
        Cel(17) = 40
        Temp(18) = 4917
        Cel(18) = 45
        Temp(19) = 4161
        Cel(19) = 50
        Temp(20) = 3535
        Cel(20) = 55
        Temp(21) = 3014
        Cel(21) = 60
        Temp(22) = 2586
        Cel(22) = 65
        Temp(23) = 2228
        Cel(23) = 70
        Temp(24) = 1925
        Cel(24) = 75
        Temp(25) = 1669
        Cel(25) = 80
        Temp(26) = 1452
        Cel(26) = 85
        Temp(27) = 1268
        Cel(27) = 90
        Temp(28) = 1110
        Cel(28) = 95
        Temp(29) = 974
        Cel(29) = 100
        Temp(30) = 858
        Cel(30) = 105
        Temp(31) = 758
        Cel(31) = 110
        Temp(32) = 672
        Cel(32) = 115
        Temp(33) = 596
        Cel(33) = 120
        Temp(34) = 531
        Cel(34) = 125

        ' This is the result when no entry matches. At or below 531 ohm the loop never fires and
        ' the result stays 125 C.
        TempC = Cel(34)
        ' Scans from the cold end for the first entry whose resistance is below the input, which
        ' puts the input between entries P1 - 1 and P1.
        For P1 = 2 To 34
            If Ohm > Temp(P1) Then
                ' Because resistance falls as temperature rises, the denominator is negative and
                ' the slope comes out right. For 12000 ohm, entry 14 (10000, 25 C) is the first
                ' below, giving 25 + 5 * 2000 / (10000 - 12081) = about 20.2 C. Inputs above
                ' 148171 ohm match entry 2 at once and extrapolate below -35 C, e.g. 200000 ohm
                ' gives about -40.5 C.
                TempC = Cel(P1) + (Cel(P1) - Cel(P1 - 1)) * (Ohm - Temp(P1)) / (Temp(P1) - Temp(P1 - 1))
                ' Forcing the counter to the last index ends the loop after Next, so only the
                ' first bracketing pair is used.
                P1 = 34
            End If
        Next P1
        ' Standard Celsius to Fahrenheit, so 25 C gives 77 F.
        TempF = TempC * 9 / 5 + 32
    End Sub
    ''' <summary>
    ''' Parses combo-box or free text through RVal and returns 0 instead of letting any exception
    ''' reach the caller.
    ''' </summary>
    Function ComboVal(ByVal Str As String) As Single
        Try
            ComboVal = RVal(Str)
        Catch ex As Exception
            ComboVal = 0
        End Try

    End Function
    ''' <summary>
    ''' Turns a value and its maximum into a 0 to 100 bar length on a cubic scale, so small values
    ''' stay short and the bar grows faster near the maximum.
    ''' </summary>
    Function ExpoBar(ByVal Ahrs As Single, ByVal MaxAhrs As Single) As Short
        Dim Dis1, Dis2 As Single
        ' Both values are cubed before dividing, so the bar follows the cube of the ratio rather
        ' than the ratio itself.
        Dis1 = Ahrs ^ 3
        Dis2 = MaxAhrs ^ 3
        ' A maximum of zero or less means no scale, so the bar is 0 whatever the value.
        If MaxAhrs > 0 Then
            ' A tiny positive maximum can cube to zero in Single precision; that case is shown as
            ' a full bar instead of dividing by zero.
            If Dis2 <> 0 Then
                ' Example: 6 of 10 gives 216 / 1000 * 100 = 21.6.
                Dis2 = Dis1 / Dis2 * 100
            Else
                Dis2 = 100
            End If
            ' Any value above 0.1 gets at least 7, so a small but real amount still shows; 2 of 10
            ' would be 0.8 and becomes 7.
            If Ahrs > 0.1 And Dis2 < 7 Then Dis2 = 7
        Else
            Dis2 = 0
        End If

        ' Clamps the result: a value above its maximum would give more than 100, and a negative
        ' value cubes to a negative number.
        If Dis2 > 100 Then Dis2 = 100
        If Dis2 < 0 Then Dis2 = 0
        ' Assigning the Single to the Short result rounds to the nearest whole number, so 21.6
        ' becomes 22.
        ExpoBar = Dis2
    End Function
    ' **************************************************************************
    Public Function TagFound(ByVal Tag As String, ByRef LineSTR As String) As Boolean

        ' Finds Tag in LineSTR without regard to case. If found with text after it, LineSTR is
        ' replaced by that trailing text and True is returned; otherwise LineSTR is left as it was
        ' and False comes back.
        Dim n As Short
        TagFound = False
        ' A line no longer than the tag cannot hold the tag plus a value, so the search is
        ' skipped.
        If Len(LineSTR) <= Len(Tag) Then GoTo Stagfi
        ' Both strings are uppercased and the compare is textual, so "v=" matches "V="; only the
        ' first occurrence counts.
        n = InStr(UCase(LineSTR), UCase(Tag), CompareMethod.Text)
        If n <= 0 Then GoTo Stagfi
        ' n moves from the tag's first character to the first character after it, e.g. tag "V="
        ' found at position 5 of "abc v=12.5" gives n = 7.
        n = n + Len(Tag)
        ' A tag at the very end leaves nothing after it, so the result is False and the line is
        ' not cut.
        If Len(LineSTR) < n Then GoTo Stagfi
        ' Because LineSTR is ByRef, the caller's string now holds only the text after the tag,
        ' "12.5" in the example, ready for a numeric parse.
        LineSTR = Mid(LineSTR, n)
        TagFound = True
Stagfi:
    End Function
    ' **************************************************************************
    Function LineSingle(ByVal ISt As String) As Single()
        ' Splits a tab-separated line into numbers, one Single per field in order, using RVal for
        ' each field.
        Dim P1, P2, P3 As Short
        ' The result always has 101 slots, indexes 0 to 100; fields that are empty or past the end
        ' of the line keep -1, so a field that really holds -1 cannot be told apart from a missing
        ' one.
        Dim OutVal(100) As Single
        For P1 = 0 To 100
            OutVal(P1) = -1
        Next P1
        P2 = 0
        P3 = 0
        ' If a conversion throws, parsing stops and the values read so far are still returned.
        Try
            ' P3 is the position of the tab that ended the previous field (0 at the start) and P2
            ' is the end of the current field; the loop stops once P2 reaches the line's length.
            For P1 = 0 To 100
                If P2 < Len(ISt) Then
                    ' Searches for the next tab after the previous one.
                    P2 = InStr(P2 + 1, ISt, Chr(9), CompareMethod.Text)
                    ' With no further tab, the field runs to the end of the line, so the end is
                    ' placed one past the last character.
                    If P2 = 0 Then P2 = Len(ISt) + 1
                    ' A field is parsed only if it has at least one character. For "1.5", tab,
                    ' tab, "3" the slots come out as 1.5, -1, 3, then -1 for all others.
                    If P2 > (P3 + 1) Then OutVal(P1) = RVal(Mid(ISt, P3 + 1, P2 - P3 - 1))
                    P3 = P2
                    If P2 = 0 Then P1 = 100
                Else
                    P1 = 100
                End If
            Next P1
        Catch ex As Exception

        End Try
        ' The array is returned even when the line is empty, in which case every slot is -1.
        LineSingle = OutVal
    End Function
    ' **************************************************************************
    Function ConfigSingle(ByVal InStr As String, ByVal pos As Short) As Single
        ' Returns field number pos (zero-based) of a semicolon-separated line as a number, or 0
        ' when the line has 5 or fewer characters or holds too few fields.
        Dim P1, start, finish, SemiNum As Short
        ConfigSingle = 0
        SemiNum = 0
        start = 0
        finish = 0
        ' Field 0 starts at the first character with no semicolon before it, so its start is known
        ' before scanning.
        If pos = 0 Then start = 1
        ' Lines of 5 characters or less are not parsed at all and the default result is returned.
        If Len(InStr) > 5 Then
            ' The last character is never examined, so a semicolon in that place is not counted as
            ' a separator.
            For P1 = 1 To Len(InStr) - 1
                If Mid(InStr, P1, 1) = ";" Then
                    SemiNum = SemiNum + 1
                    ' The pos-th semicolon marks the start of the wanted field, one character
                    ' after it.
                    If SemiNum = pos Then
                        If start = 0 Then start = P1 + 1
                    Else
                        ' The next semicolon after the start closes the field; setting the counter
                        ' to the loop's end stops the scan.
                        If start > 0 Then
                            finish = P1 - 1
                            P1 = Len(InStr) - 1
                        End If
                    End If
                End If
            Next P1
            ' No closing semicolon means the wanted field is the last one and runs to the end: for
            ' "12;34;56" and pos 2 this gives "56".
            If start > 0 And finish = 0 Then ConfigSingle = CDec(Mid(InStr, start, Len(InStr) - start + 1))
            ' A closed field: for "12;34;56" and pos 1, start is 4 and finish 5, giving "34" and
            ' the value 34. CDec throws on text that is not a number, and nothing here catches it.
            If start > 0 And finish > 0 Then ConfigSingle = CDec(Mid(InStr, start, finish - start + 1))
        End If
    End Function
    ' **************************************************************************
    Function ConfigUcaseText(ByVal InStr As String, ByVal pos As Short) As String
        ' Same field scan as ConfigSingle, but returns the field as text with surrounding spaces
        ' removed and in upper case, or an empty string when the field is absent.
        Dim P1, start, finish, SemiNum As Short
        ConfigUcaseText = ""
        SemiNum = 0
        start = 0
        finish = 0
        If pos = 0 Then start = 1
        If Len(InStr) > 5 Then
            For P1 = 1 To Len(InStr) - 1
                If Mid(InStr, P1, 1) = ";" Then
                    SemiNum = SemiNum + 1
                    If SemiNum = pos Then
                        If start = 0 Then start = P1 + 1
                    Else
                        If start > 0 Then
                            finish = P1 - 1
                            P1 = Len(InStr) - 1
                        End If
                    End If
                End If
            Next P1
            If start > 0 And finish = 0 Then ConfigUcaseText = Mid(InStr, start, Len(InStr) - start + 1)
            If start > 0 And finish > 0 Then ConfigUcaseText = Mid(InStr, start, finish - start + 1)
        End If
        ' Trimming and upper-casing are done last, so they also run on the empty default result.
        ConfigUcaseText = UCase(Trim(ConfigUcaseText))
    End Function
    ''' <summary>
    ''' Same field scan as ConfigSingle, returning the field text trimmed but with its case kept.
    ''' </summary>
    Function ConfigText(ByVal InStr As String, ByVal pos As Short) As String
        Dim P1, start, finish, SemiNum As Short
        ConfigText = ""
        SemiNum = 0
        start = 0
        finish = 0
        If pos = 0 Then start = 1
        If Len(InStr) > 5 Then
            For P1 = 1 To Len(InStr) - 1
                If Mid(InStr, P1, 1) = ";" Then
                    SemiNum = SemiNum + 1
                    If SemiNum = pos Then
                        If start = 0 Then start = P1 + 1
                    Else
                        If start > 0 Then
                            finish = P1 - 1
                            P1 = Len(InStr) - 1
                        End If
                    End If
                End If
            Next P1
            If start > 0 And finish = 0 Then ConfigText = Mid(InStr, start, Len(InStr) - start + 1)
            If start > 0 And finish > 0 Then ConfigText = Mid(InStr, start, finish - start + 1)
        End If
        ' Only outer spaces are removed; spaces inside the field remain.
        ConfigText = Trim(ConfigText)
    End Function
    ''' <summary>
    ''' Returns the file name with its extension from a backslash path, e.g. "C:\data\log.txt" gives
    ''' "log.txt". A name with no backslash returns an empty string.
    ''' </summary>
    Function ShortFileNamewEXT(ByVal LongName As String) As String
        Dim P1, slash, L As Short
        ShortFileNamewEXT = ""
        slash = 0
        L = Len(LongName)
        If L > 0 Then
            ' Scans from the end, and the slash = 0 test keeps the first backslash met, which is
            ' the last one in the path.
            For P1 = L To 1 Step -1
                If Mid(LongName, P1, 1) = "\" And slash = 0 Then slash = P1
            Next P1

            ' A path ending in a backslash gives a zero-length Mid and so an empty name.
            If slash > 0 Then ShortFileNamewEXT = Mid(LongName, slash + 1, L - slash)
        End If
    End Function
    ''' <summary>
    ''' Returns the file name from a path without a three-letter extension, e.g. "C:\data\log.txt"
    ''' gives "log". Unlike ShortFileNamewEXT, a bare name with no backslash is used as it is.
    ''' </summary>
    Function ShortFileNamewoEXT(ByVal LongName As String) As String
        Dim P1, slash, L As Short
        ShortFileNamewoEXT = ""
        slash = 0
        L = Len(LongName)
        If L > 0 Then
            For P1 = L To 1 Step -1
                If Mid(LongName, P1, 1) = "\" And slash = 0 Then slash = P1
            Next P1

            If slash > 0 Then ShortFileNamewoEXT = Mid(LongName, slash + 1, L - slash)
        End If
        ' With no backslash the whole input is taken as the file name.
        If slash = 0 Then ShortFileNamewoEXT = LongName
        If Len(ShortFileNamewoEXT) >= 4 Then
            ' Only a dot exactly fourth from the end is treated as an extension, so "log.txt"
            ' becomes "log" while "log.json" and "archive" come back unchanged.
            If Mid(ShortFileNamewoEXT, Len(ShortFileNamewoEXT) - 3, 1) = "." Then
                ShortFileNamewoEXT = Mid(ShortFileNamewoEXT, 1, Len(ShortFileNamewoEXT) - 4)
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the folder part of a path including its trailing backslash, e.g. "C:\data\log.txt"
    ''' gives "C:\data\"; no backslash, or one only in the first place, gives an empty string.
    ''' </summary>
    Function GetDirectory(ByVal LongName As String) As String
        Dim P1, slash, L As Short
        GetDirectory = ""
        slash = 0
        L = Len(LongName)
        If L > 0 Then
            For P1 = L To 1 Step -1
                If Mid(LongName, P1, 1) = "\" And slash = 0 Then slash = P1
            Next P1

            ' slash > 1 rejects a backslash in the first place, so "\file.txt" yields no folder.
            If slash > 1 Then GetDirectory = Mid(LongName, 1, slash)
        End If

    End Function
    ''' <summary>
    ''' Trims the text and replaces every semicolon with a space, so the text cannot add extra field
    ''' separators to a semicolon-delimited line later read by ConfigText or ConfigSingle.
    ''' </summary>
    Function NoSemi(ByVal InStr As String) As String
        Dim Strx As Char
        Dim P1 As Short
        InStr = Trim(InStr)
        NoSemi = ""
        If Len(InStr) > 0 Then
            For P1 = 1 To Len(InStr)
                Strx = Mid(InStr, P1, 1)
                If Strx = ";" Then
                    NoSemi = NoSemi & " "
                Else
                    NoSemi = NoSemi & Strx
                End If
            Next P1
        End If

    End Function
    ''' <summary>
    ''' Maps one uppercase hex digit to its value; "0", lowercase letters, longer strings and any
    ''' other text all give 0.
    ''' </summary>
    Function valhex(ByVal str2 As String) As Integer
        valhex = 0
        Select Case str2
            Case "1"
                valhex = 1
            Case "2"
                valhex = 2
            Case "3"
                valhex = 3
            Case "4"
                valhex = 4
            Case "5"
                valhex = 5
            Case "6"
                valhex = 6
            Case "7"
                valhex = 7
            Case "8"
                valhex = 8
            Case "9"
                valhex = 9
            Case "A"
                valhex = 10
            Case "B"
                valhex = 11
            Case "C"
                valhex = 12
            Case "D"
                valhex = 13
            Case "E"
                valhex = 14
            Case "F"
                valhex = 15
        End Select
        Return valhex
    End Function
    ''' <summary>
    ''' Reads the first two characters as uppercase hex digits, high digit first, and returns 0 to
    ''' 255; lowercase or non-hex characters count as 0, and a string shorter than two characters
    ''' makes GetChar throw.
    ''' </summary>
    Function valhex2(ByVal str2 As String) As Integer
        Dim h1, h2 As Integer

        valhex2 = 0
        h1 = 0
        ' Character codes 49 to 57 are "1" to "9" and 65 to 70 are "A" to "F"; "0" needs no case
        ' because its weight is 0. The first digit is weighted by 16.
        Select Case Asc(GetChar(str2, 1))
            Case 49
                h1 = 16
            Case 50
                h1 = 32
            Case 51
                h1 = 48
            Case 52
                h1 = 64
            Case 53
                h1 = 80
            Case 54
                h1 = 96
            Case 55
                h1 = 112
            Case 56
                h1 = 128
            Case 57
                h1 = 144
            Case 65
                h1 = 160
            Case 66
                h1 = 176
            Case 67
                h1 = 192
            Case 68
                h1 = 208
            Case 69
                h1 = 224
            Case 70
                h1 = 240
        End Select

        h2 = 0
        Select Case Asc(GetChar(str2, 2))
            Case 49
                h2 = 1
            Case 50
                h2 = 2
            Case 51
                h2 = 3
            Case 52
                h2 = 4
            Case 53
                h2 = 5
            Case 54
                h2 = 6
            Case 55
                h2 = 7
            Case 56
                h2 = 8
            Case 57
                h2 = 9
            Case 65
                h2 = 10
            Case 66
                h2 = 11
            Case 67
                h2 = 12
            Case 68
                h2 = 13
            Case 69
                h2 = 14
            Case 70
                h2 = 15
        End Select
        ' Example: "3F" gives 48 + 15 = 63, and "FF" gives 255.
        Return h1 + h2
    End Function
    ''' <summary>
    ''' Same two-digit hex read as valhex2, but the byte is treated as signed, giving -128 to 127.
    ''' </summary>
    Function valhex2S(ByVal str2 As String) As Integer
        Dim h1, h2 As Integer

        valhex2S = 0
        h1 = 0
        Select Case Asc(GetChar(str2, 1))
            Case 49
                h1 = 16
            Case 50
                h1 = 32
            Case 51
                h1 = 48
            Case 52
                h1 = 64
            Case 53
                h1 = 80
            Case 54
                h1 = 96
            Case 55
                h1 = 112
            Case 56
                h1 = 128
            Case 57
                h1 = 144
            Case 65
                h1 = 160
            Case 66
                h1 = 176
            Case 67
                h1 = 192
            Case 68
                h1 = 208
            Case 69
                h1 = 224
            Case 70
                h1 = 240
        End Select

        h2 = 0
        Select Case Asc(GetChar(str2, 2))
            Case 49
                h2 = 1
            Case 50
                h2 = 2
            Case 51
                h2 = 3
            Case 52
                h2 = 4
            Case 53
                h2 = 5
            Case 54
                h2 = 6
            Case 55
                h2 = 7
            Case 56
                h2 = 8
            Case 57
                h2 = 9
            Case 65
                h2 = 10
            Case 66
                h2 = 11
            Case 67
                h2 = 12
            Case 68
                h2 = 13
            Case 69
                h2 = 14
            Case 70
                h2 = 15
        End Select
        valhex2S = h1 + h2
        ' Values above 127 have the sign bit set, so 256 is taken off: "FF" gives -1 and "80"
        ' gives -128.
        If valhex2S > 127 Then valhex2S = valhex2S - 256
    End Function
    ''' <summary>
    ''' Same CRC-16 bit loop as CRC16Byte, without the negative-byte adjustment, so Data should
    ''' already be 0 to 255.
    ''' </summary>
    Sub CRC16Val(ByVal Data As Integer, ByRef CRC16 As Integer)
        Dim P2 As Short
        Dim cdata As Integer

        For P2 = 1 To 8
            cdata = Data Xor CRC16
            If Int(cdata / 2) = Int((cdata - 1) / 2) Then
                CRC16 = Int(CRC16 / 2)
                CRC16 = &H8408 Xor CRC16
            Else
                CRC16 = Int(CRC16 / 2)
            End If
            Data = Int(Data / 2)
        Next P2
    End Sub
    ''' <summary>
    ''' Reads an unsigned byte value as signed: 200 gives -56; values 0 to 127 pass through
    ''' unchanged.
    ''' </summary>
    Function ByteSign(ByVal X As Integer) As Short
        If X > 127 Then X = X - 256
        Return X
    End Function
    ' **************************************************************************
    Sub RollLeftC(ByRef bit() As Boolean)

        ' Rotates a 16-element bit array left by two places in place, so the caller's array
        ' changes. Each pass moves bit 15 round to bit 0 and shifts the rest up by one.
        Dim ExtBit As Boolean

        ExtBit = bit(15)
        bit(15) = bit(14)
        bit(14) = bit(13)
        bit(13) = bit(12)
        bit(12) = bit(11)
        bit(11) = bit(10)
        bit(10) = bit(9)
        bit(9) = bit(8)
        bit(8) = bit(7)
        bit(7) = bit(6)
        bit(6) = bit(5)
        bit(5) = bit(4)
        bit(4) = bit(3)
        bit(3) = bit(2)
        bit(2) = bit(1)
        bit(1) = bit(0)
        bit(0) = ExtBit
        ' The second identical pass makes the total rotation two places: a lone bit 15 goes to bit
        ' 0 in the first pass and to bit 1 in the second.
        ExtBit = bit(15)
        bit(15) = bit(14)
        bit(14) = bit(13)
        bit(13) = bit(12)
        bit(12) = bit(11)
        bit(11) = bit(10)
        bit(10) = bit(9)
        bit(9) = bit(8)
        bit(8) = bit(7)
        bit(7) = bit(6)
        bit(6) = bit(5)
        bit(5) = bit(4)
        bit(4) = bit(3)
        bit(3) = bit(2)
        bit(2) = bit(1)
        bit(1) = bit(0)
        bit(0) = ExtBit
    End Sub
    ' **************************************************************************
    Function RemoveSpaces(ByVal InStr As String) As String
        ' Collapses each run of spaces into a single space, keeping the first space of each run.
        ' Tabs and other whitespace are left alone, so "a   b" becomes "a b".
        Dim Strx As Char
        Dim P1 As Short
        Dim space As Boolean
        RemoveSpaces = ""
        space = 0
        For P1 = 1 To Len(InStr)
            Strx = Mid(InStr, P1, 1)
            ' The flag records that the last character kept was a space; further spaces are
            ' dropped until a non-space character clears the flag.
            If space Then
                If Strx <> " " Then
                    space = 0
                    RemoveSpaces = RemoveSpaces & Strx
                End If
            Else
                RemoveSpaces = RemoveSpaces & Strx
                If Strx = " " Then space = 1
            End If
        Next P1
    End Function
    ''' <summary>
    ''' Converts a raw ADC reading to Fahrenheit using the linear formula below; the part before * 9
    ''' / 5 + 32 gives Celsius.
    ''' </summary>
    Function CPUTempF(ByVal CPUTempADC As Integer) As Single
        Dim Dis1 As Single
        ' Example: 1638 gives 2.5 * 1638 / 4095 = 1.0, then (1.0 - 0.986) / 0.00355 = about 3.94
        ' C, which is about 39.1 F.
        Dis1 = (2.5 * CPUTempADC / 4095 - 0.986) / 0.00355 * 9 / 5 + 32
        CPUTempF = Dis1
    End Function


    ''' <summary>
    ''' Splits a 16-bit value into a 16-element Boolean array with bit 0 least significant, the
    ''' layout bintoint and bintohex4 expect.
    ''' </summary>
    Public Function Inttobin(ByVal D As Integer) As Boolean()
        Dim p As Short
        Dim bit(15) As Boolean
        ' A negative input is wrapped to its two's-complement pattern, so -2 becomes 65534: bit 0
        ' clear, bits 1 to 15 set.
        If D < 0 Then D = D + 65536
        For p = 15 To 0 Step -1
            ' Works from the top bit down, taking off each power of two that fits, so the bits
            ' that remain always match the remainder.
            If D >= 2 ^ p Then
                bit(p) = True
                D = D - 2 ^ p
            Else
                bit(p) = False
            End If
        Next p
        Return bit
    End Function
    ''' <summary>
    ''' Packs a 16-bit value into two characters, low byte first; negatives are first wrapped to 0
    ''' to 65535.
    ''' </summary>
    Function InttoChr(ByVal D As Integer) As String
        Dim dlb, dhb As Short
        InttoChr = ""
        If D < 0 Then D = D + 65536
        ' Example: 321 gives a high byte of 1 and a low byte of 65, so the result is Chr(65)
        ' followed by Chr(1).
        dhb = Int(D / 256)
        dlb = D - dhb * 256
        InttoChr = Chr(dlb) & Chr(dhb)
    End Function
    ''' <summary>
    ''' Formats a 16-bit value as exactly four uppercase hex digits, e.g. 4660 gives "1234" and -1
    ''' gives "FFFF".
    ''' </summary>
    Function InttoHex(ByVal D As Integer) As String
        Dim dw, dx, dy As Short
        InttoHex = ""
        ' Negatives are wrapped to their two's-complement pattern before the digits are split out.
        If D < 0 Then D = &H10000 + D
        ' Each step takes the digit for one power of 16 and removes it, so D ends up holding only
        ' the lowest digit for the last Select.
        dw = Int(D / &H1000)
        D = D - dw * &H1000
        dx = Int(D / &H100)
        D = D - dx * &H100
        dy = Int(D / &H10)
        D = D - dy * &H10

        ' A value of 65536 or more gives a top digit over 15, which matches no case, so no leading
        ' character is produced.
        Select Case dw
            Case 0
                InttoHex = "0"
            Case 1
                InttoHex = "1"
            Case 2
                InttoHex = "2"
            Case 3
                InttoHex = "3"
            Case 4
                InttoHex = "4"
            Case 5
                InttoHex = "5"
            Case 6
                InttoHex = "6"
            Case 7
                InttoHex = "7"
            Case 8
                InttoHex = "8"
            Case 9
                InttoHex = "9"
            Case 10
                InttoHex = "A"
            Case 11
                InttoHex = "B"
            Case 12
                InttoHex = "C"
            Case 13
                InttoHex = "D"
            Case 14
                InttoHex = "E"
            Case 15
                InttoHex = "F"
        End Select

        Select Case dx
            Case 0
                InttoHex = InttoHex & "0"
            Case 1
                InttoHex = InttoHex & "1"
            Case 2
                InttoHex = InttoHex & "2"
            Case 3
                InttoHex = InttoHex & "3"
            Case 4
                InttoHex = InttoHex & "4"
            Case 5
                InttoHex = InttoHex & "5"
            Case 6
                InttoHex = InttoHex & "6"
            Case 7
                InttoHex = InttoHex & "7"
            Case 8
                InttoHex = InttoHex & "8"
            Case 9
                InttoHex = InttoHex & "9"
            Case 10
                InttoHex = InttoHex & "A"
            Case 11
                InttoHex = InttoHex & "B"
            Case 12
                InttoHex = InttoHex & "C"
            Case 13
                InttoHex = InttoHex & "D"
            Case 14
                InttoHex = InttoHex & "E"
            Case 15
                InttoHex = InttoHex & "F"
        End Select

        Select Case dy
            Case 0
                InttoHex = InttoHex & "0"
            Case 1
                InttoHex = InttoHex & "1"
            Case 2
                InttoHex = InttoHex & "2"
            Case 3
                InttoHex = InttoHex & "3"
            Case 4
                InttoHex = InttoHex & "4"
            Case 5
                InttoHex = InttoHex & "5"
            Case 6
                InttoHex = InttoHex & "6"
            Case 7
                InttoHex = InttoHex & "7"
            Case 8
                InttoHex = InttoHex & "8"
            Case 9
                InttoHex = InttoHex & "9"
            Case 10
                InttoHex = InttoHex & "A"
            Case 11
                InttoHex = InttoHex & "B"
            Case 12
                InttoHex = InttoHex & "C"
            Case 13
                InttoHex = InttoHex & "D"
            Case 14
                InttoHex = InttoHex & "E"
            Case 15
                InttoHex = InttoHex & "F"
        End Select

        Select Case D
            Case 0
                InttoHex = InttoHex & "0"
            Case 1
                InttoHex = InttoHex & "1"
            Case 2
                InttoHex = InttoHex & "2"
            Case 3
                InttoHex = InttoHex & "3"
            Case 4
                InttoHex = InttoHex & "4"
            Case 5
                InttoHex = InttoHex & "5"
            Case 6
                InttoHex = InttoHex & "6"
            Case 7
                InttoHex = InttoHex & "7"
            Case 8
                InttoHex = InttoHex & "8"
            Case 9
                InttoHex = InttoHex & "9"
            Case 10
                InttoHex = InttoHex & "A"
            Case 11
                InttoHex = InttoHex & "B"
            Case 12
                InttoHex = InttoHex & "C"
            Case 13
                InttoHex = InttoHex & "D"
            Case 14
                InttoHex = InttoHex & "E"
            Case 15
                InttoHex = InttoHex & "F"
        End Select
    End Function

    ''' <summary>
    ''' Runs one byte through the same CRC-16 loop as CRC16Byte, where the byte is given as two
    ''' uppercase hex characters and decoded by valhex2.
    ''' </summary>
    Sub CRC16hex2(ByVal str2 As String, ByRef CRC16 As Integer)
        Dim P2 As Short
        Dim cdata, value As Integer
        ' Characters that are not uppercase hex count as 0 in valhex2, so such input still updates
        ' the CRC, as a different byte.
        value = valhex2(str2)
        For P2 = 1 To 8
            cdata = value Xor CRC16
            If Int(cdata / 2) = Int((cdata - 1) / 2) Then
                CRC16 = Int(CRC16 / 2)
                CRC16 = &H8408 Xor CRC16
            Else
                CRC16 = Int(CRC16 / 2)
            End If
            value = Int(value / 2)
        Next P2


    End Sub

    ''' <summary>
    ''' Turns two uppercase hex characters into an 8-element bit array with bit 7 most significant;
    ''' e.g. "A5" sets bits 7, 5, 2 and 0, which bintoDec reads back as 165.
    ''' </summary>
    Function hextobin(ByVal str2 As String) As Boolean()

        Dim bin(7) As Boolean

        ' The first character fills bits 7 to 4; a character with no case leaves those bits False,
        ' as the array starts all False.
        Select Case Asc(GetChar(str2, 1))
            Case 48    'equates to 0 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 0
                bin(4) = 0
            Case 49 'equates to 1 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 0
                bin(4) = 1
            Case 50 'equates to 2 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 1
                bin(4) = 0
            Case 51 'equates to 3 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 1
                bin(4) = 1
            Case 52 'equates to 4 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 0
                bin(4) = 0
            Case 53 'equates to 5 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 0
                bin(4) = 1
            Case 54 'equates to 6 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 1
                bin(4) = 0
            Case 55 'equates to 7 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 1
                bin(4) = 1
            Case 56 'equates to 8 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 0
                bin(4) = 0
            Case 57 'equates to 9 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 0
                bin(4) = 1
            Case 65 'equates to 10 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 1
                bin(4) = 0
            Case 66 'equates to 11 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 1
                bin(4) = 1
            Case 67 'equates to 12 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 0
                bin(4) = 0
            Case 68 'equates to 13 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 0
                bin(4) = 1
            Case 69 'equates to 14 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 1
                bin(4) = 0
            Case 70 'equates to 15 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 1
                bin(4) = 1
        End Select
        ' The second character fills bits 3 to 0 in the same way.
        Select Case Asc(GetChar(str2, 2))
            Case 48    'equates to 0 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 0
                bin(0) = 0
            Case 49    'equates to 1 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 0
                bin(0) = 1
            Case 50 'equates to 2 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 1
                bin(0) = 0
            Case 51 'equates to 3 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 1
                bin(0) = 1
            Case 52 'equates to 4 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 0
                bin(0) = 0
            Case 53 'equates to 5 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 0
                bin(0) = 1
            Case 54 'equates to 6 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 1
                bin(0) = 0
            Case 55 'equates to 7 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 1
                bin(0) = 1
            Case 56 'equates to 8 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 0
                bin(0) = 0
            Case 57 'equates to 9 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 0
                bin(0) = 1
            Case 65 'equates to 10 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 1
                bin(0) = 0
            Case 66 'equates to 11 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 1
                bin(0) = 1
            Case 67 'equates to 12 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 0
                bin(0) = 0
            Case 68 'equates to 13 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 0
                bin(0) = 1
            Case 69 'equates to 14 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 1
                bin(0) = 0
            Case 70 'equates to 15 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 1
                bin(0) = 1
        End Select
        Return bin
    End Function
    ''' <summary>
    ''' Formats a 16-element bit array as four uppercase hex digits, bits 15 to 12 first; the
    ''' inverse of hex4tobin.
    ''' </summary>
    Function bintohex4(ByVal bin() As Boolean) As String
        Dim p1 As Short
        Dim hexVal As Short

        bintohex4 = ""

        hexVal = 0
        For p1 = 12 To 15
            If bin(p1) = True Then hexVal = hexVal + 2 ^ (p1 - 12)
        Next p1
        ' Adding 7 skips the seven ASCII characters between "9" and "A", so 10 maps to code 65,
        ' "A", and 15 to "F".
        If hexVal > 9 Then hexVal = hexVal + 7
        bintohex4 = bintohex4 & Chr(hexVal + 48)

        hexVal = 0
        For p1 = 8 To 11
            If bin(p1) = True Then hexVal = hexVal + 2 ^ (p1 - 8)
        Next p1
        If hexVal > 9 Then hexVal = hexVal + 7
        bintohex4 = bintohex4 & Chr(hexVal + 48)

        hexVal = 0
        For p1 = 4 To 7
            If bin(p1) = True Then hexVal = hexVal + 2 ^ (p1 - 4)
        Next p1
        If hexVal > 9 Then hexVal = hexVal + 7
        bintohex4 = bintohex4 & Chr(hexVal + 48)

        hexVal = 0
        For p1 = 0 To 3
            If bin(p1) = True Then hexVal = hexVal + 2 ^ p1
        Next p1
        If hexVal > 9 Then hexVal = hexVal + 7
        bintohex4 = bintohex4 & Chr(hexVal + 48)

    End Function
    ''' <summary>
    ''' Turns four uppercase hex characters into a 16-element bit array, first character into bits
    ''' 15 to 12; unmatched characters leave their four bits False, and fewer than four characters
    ''' makes GetChar throw.
    ''' </summary>
    Function hex4tobin(ByVal str2 As String) As Boolean()

        Dim bin(15) As Boolean

        Select Case Asc(GetChar(str2, 1))
            Case 48    'equates to 0 position
                bin(15) = 0
                bin(14) = 0
                bin(13) = 0
                bin(12) = 0
            Case 49 'equates to 1 position
                bin(15) = 0
                bin(14) = 0
                bin(13) = 0
                bin(12) = 1
            Case 50 'equates to 2 position
                bin(15) = 0
                bin(14) = 0
                bin(13) = 1
                bin(12) = 0
            Case 51 'equates to 3 position
                bin(15) = 0
                bin(14) = 0
                bin(13) = 1
                bin(12) = 1
            Case 52 'equates to 4 position
                bin(15) = 0
                bin(14) = 1
                bin(13) = 0
                bin(12) = 0
            Case 53 'equates to 5 position
                bin(15) = 0
                bin(14) = 1
                bin(13) = 0
                bin(12) = 1
            Case 54 'equates to 6 position
                bin(15) = 0
                bin(14) = 1
                bin(13) = 1
                bin(12) = 0
            Case 55 'equates to 7 position
                bin(15) = 0
                bin(14) = 1
                bin(13) = 1
                bin(12) = 1
            Case 56 'equates to 8 position
                bin(15) = 1
                bin(14) = 0
                bin(13) = 0
                bin(12) = 0
            Case 57 'equates to 9 position
                bin(15) = 1
                bin(14) = 0
                bin(13) = 0
                bin(12) = 1
            Case 65 'equates to 10 position
                bin(15) = 1
                bin(14) = 0
                bin(13) = 1
                bin(12) = 0
            Case 66 'equates to 11 position
                bin(15) = 1
                bin(14) = 0
                bin(13) = 1
                bin(12) = 1
            Case 67 'equates to 12 position
                bin(15) = 1
                bin(14) = 1
                bin(13) = 0
                bin(12) = 0
            Case 68 'equates to 13 position
                bin(15) = 1
                bin(14) = 1
                bin(13) = 0
                bin(12) = 1
            Case 69 'equates to 14 position
                bin(15) = 1
                bin(14) = 1
                bin(13) = 1
                bin(12) = 0
            Case 70 'equates to 15 position
                bin(15) = 1
                bin(14) = 1
                bin(13) = 1
                bin(12) = 1
        End Select
        Select Case Asc(GetChar(str2, 2))
            Case 48    'equates to 0 position
                bin(11) = 0
                bin(10) = 0
                bin(9) = 0
                bin(8) = 0
            Case 49 'equates to 1 position
                bin(11) = 0
                bin(10) = 0
                bin(9) = 0
                bin(8) = 1
            Case 50 'equates to 2 position
                bin(11) = 0
                bin(10) = 0
                bin(9) = 1
                bin(8) = 0
            Case 51 'equates to 3 position
                bin(11) = 0
                bin(10) = 0
                bin(9) = 1
                bin(8) = 1
            Case 52 'equates to 4 position
                bin(11) = 0
                bin(10) = 1
                bin(9) = 0
                bin(8) = 0
            Case 53 'equates to 5 position
                bin(11) = 0
                bin(10) = 1
                bin(9) = 0
                bin(8) = 1
            Case 54 'equates to 6 position
                bin(11) = 0
                bin(10) = 1
                bin(9) = 1
                bin(8) = 0
            Case 55 'equates to 7 position
                bin(11) = 0
                bin(10) = 1
                bin(9) = 1
                bin(8) = 1
            Case 56 'equates to 8 position
                bin(11) = 1
                bin(10) = 0
                bin(9) = 0
                bin(8) = 0
            Case 57 'equates to 9 position
                bin(11) = 1
                bin(10) = 0
                bin(9) = 0
                bin(8) = 1
            Case 65 'equates to 10 position
                bin(11) = 1
                bin(10) = 0
                bin(9) = 1
                bin(8) = 0
            Case 66 'equates to 11 position
                bin(11) = 1
                bin(10) = 0
                bin(9) = 1
                bin(8) = 1
            Case 67 'equates to 12 position
                bin(11) = 1
                bin(10) = 1
                bin(9) = 0
                bin(8) = 0
            Case 68 'equates to 13 position
                bin(11) = 1
                bin(10) = 1
                bin(9) = 0
                bin(8) = 1
            Case 69 'equates to 14 position
                bin(11) = 1
                bin(10) = 1
                bin(9) = 1
                bin(8) = 0
            Case 70 'equates to 15 position
                bin(11) = 1
                bin(10) = 1
                bin(9) = 1
                bin(8) = 1
        End Select
        Select Case Asc(GetChar(str2, 3))
            Case 48    'equates to 0 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 0
                bin(4) = 0
            Case 49 'equates to 1 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 0
                bin(4) = 1
            Case 50 'equates to 2 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 1
                bin(4) = 0
            Case 51 'equates to 3 position
                bin(7) = 0
                bin(6) = 0
                bin(5) = 1
                bin(4) = 1
            Case 52 'equates to 4 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 0
                bin(4) = 0
            Case 53 'equates to 5 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 0
                bin(4) = 1
            Case 54 'equates to 6 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 1
                bin(4) = 0
            Case 55 'equates to 7 position
                bin(7) = 0
                bin(6) = 1
                bin(5) = 1
                bin(4) = 1
            Case 56 'equates to 8 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 0
                bin(4) = 0
            Case 57 'equates to 9 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 0
                bin(4) = 1
            Case 65 'equates to 10 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 1
                bin(4) = 0
            Case 66 'equates to 11 position
                bin(7) = 1
                bin(6) = 0
                bin(5) = 1
                bin(4) = 1
            Case 67 'equates to 12 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 0
                bin(4) = 0
            Case 68 'equates to 13 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 0
                bin(4) = 1
            Case 69 'equates to 14 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 1
                bin(4) = 0
            Case 70 'equates to 15 position
                bin(7) = 1
                bin(6) = 1
                bin(5) = 1
                bin(4) = 1
        End Select
        Select Case Asc(GetChar(str2, 4))
            Case 48    'equates to 0 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 0
                bin(0) = 0
            Case 49 'equates to 1 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 0
                bin(0) = 1
            Case 50 'equates to 2 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 1
                bin(0) = 0
            Case 51 'equates to 3 position
                bin(3) = 0
                bin(2) = 0
                bin(1) = 1
                bin(0) = 1
            Case 52 'equates to 4 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 0
                bin(0) = 0
            Case 53 'equates to 5 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 0
                bin(0) = 1
            Case 54 'equates to 6 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 1
                bin(0) = 0
            Case 55 'equates to 7 position
                bin(3) = 0
                bin(2) = 1
                bin(1) = 1
                bin(0) = 1
            Case 56 'equates to 8 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 0
                bin(0) = 0
            Case 57 'equates to 9 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 0
                bin(0) = 1
            Case 65 'equates to 10 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 1
                bin(0) = 0
            Case 66 'equates to 11 position
                bin(3) = 1
                bin(2) = 0
                bin(1) = 1
                bin(0) = 1
            Case 67 'equates to 12 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 0
                bin(0) = 0
            Case 68 'equates to 13 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 0
                bin(0) = 1
            Case 69 'equates to 14 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 1
                bin(0) = 0
            Case 70 'equates to 15 position
                bin(3) = 1
                bin(2) = 1
                bin(1) = 1
                bin(0) = 1
        End Select

        Return bin
    End Function
    ''' <summary>
    ''' Returns the character for a code from 32 to 125, or a space for anything else, so control
    ''' codes and values above 125 never reach the text.
    ''' </summary>
    Function BytetoChr(ByVal X As Short) As Char
        BytetoChr = " "
        If X >= 32 And X <= 125 Then BytetoChr = Chr(X)
    End Function
    ''' <summary>
    ''' Applies the BytetoChr range rule to a character that is already a Char.
    ''' </summary>
    Function ValidChr(ByVal C As Char) As Char
        ValidChr = C
        If Asc(C) < 32 Or Asc(C) > 125 Then ValidChr = " "
    End Function
    ''' <summary>
    ''' Removes every "%" and parses the rest with Val, which reads only a leading number with a dot
    ''' as the decimal mark, so "12.5%" gives 12.5 while "12,5%" gives 12.
    ''' </summary>
    Function ValNoPercent(ByVal S As String) As Single
        Dim SO As String
        Dim P1 As Short
        SO = ""
        For P1 = 1 To Len(S)
            If Mid(S, P1, 1) <> "%" Then SO = SO & Mid(S, P1, 1)
        Next P1
        ' Val returns 0 when no number starts the text.
        ValNoPercent = Val(SO)
    End Function
    ''' <summary>
    ''' Makes text usable as a file name by keeping letters, digits and a fixed set of punctuation
    ''' and turning every other character into a space, so the output has the same length as the
    ''' input.
    ''' </summary>
    Function ValidDOSName(ByVal S As String) As String
        Dim Char1 As Char
        Dim SO As String
        Dim P1 As Short
        SO = ""
        For P1 = 1 To Len(S)
            Char1 = Mid(S, P1, 1)
            ' Select Case True takes the first case that holds; Char.IsLetterOrDigit also accepts
            ' non-ASCII letters and digits.
            Select Case True
                Case Char.IsLetterOrDigit(Char1)
                    SO = SO & Char1
                Case Char1 = "!"
                    SO = SO & Char1
                Case Char1 = "@"
                    SO = SO & Char1
                Case Char1 = "#"
                    SO = SO & Char1
                Case Char1 = "$"
                    SO = SO & Char1
                Case Char1 = "^"
                    SO = SO & Char1
                Case Char1 = "&"
                    SO = SO & Char1
                Case Char1 = "("
                    SO = SO & Char1
                Case Char1 = ")"
                    SO = SO & Char1
                Case Char1 = "_"
                    SO = SO & Char1
                Case Char1 = "-"
                    SO = SO & Char1
                Case Char1 = "+"
                    SO = SO & Char1
                Case Char1 = "="
                    SO = SO & Char1
                Case Char1 = "{"
                    SO = SO & Char1
                Case Char1 = "}"
                    SO = SO & Char1
                Case Char1 = "["
                    SO = SO & Char1
                Case Char1 = "]"
                    SO = SO & Char1
                Case Char1 = "'"
                    SO = SO & Char1
                Case Char1 = ";"
                    SO = SO & Char1
                Case Char1 = ","
                    SO = SO & Char1
                Case Char1 = "~"
                    SO = SO & Char1
                Case Char1 = "`"
                    SO = SO & Char1
                ' Every character not listed, including space, ".", "\", ":" and "*", is replaced
                ' with a space rather than dropped.
                Case True
                    SO = SO & " "
            End Select

        Next P1
        Return SO
    End Function
    ''' <summary>
    ''' Removes every "$" and parses the rest with RVal, so commas become decimal points: "$12,50"
    ''' gives 12.5.
    ''' </summary>
    Function ValNoDollar(ByVal S As String) As Single
        Dim SO As String
        Dim P1 As Short
        SO = ""
        For P1 = 1 To Len(S)
            If Mid(S, P1, 1) <> "$" Then SO = SO & Mid(S, P1, 1)
        Next P1
        ' Because RVal treats a comma as a decimal mark, a thousands separator changes the value:
        ' "$1,250" gives 1.25.
        ValNoDollar = RVal(SO)
    End Function
    ''' <summary>
    ''' Adds up the low eight bits of an array with bit 0 least significant, returning 0 to 255; the
    ''' result starts at 0, and the array needs at least eight elements.
    ''' </summary>
    Function bintoDec(ByVal bit() As Boolean) As Short

        If bit(0) Then bintoDec = bintoDec + 1
        If bit(1) Then bintoDec = bintoDec + 2
        If bit(2) Then bintoDec = bintoDec + 4
        If bit(3) Then bintoDec = bintoDec + 8

        If bit(4) Then bintoDec = bintoDec + 16
        If bit(5) Then bintoDec = bintoDec + 32
        If bit(6) Then bintoDec = bintoDec + 64
        If bit(7) Then bintoDec = bintoDec + 128

    End Function
    ''' <summary>
    ''' Turns a 16-character text of "1" and "0" into a 16-element bit array whose first character
    ''' is bit 15, so "0000000000000101" sets bits 0 and 2.
    ''' </summary>
    Function Textbintobin(ByVal Tin As String) As Boolean()
        Dim P1 As Short
        Dim Tout(15) As Boolean
        For P1 = 0 To 15
            Tout(P1) = False
        Next P1
        ' Any other length gives an array that is all False.
        If Len(Tin) = 16 Then
            For P1 = 0 To 15
                ' Only "1" sets a bit; any other character leaves it False.
                If Mid(Tin, P1 + 1, 1) = "1" Then Tout(15 - P1) = True
            Next P1
        End If
        Return Tout
    End Function
    ''' <summary>
    ''' Parses a number that may use a comma as the decimal mark by first changing every comma to a
    ''' dot, then calling Val, which always reads a dot as the decimal point.
    ''' </summary>
    Public Function RVal(ByVal XStr As String) As Double

        Dim Char1 As Char
        Dim OutStr As String
        Dim P1 As Short
        OutStr = ""

        XStr = Trim(XStr)
        For P1 = 1 To Len(XStr)
            Char1 = Mid(XStr, P1, 1)
            ' Every comma becomes a dot, so "3,75 V" parses as 3.75, while "1,234.5" becomes
            ' "1.234.5" and parses as 1.234.
            If Char1 = "," Then Char1 = "."
            OutStr = OutStr & Char1
        Next P1

        ' Val reads up to the first character that cannot continue a number and returns 0 if there
        ' is none, so this never throws on text.
        Return Val(OutStr)
    End Function

    ''' <summary>
    ''' Computes a start offset from a one-based number; 0 is treated as 1.
    ''' </summary>
    Public Function PStart(ByVal PNum As Short) As Short
        If PNum = 0 Then PNum = 1
        ' Each step adds 51, plus one more after every fifth step: 1 gives 0, 5 gives 204, 6 gives
        ' 256 and 11 gives 512.
        PStart = (PNum - 1) * 51 + Int((PNum - 1) / 5)
    End Function
    ''' <summary>
    ''' Turns a value of 0 to 255 into an 8-element bit array with bit 7 most significant, the same
    ''' layout as hextobin, so 165 sets bits 7, 5, 2 and 0.
    ''' </summary>
    Function Dectobin(ByVal D As Short) As Boolean()
        Dim D1, D2 As Short
        Dim bit(7) As Boolean

        ' Splits the value into high and low nibble, e.g. 165 into 10 and 5; a high nibble over 15
        ' matches no case and leaves bits 7 to 4 False.
        D1 = Int(D / 16)
        D2 = D - D1 * 16
        Select Case (D1)
            Case 0
                bit(7) = False
                bit(6) = False
                bit(5) = False
                bit(4) = False
            Case 1
                bit(7) = False
                bit(6) = False
                bit(5) = False
                bit(4) = True
            Case 2
                bit(7) = False
                bit(6) = False
                bit(5) = True
                bit(4) = False
            Case 3
                bit(7) = False
                bit(6) = False
                bit(5) = True
                bit(4) = True
            Case 4
                bit(7) = False
                bit(6) = True
                bit(5) = False
                bit(4) = False
            Case 5
                bit(7) = False
                bit(6) = True
                bit(5) = False
                bit(4) = True
            Case 6
                bit(7) = False
                bit(6) = True
                bit(5) = True
                bit(4) = False
            Case 7
                bit(7) = False
                bit(6) = True
                bit(5) = True
                bit(4) = True
            Case 8
                bit(7) = True
                bit(6) = False
                bit(5) = False
                bit(4) = False
            Case 9
                bit(7) = True
                bit(6) = False
                bit(5) = False
                bit(4) = True
            Case 10
                bit(7) = True
                bit(6) = False
                bit(5) = True
                bit(4) = False
            Case 11
                bit(7) = True
                bit(6) = False
                bit(5) = True
                bit(4) = True
            Case 12
                bit(7) = True
                bit(6) = True
                bit(5) = False
                bit(4) = False
            Case 13
                bit(7) = True
                bit(6) = True
                bit(5) = False
                bit(4) = True
            Case 14
                bit(7) = True
                bit(6) = True
                bit(5) = True
                bit(4) = False
            Case 15
                bit(7) = True
                bit(6) = True
                bit(5) = True
                bit(4) = True
        End Select

        Select Case (D2)
            Case 0
                bit(3) = False
                bit(2) = False
                bit(1) = False
                bit(0) = False
            Case 1
                bit(3) = False
                bit(2) = False
                bit(1) = False
                bit(0) = True
            Case 2
                bit(3) = False
                bit(2) = False
                bit(1) = True
                bit(0) = False
            Case 3
                bit(3) = False
                bit(2) = False
                bit(1) = True
                bit(0) = True
            Case 4
                bit(3) = False
                bit(2) = True
                bit(1) = False
                bit(0) = False
            Case 5
                bit(3) = False
                bit(2) = True
                bit(1) = False
                bit(0) = True
            Case 6
                bit(3) = False
                bit(2) = True
                bit(1) = True
                bit(0) = False
            Case 7
                bit(3) = False
                bit(2) = True
                bit(1) = True
                bit(0) = True
            Case 8
                bit(3) = True
                bit(2) = False
                bit(1) = False
                bit(0) = False
            Case 9
                bit(3) = True
                bit(2) = False
                bit(1) = False
                bit(0) = True
            Case 10
                bit(3) = True
                bit(2) = False
                bit(1) = True
                bit(0) = False
            Case 11
                bit(3) = True
                bit(2) = False
                bit(1) = True
                bit(0) = True
            Case 12
                bit(3) = True
                bit(2) = True
                bit(1) = False
                bit(0) = False
            Case 13
                bit(3) = True
                bit(2) = True
                bit(1) = False
                bit(0) = True
            Case 14
                bit(3) = True
                bit(2) = True
                bit(1) = True
                bit(0) = False
            Case 15
                bit(3) = True
                bit(2) = True
                bit(1) = True
                bit(0) = True
        End Select
        Return bit
    End Function

    ''' <summary>
    ''' Reads four uppercase hex characters as an unsigned 16-bit value, 0 to 65535, with the first
    ''' character weighted by 4096; unmatched characters count as 0, and fewer than four characters
    ''' makes GetChar throw.
    ''' </summary>
    Public Function valhex4(ByVal str4 As String) As Integer
        Dim H1, H2, H3, H4 As Integer

        valhex4 = 0
        H1 = 0
        Select Case Asc(GetChar(str4, 1))
            Case 49
                H1 = 4096
            Case 50
                H1 = 8192
            Case 51
                H1 = 12288
            Case 52
                H1 = 16384
            Case 53
                H1 = 20480
            Case 54
                H1 = 24576
            Case 55
                H1 = 28672
            Case 56
                H1 = 32768
            Case 57
                H1 = 36864
            Case 65
                H1 = 40960
            Case 66
                H1 = 45056
            Case 67
                H1 = 49152
            Case 68
                H1 = 53248
            Case 69
                H1 = 57344
            Case 70
                H1 = 61440
        End Select

        H2 = 0
        Select Case Asc(GetChar(str4, 2))
            Case 49
                H2 = 256
            Case 50
                H2 = 512
            Case 51
                H2 = 768
            Case 52
                H2 = 1024
            Case 53
                H2 = 1280
            Case 54
                H2 = 1536
            Case 55
                H2 = 1792
            Case 56
                H2 = 2048
            Case 57
                H2 = 2304
            Case 65
                H2 = 2560
            Case 66
                H2 = 2816
            Case 67
                H2 = 3072
            Case 68
                H2 = 3328
            Case 69
                H2 = 3584
            Case 70
                H2 = 3840
        End Select

        H3 = 0
        Select Case Asc(GetChar(str4, 3))
            Case 49
                H3 = 16
            Case 50
                H3 = 32
            Case 51
                H3 = 48
            Case 52
                H3 = 64
            Case 53
                H3 = 80
            Case 54
                H3 = 96
            Case 55
                H3 = 112
            Case 56
                H3 = 128
            Case 57
                H3 = 144
            Case 65
                H3 = 160
            Case 66
                H3 = 176
            Case 67
                H3 = 192
            Case 68
                H3 = 208
            Case 69
                H3 = 224
            Case 70
                H3 = 240
        End Select

        H4 = 0
        Select Case Asc(GetChar(str4, 4))
            Case 49
                H4 = 1
            Case 50
                H4 = 2
            Case 51
                H4 = 3
            Case 52
                H4 = 4
            Case 53
                H4 = 5
            Case 54
                H4 = 6
            Case 55
                H4 = 7
            Case 56
                H4 = 8
            Case 57
                H4 = 9
            Case 65
                H4 = 10
            Case 66
                H4 = 11
            Case 67
                H4 = 12
            Case 68
                H4 = 13
            Case 69
                H4 = 14
            Case 70
                H4 = 15
        End Select
        ' Example: "1234" gives 4096 + 512 + 48 + 4 = 4660.
        Return H1 + H2 + H3 + H4
    End Function

    ''' <summary>
    ''' Same four-digit read as valhex4, but returns the signed 16-bit reading, -32768 to 32767.
    ''' </summary>
    Public Function valhex4S(ByVal str4 As String) As Integer
        Dim H1, H2, H3, H4 As Integer

        valhex4S = 0
        H1 = 0
        Select Case Asc(GetChar(str4, 1))
            Case 49
                H1 = 4096
            Case 50
                H1 = 8192
            Case 51
                H1 = 12288
            Case 52
                H1 = 16384
            Case 53
                H1 = 20480
            Case 54
                H1 = 24576
            Case 55
                H1 = 28672
            Case 56
                H1 = 32768
            Case 57
                H1 = 36864
            Case 65
                H1 = 40960
            Case 66
                H1 = 45056
            Case 67
                H1 = 49152
            Case 68
                H1 = 53248
            Case 69
                H1 = 57344
            Case 70
                H1 = 61440
        End Select

        H2 = 0
        Select Case Asc(GetChar(str4, 2))
            Case 49
                H2 = 256
            Case 50
                H2 = 512
            Case 51
                H2 = 768
            Case 52
                H2 = 1024
            Case 53
                H2 = 1280
            Case 54
                H2 = 1536
            Case 55
                H2 = 1792
            Case 56
                H2 = 2048
            Case 57
                H2 = 2304
            Case 65
                H2 = 2560
            Case 66
                H2 = 2816
            Case 67
                H2 = 3072
            Case 68
                H2 = 3328
            Case 69
                H2 = 3584
            Case 70
                H2 = 3840
        End Select

        H3 = 0
        Select Case Asc(GetChar(str4, 3))
            Case 49
                H3 = 16
            Case 50
                H3 = 32
            Case 51
                H3 = 48
            Case 52
                H3 = 64
            Case 53
                H3 = 80
            Case 54
                H3 = 96
            Case 55
                H3 = 112
            Case 56
                H3 = 128
            Case 57
                H3 = 144
            Case 65
                H3 = 160
            Case 66
                H3 = 176
            Case 67
                H3 = 192
            Case 68
                H3 = 208
            Case 69
                H3 = 224
            Case 70
                H3 = 240
        End Select

        H4 = 0
        Select Case Asc(GetChar(str4, 4))
            Case 49
                H4 = 1
            Case 50
                H4 = 2
            Case 51
                H4 = 3
            Case 52
                H4 = 4
            Case 53
                H4 = 5
            Case 54
                H4 = 6
            Case 55
                H4 = 7
            Case 56
                H4 = 8
            Case 57
                H4 = 9
            Case 65
                H4 = 10
            Case 66
                H4 = 11
            Case 67
                H4 = 12
            Case 68
                H4 = 13
            Case 69
                H4 = 14
            Case 70
                H4 = 15
        End Select

        valhex4S = H1 + H2 + H3 + H4
        ' A top bit set means negative, so 65536 is taken off: "FFFF" gives -1 and "8000" gives
        ' -32768.
        If valhex4S > 32767 Then valhex4S = valhex4S - 65536

    End Function
    ''' <summary>
    ''' Reads eight uppercase hex characters as an unsigned 32-bit value in a Long, first character
    ''' weighted by 16 to the 7th; unmatched characters count as 0.
    ''' </summary>
    Public Function valhex8(ByVal str8 As String) As Long
        Dim H1, H2, H3, H4, H5, H6, H7, H8 As Long
        '268435456
        valhex8 = 0
        H1 = 0
        Select Case Asc(GetChar(str8, 1))
            Case 49
                ' Each weight is written as a power of 16 minus one, plus one, so &HFFFFFFF + 1 is
                ' 268435456; later blocks scale down by 16 each time.
                H1 = &HFFFFFFF + 1
            Case 50
                H1 = 2 * (&HFFFFFFF + 1)
            Case 51
                H1 = 3 * (&HFFFFFFF + 1)
            Case 52
                H1 = 4 * (&HFFFFFFF + 1)
            Case 53
                H1 = 5 * (&HFFFFFFF + 1)
            Case 54
                H1 = 6 * (&HFFFFFFF + 1)
            Case 55
                H1 = 7 * (&HFFFFFFF + 1)
            Case 56
                ' From digit 8 on, the product passes the Integer limit, since 8 * 268435456 is
                ' 2147483648, so the L suffix makes the multiply run in Long and avoids an
                ' overflow.
                H1 = 8L * (&HFFFFFFF + 1)
            Case 57
                H1 = 9L * (&HFFFFFFF + 1)
            Case 65
                H1 = 10L * (&HFFFFFFF + 1)
            Case 66
                H1 = 11L * (&HFFFFFFF + 1)
            Case 67
                H1 = 12L * (&HFFFFFFF + 1)
            Case 68
                H1 = 13L * (&HFFFFFFF + 1)
            Case 69
                H1 = 14L * (&HFFFFFFF + 1)
            Case 70
                H1 = 15L * (&HFFFFFFF + 1)
        End Select

        H2 = 0
        Select Case Asc(GetChar(str8, 2))
            Case 49
                H2 = &HFFFFFF + 1
            Case 50
                H2 = 2 * (&HFFFFFF + 1)
            Case 51
                H2 = 3 * (&HFFFFFF + 1)
            Case 52
                H2 = 4 * (&HFFFFFF + 1)
            Case 53
                H2 = 5 * (&HFFFFFF + 1)
            Case 54
                H2 = 6 * (&HFFFFFF + 1)
            Case 55
                H2 = 7 * (&HFFFFFF + 1)
            Case 56
                H2 = 8 * (&HFFFFFF + 1)
            Case 57
                H2 = 9 * (&HFFFFFF + 1)
            Case 65
                H2 = 10 * (&HFFFFFF + 1)
            Case 66
                H2 = 11 * (&HFFFFFF + 1)
            Case 67
                H2 = 12 * (&HFFFFFF + 1)
            Case 68
                H2 = 13 * (&HFFFFFF + 1)
            Case 69
                H2 = 14 * (&HFFFFFF + 1)
            Case 70
                H2 = 15 * (&HFFFFFF + 1)
        End Select

        H3 = 0
        Select Case Asc(GetChar(str8, 3))
            Case 49
                H3 = &HFFFFF + 1
            Case 50
                H3 = 2 * (&HFFFFF + 1)
            Case 51
                H3 = 3 * (&HFFFFF + 1)
            Case 52
                H3 = 4 * (&HFFFFF + 1)
            Case 53
                H3 = 5 * (&HFFFFF + 1)
            Case 54
                H3 = 6 * (&HFFFFF + 1)
            Case 55
                H3 = 7 * (&HFFFFF + 1)
            Case 56
                H3 = 8 * (&HFFFFF + 1)
            Case 57
                H3 = 9 * (&HFFFFF + 1)
            Case 65
                H3 = 10 * (&HFFFFF + 1)
            Case 66
                H3 = 11 * (&HFFFFF + 1)
            Case 67
                H3 = 12 * (&HFFFFF + 1)
            Case 68
                H3 = 13 * (&HFFFFF + 1)
            Case 69
                H3 = 14 * (&HFFFFF + 1)
            Case 70
                H3 = 15 * (&HFFFFF + 1)
        End Select

        H4 = 0
        Select Case Asc(GetChar(str8, 4))
            Case 49
                H4 = &HFFFF + 1
            Case 50
                H4 = 2 * (&HFFFF + 1)
            Case 51
                H4 = 3 * (&HFFFF + 1)
            Case 52
                H4 = 4 * (&HFFFF + 1)
            Case 53
                H4 = 5 * (&HFFFF + 1)
            Case 54
                H4 = 6 * (&HFFFF + 1)
            Case 55
                H4 = 7 * (&HFFFF + 1)
            Case 56
                H4 = 8 * (&HFFFF + 1)
            Case 57
                H4 = 9 * (&HFFFF + 1)
            Case 65
                H4 = 10 * (&HFFFF + 1)
            Case 66
                H4 = 11 * (&HFFFF + 1)
            Case 67
                H4 = 12 * (&HFFFF + 1)
            Case 68
                H4 = 13 * (&HFFFF + 1)
            Case 69
                H4 = 14 * (&HFFFF + 1)
            Case 70
                H4 = 15 * (&HFFFF + 1)
        End Select

        H5 = 0
        Select Case Asc(GetChar(str8, 5))
            Case 49
                H5 = &HFFF + 1
            Case 50
                H5 = 2 * (&HFFF + 1)
            Case 51
                H5 = 3 * (&HFFF + 1)
            Case 52
                H5 = 4 * (&HFFF + 1)
            Case 53
                H5 = 5 * (&HFFF + 1)
            Case 54
                H5 = 6 * (&HFFF + 1)
            Case 55
                H5 = 7 * (&HFFF + 1)
            Case 56
                H5 = 8 * (&HFFF + 1)
            Case 57
                H5 = 9 * (&HFFF + 1)
            Case 65
                H5 = 10 * (&HFFF + 1)
            Case 66
                H5 = 11 * (&HFFF + 1)
            Case 67
                H5 = 12 * (&HFFF + 1)
            Case 68
                H5 = 13 * (&HFFF + 1)
            Case 69
                H5 = 14 * (&HFFF + 1)
            Case 70
                H5 = 15 * (&HFFF + 1)
        End Select

        H6 = 0
        Select Case Asc(GetChar(str8, 6))
            Case 49
                H6 = &HFF + 1
            Case 50
                H6 = 2 * (&HFF + 1)
            Case 51
                H6 = 3 * (&HFF + 1)
            Case 52
                H6 = 4 * (&HFF + 1)
            Case 53
                H6 = 5 * (&HFF + 1)
            Case 54
                H6 = 6 * (&HFF + 1)
            Case 55
                H6 = 7 * (&HFF + 1)
            Case 56
                H6 = 8 * (&HFF + 1)
            Case 57
                H6 = 9 * (&HFF + 1)
            Case 65
                H6 = 10 * (&HFF + 1)
            Case 66
                H6 = 11 * (&HFF + 1)
            Case 67
                H6 = 12 * (&HFF + 1)
            Case 68
                H6 = 13 * (&HFF + 1)
            Case 69
                H6 = 14 * (&HFF + 1)
            Case 70
                H6 = 15 * (&HFF + 1)
        End Select

        H7 = 0
        Select Case Asc(GetChar(str8, 7))
            Case 49
                H7 = &HF + 1
            Case 50
                H7 = 2 * (&HF + 1)
            Case 51
                H7 = 3 * (&HF + 1)
            Case 52
                H7 = 4 * (&HF + 1)
            Case 53
                H7 = 5 * (&HF + 1)
            Case 54
                H7 = 6 * (&HF + 1)
            Case 55
                H7 = 7 * (&HF + 1)
            Case 56
                H7 = 8 * (&HF + 1)
            Case 57
                H7 = 9 * (&HF + 1)
            Case 65
                H7 = 10 * (&HF + 1)
            Case 66
                H7 = 11 * (&HF + 1)
            Case 67
                H7 = 12 * (&HF + 1)
            Case 68
                H7 = 13 * (&HF + 1)
            Case 69
                H7 = 14 * (&HF + 1)
            Case 70
                H7 = 15 * (&HF + 1)
        End Select

        H8 = 0
        Select Case Asc(GetChar(str8, 8))
            Case 49
                H8 = 1
            Case 50
                H8 = 2
            Case 51
                H8 = 3
            Case 52
                H8 = 4
            Case 53
                H8 = 5
            Case 54
                H8 = 6
            Case 55
                H8 = 7
            Case 56
                H8 = 8
            Case 57
                H8 = 9
            Case 65
                H8 = 10
            Case 66
                H8 = 11
            Case 67
                H8 = 12
            Case 68
                H8 = 13
            Case 69
                H8 = 14
            Case 70
                H8 = 15
        End Select
        ' Example: "0000FFFF" gives 65535, and "FFFFFFFF" gives 4294967295.
        Return H1 + H2 + H3 + H4 + H5 + H6 + H7 + H8
    End Function
    ''' <summary>
    ''' Maps an 8-bit reading of 0 to 255 to a fixed signed value by direct lookup; higher readings
    ''' give lower results, and any input outside 0 to 255 matches no case and returns 0.
    ''' </summary>
    Function dbconv(ByVal adc As Short) As Short
        Select Case adc
            ' The two highest readings share the lowest result, -99.
            Case 255 : dbconv = -99
            Case 254 : dbconv = -99
            Case 253 : dbconv = -75
            Case 252 : dbconv = -73
            Case 251 : dbconv = -72
            Case 250 : dbconv = -71
            Case 249 : dbconv = -71
            Case 248 : dbconv = -70
            Case 247 : dbconv = -69
            Case 246 : dbconv = -69
            Case 245 : dbconv = -68
            Case 244 : dbconv = -68
            Case 243 : dbconv = -68
            Case 242 : dbconv = -67
            Case 241 : dbconv = -67
            Case 240 : dbconv = -67
            Case 239 : dbconv = -66
            Case 238 : dbconv = -66
            Case 237 : dbconv = -66
            Case 236 : dbconv = -65
            Case 235 : dbconv = -65
            Case 234 : dbconv = -65
            Case 233 : dbconv = -65
            Case 232 : dbconv = -64
            Case 231 : dbconv = -64
            Case 230 : dbconv = -64
            Case 229 : dbconv = -64
            Case 228 : dbconv = -63
            Case 227 : dbconv = -63
            Case 226 : dbconv = -63
            Case 225 : dbconv = -63
            Case 224 : dbconv = -62
            Case 223 : dbconv = -62
            Case 222 : dbconv = -62
            Case 221 : dbconv = -62
            Case 220 : dbconv = -61
            Case 219 : dbconv = -61
            Case 218 : dbconv = -61
            Case 217 : dbconv = -61
            Case 216 : dbconv = -61
            Case 215 : dbconv = -60
            Case 214 : dbconv = -60
            Case 213 : dbconv = -60
            Case 212 : dbconv = -60
            Case 211 : dbconv = -60
            Case 210 : dbconv = -59
            Case 209 : dbconv = -59
            Case 208 : dbconv = -59
            Case 207 : dbconv = -59
            Case 206 : dbconv = -58
            Case 205 : dbconv = -58
            Case 204 : dbconv = -58
            Case 203 : dbconv = -58
            Case 202 : dbconv = -58
            Case 201 : dbconv = -58
            Case 200 : dbconv = -57
            Case 199 : dbconv = -57
            Case 198 : dbconv = -57
            Case 197 : dbconv = -57
            Case 196 : dbconv = -57
            Case 195 : dbconv = -56
            Case 194 : dbconv = -56
            Case 193 : dbconv = -56
            Case 192 : dbconv = -56
            Case 191 : dbconv = -56
            Case 190 : dbconv = -55
            Case 189 : dbconv = -55
            Case 188 : dbconv = -55
            Case 187 : dbconv = -55
            Case 186 : dbconv = -55
            Case 185 : dbconv = -54
            Case 184 : dbconv = -54
            Case 183 : dbconv = -54
            Case 182 : dbconv = -54
            Case 181 : dbconv = -54
            Case 180 : dbconv = -53
            Case 179 : dbconv = -53
            Case 178 : dbconv = -53
            Case 177 : dbconv = -53
            Case 176 : dbconv = -53
            Case 175 : dbconv = -52
            Case 174 : dbconv = -52
            Case 173 : dbconv = -52
            Case 172 : dbconv = -52
            Case 171 : dbconv = -52
            Case 170 : dbconv = -51
            Case 169 : dbconv = -51
            Case 168 : dbconv = -51
            Case 167 : dbconv = -51
            Case 166 : dbconv = -51
            Case 165 : dbconv = -50
            Case 164 : dbconv = -50
            Case 163 : dbconv = -50
            Case 162 : dbconv = -50
            Case 161 : dbconv = -50
            Case 160 : dbconv = -49
            Case 159 : dbconv = -49
            Case 158 : dbconv = -49
            Case 157 : dbconv = -49
            Case 156 : dbconv = -49
            Case 155 : dbconv = -48
            Case 154 : dbconv = -48
            Case 153 : dbconv = -48
            Case 152 : dbconv = -48
            Case 151 : dbconv = -48
            Case 150 : dbconv = -47
            Case 149 : dbconv = -47
            Case 148 : dbconv = -47
            Case 147 : dbconv = -47
            Case 146 : dbconv = -46
            Case 145 : dbconv = -46
            Case 144 : dbconv = -46
            Case 143 : dbconv = -46
            Case 142 : dbconv = -46
            Case 141 : dbconv = -45
            Case 140 : dbconv = -45
            Case 139 : dbconv = -45
            Case 138 : dbconv = -45
            Case 137 : dbconv = -44
            Case 136 : dbconv = -44
            Case 135 : dbconv = -44
            Case 134 : dbconv = -44
            Case 133 : dbconv = -43
            Case 132 : dbconv = -43
            Case 131 : dbconv = -43
            Case 130 : dbconv = -43
            Case 129 : dbconv = -43
            Case 128 : dbconv = -42
            Case 127 : dbconv = -42
            Case 126 : dbconv = -42
            Case 125 : dbconv = -41
            Case 124 : dbconv = -41
            Case 123 : dbconv = -41
            Case 122 : dbconv = -41
            Case 121 : dbconv = -41
            Case 120 : dbconv = -40
            Case 119 : dbconv = -40
            Case 118 : dbconv = -40
            Case 117 : dbconv = -39
            Case 116 : dbconv = -39
            Case 115 : dbconv = -39
            Case 114 : dbconv = -39
            Case 113 : dbconv = -38
            Case 112 : dbconv = -38
            Case 111 : dbconv = -38
            Case 110 : dbconv = -38
            Case 109 : dbconv = -37
            Case 108 : dbconv = -37
            Case 107 : dbconv = -37
            Case 106 : dbconv = -36
            Case 105 : dbconv = -36
            Case 104 : dbconv = -36
            Case 103 : dbconv = -35
            Case 102 : dbconv = -35
            Case 101 : dbconv = -35
            Case 100 : dbconv = -34
            Case 99 : dbconv = -34
            Case 98 : dbconv = -34
            Case 97 : dbconv = -33
            Case 96 : dbconv = -33
            Case 95 : dbconv = -33
            Case 94 : dbconv = -32
            Case 93 : dbconv = -32
            Case 92 : dbconv = -32
            Case 91 : dbconv = -31
            Case 90 : dbconv = -31
            Case 89 : dbconv = -30
            Case 88 : dbconv = -30
            Case 87 : dbconv = -30
            Case 86 : dbconv = -29
            Case 85 : dbconv = -29
            Case 84 : dbconv = -29
            Case 83 : dbconv = -28
            Case 82 : dbconv = -28
            Case 81 : dbconv = -27
            Case 80 : dbconv = -27
            Case 79 : dbconv = -26
            Case 78 : dbconv = -26
            Case 77 : dbconv = -25
            Case 76 : dbconv = -25
            Case 75 : dbconv = -24
            Case 74 : dbconv = -24
            Case 73 : dbconv = -23
            Case 72 : dbconv = -23
            Case 71 : dbconv = -22
            Case 70 : dbconv = -22
            Case 69 : dbconv = -21
            Case 68 : dbconv = -21
            Case 67 : dbconv = -20
            Case 66 : dbconv = -19
            Case 65 : dbconv = -19
            Case 64 : dbconv = -18
            Case 63 : dbconv = -18
            Case 62 : dbconv = -17
            Case 61 : dbconv = -16
            Case 60 : dbconv = -15
            Case 59 : dbconv = -14
            Case 58 : dbconv = -13
            Case 57 : dbconv = -12
            Case 56 : dbconv = -11
            Case 55 : dbconv = -10
            Case 54 : dbconv = -9
            Case 53 : dbconv = -8
            Case 52 : dbconv = -6
            Case 51 : dbconv = -5
            Case 50 : dbconv = -4
            Case 49 : dbconv = -2
            ' Reading 48 is where the result crosses from negative to positive.
            Case 48 : dbconv = 0
            Case 47 : dbconv = 2
            Case 46 : dbconv = 3
            Case 45 : dbconv = 5
            Case 44 : dbconv = 6
            Case 43 : dbconv = 7
            Case 42 : dbconv = 8
            Case 41 : dbconv = 9
            Case 40 : dbconv = 10
            Case 39 : dbconv = 11
            Case 38 : dbconv = 11
            Case 37 : dbconv = 12
            Case 36 : dbconv = 12
            Case 35 : dbconv = 12
            Case 34 : dbconv = 12
            Case 33 : dbconv = 12
            Case 32 : dbconv = 12
            Case 31 : dbconv = 12
            Case 30 : dbconv = 12
            Case 29 : dbconv = 12
            Case 28 : dbconv = 12
            Case 27 : dbconv = 12
            Case 26 : dbconv = 12
            Case 25 : dbconv = 12
            Case 24 : dbconv = 12
            Case 23 : dbconv = 12
            Case 22 : dbconv = 12
            Case 21 : dbconv = 12
            Case 20 : dbconv = 12
            Case 19 : dbconv = 12
            Case 18 : dbconv = 12
            Case 17 : dbconv = 12
            Case 16 : dbconv = 12
            Case 15 : dbconv = 12
            Case 14 : dbconv = 12
            Case 13 : dbconv = 12
            Case 12 : dbconv = 12
            Case 11 : dbconv = 12
            Case 10 : dbconv = 12
            Case 9 : dbconv = 12
            Case 8 : dbconv = 12
            Case 7 : dbconv = 12
            Case 6 : dbconv = 12
            Case 5 : dbconv = 12
            Case 4 : dbconv = 12
            Case 3 : dbconv = 12
            Case 2 : dbconv = 12
            Case 1 : dbconv = 12
            ' From reading 39 down, the results level off: 39 and 38 give 11, and 37 down to 0 all
            ' give 12.
            Case 0 : dbconv = 12
        End Select
    End Function


End Module
