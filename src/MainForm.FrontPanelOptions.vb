' Translates the Options tab controls to and from the options block of the EEPROM word arrays
' (words 64 to 95), in both directions. UpdateOptions decodes the stored words into control text
' and check states. SaveOptions encodes the controls back into those words and finishes with a
' 16-bit checksum in word 95. CheckOptionsChanged repeats the SaveOptions encoding but only
' compares the result with the stored words to set OptionsChanged. The paired converters (beeps,
' volume, scroll speed, name-line seconds) are shared by all three routines, so a decoded value
' encodes back to the same number. CheckPresetsChanged does a similar comparison for the preset
' tables, and the key-press handlers stop typing into several controls.
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Form Objects"
    'Programmer
    '----------
    Function BeepstoNum(ByVal Str As String) As Short
        ' Maps a beep choice to its stored byte: "None" is 0, a count n becomes 8n - 1 (for
        ' example "3" gives 23), and "Max" gives 127. Any other text leaves 0, so it encodes the
        ' same as "None".
        Dim Dummy As Short = 0
        Select Case Str
            Case "None"
                Dummy = 0
            Case "1"
                Dummy = 7
            Case "2"
                Dummy = 15
            Case "3"
                Dummy = 23
            Case "4"
                Dummy = 31
            Case "5"
                Dummy = 39
            Case "6"
                Dummy = 47
            Case "7"
                Dummy = 55
            Case "8"
                Dummy = 63
            Case "9"
                Dummy = 71
            Case "10"
                Dummy = 79
            Case "11"
                Dummy = 87
            Case "12"
                Dummy = 95
            Case "13"
                Dummy = 103
            Case "14"
                Dummy = 111
            Case "15"
                Dummy = 119
            Case "Max"
                Dummy = 127
        End Select

        Return Dummy
    End Function


    Function NumtoBeeps(ByVal c As Short) As String
        Dim Str As String = ""

        ' Decodes any byte by taking the first upper bound it does not exceed, so values between
        ' steps round up: 10 is past 7 but not past 15, giving "2". Only exactly 0 gives "None", a
        ' negative value gives "1", and anything above 119 gives "Max".
        Select Case True
            Case c = 0
                Str = "None"
            Case c <= 7
                Str = "1"
            Case c <= 15
                Str = "2"
            Case c <= 23
                Str = "3"
            Case c <= 31
                Str = "4"
            Case c <= 39
                Str = "5"
            Case c <= 47
                Str = "6"
            Case c <= 55
                Str = "7"
            Case c <= 63
                Str = "8"
            Case c <= 71
                Str = "9"
            Case c <= 79
                Str = "10"
            Case c <= 87
                Str = "11"
            Case c <= 95
                Str = "12"
            Case c <= 103
                Str = "13"
            Case c <= 111
                Str = "14"
            Case c <= 119
                Str = "15"
            Case Else
                Str = "Max"
        End Select

        Return Str
    End Function


    'Settings
    '--------
    Public Function VolumetoNum(ByVal Str As String) As Short
        ' Volume is kept in three bits, so the choices run from 0 ("Off") to 7 ("Max").
        ' Unrecognised text returns 0, the same as "Off".
        Dim Dummy As Short = 0

        Select Case Str
            Case "Off"
                Dummy = 0
            Case "1"
                Dummy = 1
            Case "2"
                Dummy = 2
            Case "3"
                Dummy = 3
            Case "4"
                Dummy = 4
            Case "5"
                Dummy = 5
            Case "6"
                Dummy = 6
            Case "Max"
                Dummy = 7
        End Select

        Return Dummy
    End Function

    Public Function NumtoVolume(ByVal c As Short) As String
        Dim Str As String = ""

        ' Values outside 0 to 7 match no case and return an empty string. UpdateOptions only
        ' passes a three-bit value here, so that case does not arise from it.
        Select Case c
            Case 0
                Str = "Off"
            Case 1
                Str = "1"
            Case 2
                Str = "2"
            Case 3
                Str = "3"
            Case 4
                Str = "4"
            Case 5
                Str = "5"
            Case 6
                Str = "6"
            Case 7
                Str = "Max"
        End Select

        Return Str
    End Function

    Public Function LoadScrollSPDRange() As String()
        ' Fills the scroll-speed list in a fixed order: the three no-pause choices first, then the
        ' three paused ones. These are the same strings the converters below match on.
        Dim Str(5) As String
        Str(0) = FastScrollNoPause
        Str(1) = MedScrollNoPause
        Str(2) = SlowScrollNoPause
        Str(3) = FastScroll
        Str(4) = MedScroll
        Str(5) = SlowScroll

        Return Str
    End Function

    Public Function ScrollSPDtoVal(ByVal Str As String) As Short
        Dim Dummy As Short = 10

        ' Gives the speed byte for word 82's low byte. Fast and medium use 2 and 4 whether or not
        ' they pause, while slow uses 5 without a pause and 6 with one; the pause itself is
        ' carried by ScrollDelay2toVal. Unknown text reaches Case Else and gives 4, not the
        ' initial 10.
        Select Case Str
            Case FastScrollNoPause
                Dummy = 2
            Case MedScrollNoPause
                Dummy = 4
            Case SlowScrollNoPause
                Dummy = 5
            Case FastScroll
                Dummy = 2
            Case MedScroll
                Dummy = 4
            Case SlowScroll
                Dummy = 6
            Case Else
                Dummy = 4
        End Select

        Return Dummy
    End Function

    Public Function ScrollDelay1toVal(ByVal Str As String) As Short
        Dim Dummy As Short = 10

        ' Every branch yields 10, so word 82's high byte is the same for every choice.
        ' NumtoScrollSPD recognises a choice only when DELAY1 is 10.
        Select Case Str
            Case FastScrollNoPause
                Dummy = 10
            Case MedScrollNoPause
                Dummy = 10
            Case SlowScrollNoPause
                Dummy = 10
            Case FastScroll
                Dummy = 10
            Case MedScroll
                Dummy = 10
            Case SlowScroll
                Dummy = 10
            Case Else
                Dummy = 10
        End Select

        Return Dummy
    End Function


    Public Function ScrollDelay2toVal(ByVal Str As String) As Short
        Dim Dummy As Short = 10

        ' Separates the two groups: 0 for the no-pause choices and 5 for the paused ones. Unknown
        ' text gives 0.
        Select Case Str
            Case FastScrollNoPause
                Dummy = 0
            Case MedScrollNoPause
                Dummy = 0
            Case SlowScrollNoPause
                Dummy = 0
            Case FastScroll
                Dummy = 5
            Case MedScroll
                Dummy = 5
            Case SlowScroll
                Dummy = 5
            Case Else
                Dummy = 0
        End Select

        Return Dummy
    End Function


    Public Function NumtoScrollSPD(ByVal SCROLLSPD As Short, ByVal DELAY1 As Short, ByVal DELAY2 As Short) As String
        Dim Str As String = MedScrollNoPause

        ' Reverses the three encoders by matching the exact triple; for example (6, 10, 5) gives
        ' SlowScroll and (2, 10, 0) gives FastScrollNoPause. Any triple the encoders never produce
        ' leaves the default MedScrollNoPause.
        Select Case True
            Case SCROLLSPD = 2 And DELAY1 = 10 And DELAY2 = 0
                Str = FastScrollNoPause
            Case SCROLLSPD = 4 And DELAY1 = 10 And DELAY2 = 0
                Str = MedScrollNoPause
            Case SCROLLSPD = 5 And DELAY1 = 10 And DELAY2 = 0
                Str = SlowScrollNoPause
            Case SCROLLSPD = 2 And DELAY1 = 10 And DELAY2 = 5
                Str = FastScroll
            Case SCROLLSPD = 4 And DELAY1 = 10 And DELAY2 = 5
                Str = MedScroll
            Case SCROLLSPD = 6 And DELAY1 = 10 And DELAY2 = 5
                Str = SlowScroll
        End Select

        Return Str
    End Function

    Private Sub UpdateOptions()
        'Updates Front Panel options text on 
        'the Front Panel Settings in OptionsTab
        '--------------------------------------
        Dim B(16) As Boolean
        Dim Str As String = ""
        Dim i As Short
        Dim temp As Short

        'Greeting Line 1
        '---------------
        For i = 66 To 73
            Str = Str & Module1.ValidChr(Chr(EEPROMlsb(i))) & Module1.ValidChr(Chr(EEPROMmsb(i)))
        Next
        GreetingL1.Text = Str

        'Greeting Line 2
        '---------------
        Str = ""
        ' Words 74 to 81 also yield 16 characters, but only the first 11 are shown. SaveOptions
        ' and CheckOptionsChanged work on the same 11-character span.
        For i = 74 To 81
            Str = Str & Module1.ValidChr(Chr(EEPROMlsb(i))) & Module1.ValidChr(Chr(EEPROMmsb(i)))
        Next
        'NOTE:
        'Greeting line 2 max is 11 chars because
        '2 are needed to display SET volts in
        'Supply.  Current limit is read from the
        'Options tab settings.  Without this restriction,
        'you can have 16 chars for the line, which may
        'cause the settings to be overwritten on the Pwr
        'supply!
        GreetingL2.Text = Mid(Str, 1, 11)

        'Auto Scroll & Volume
        '--------------------
        B = Module1.Inttobin(EEPROM(64))
        '    7   6   5    4   3   2     1      0
        '  A-Scroll  Volume  -   -   SaveChgs Click

        'Autoscroll in seconds
        '*********************
        temp = 0
        ' Positions 7 to 9 of word 64 form a three-bit seconds value with position 7 as the lowest
        ' bit. For example, positions 7 and 9 set give 1 + 4 = 5, shown as "5 Sec", and 0 is shown
        ' as "None".
        If B(7) Then temp = temp + 1
        If B(8) Then temp = temp + 2
        If B(9) Then temp = temp + 4
        If temp = 0 Then
            AScrollSec.Text = "None"
        Else
            AScrollSec.Text = Format(temp, "0 Sec")
        End If

        'Volume
        '******
        temp = 0
        ' Positions 4 to 6 form the volume in the same way, 0 to 7, which NumtoVolume turns into
        ' text.
        If B(4) Then temp = temp + 1
        If B(5) Then temp = temp + 2
        If B(6) Then temp = temp + 4
        Volume.Text = NumtoVolume(temp)

        'Other Tab Settings
        '------------------
        EuropeanDecimal.Checked = B(0)
        ' Positions 0, 1, 2 and 10 of word 64 each drive one check box. SaveOptions writes back to
        ' these same positions.
        ClickON.Checked = B(1)
        SaveChanges.Checked = B(2)
        QuickStart.Checked = B(10)

        ' Each range loader receives word 88's low byte, the byte decoded below as the battery
        ' type, before the value loader for the same control runs. Regen amps come from word 65's
        ' low byte and regen volts from its high byte.
        LoadRegenMaxAmpsRange(EEPROMlsb(88), False)
        LoadRegenMaxAmps((EEPROMlsb(65)))
        LoadRegenVSetRange(EEPROMlsb(88), False)
        LoadRegenVSet(EEPROMmsb(65))

        ' Scroll speed is decoded from three bytes: word 82 low, word 82 high and word 83 low.
        ' These match the three encoders SaveOptions uses.
        ScrollSPD.Text = NumtoScrollSPD(EEPROMlsb(82), EEPROMmsb(82), EEPROMlsb(83))

        ' Word 83's high byte is the name-line-2 time: 2, 3, 4 and 6 give 1, 2, 3 and 5 seconds.
        ' Any other value, including 5, shows "4 Sec"; NameL2SecVal performs the reverse mapping.
        Select Case EEPROMmsb(83)
            Case 2
                NameL2Sec.Text = "1 Sec"
            Case 3
                NameL2Sec.Text = "2 Sec"
            Case 4
                NameL2Sec.Text = "3 Sec"
            Case 6
                NameL2Sec.Text = "5 Sec"
            Case Else
                NameL2Sec.Text = "4 Sec"
        End Select
        ' Word 84 holds the supply current limit in its low byte and the supply cut-off in its
        ' high byte.
        LoadSupplyCLimit(EEPROMlsb(84))
        LoadSupplyCutOff(EEPROMmsb(84))

        'Setup (page 1 and 2)
        '--------------------
        B = Module1.Inttobin(EEPROM(85))

        '   0     1      2   3    4     5      6     7      8         9           10        11        
        'dec_V Quietchg - - BatEn/SupEn - WarnDOD EnabRegen ChooseSrc SuppUseBananas XHNodNet DisableNet

        If B(0) Then
            ' Position 0 of word 85 chooses between three and two decimal places in the cell
            ' voltage format.
            CellDecimals.Text = "000V"
        Else
            CellDecimals.Text = "00V"
        End If
        QuietCharging.Checked = B(1)
        ' Battery and supply enabled share position 4, so exactly one of the two boxes is checked
        ' after loading. SaveOptions stores only BatteryEnabled.
        BatteryEnabled.Checked = B(4)
        SupplyEnabled.Checked = Not B(4)
        WarnDOD.Checked = B(6)
        EnableRegen.Checked = B(7)
        ChooseSource.Checked = B(8)
        SuppressUseBananas.Checked = B(9)
        ' Position 10 sets the wiring label and also disables SuppressUseBananas when set.
        ' SaveOptions reads the wiring back from the label text, so the "XH/EH Wiring" string here
        ' must match the one it tests.
        SuppressUseBananas.Enabled = Not B(10)
        If B(10) = True Then
            XHNodeWiring.Text = "XH/EH Wiring"
        Else
            XHNodeWiring.Text = "FMA Wiring"
        End If

        DisableNetwork.Checked = B(11)

        ' Only word 86's low byte is decoded here. Each value BeepstoNum produces decodes back to
        ' the same choice.
        DoneBeeps.Text = NumtoBeeps(EEPROMlsb(86))

        ' The battery range loaders also receive the battery-type byte first. Word 87's low byte
        ' is the battery current limit and its high byte is the battery cut-off.
        LoadBatteryCLimitRange(EEPROMlsb(88), False)
        LoadBatteryCLimit(EEPROMlsb(87))
        LoadBatteryCutOffRange(EEPROMlsb(88), False)
        LoadBatteryCutOff(EEPROMmsb(87))

        BatteryTypeList.Text = NumtoBatteryType(EEPROMlsb(88))

        'Update Checksum Options 
        '-----------------------
        OptionsChecksumOUT.Text = "Checksum = " & Module1.InttoHex(EEPROM(95)) & "h"

    End Sub

    Public Function ValidGreeting(ByVal StrIn As String) As String
        Dim i As Short
        Dim Str As String = ""

        ' Shorter input is padded with spaces to 16 characters, and the loop reads only the first
        ' 16, so longer input is cut. For example, "HI" becomes "HI" followed by 14 spaces.
        If Len(StrIn) < 16 Then
            StrIn = StrIn & Space(16 - Len(StrIn))
        End If

        For i = 1 To 16
            Str = Str & Module1.ValidChr((Mid(StrIn, i, 1)))
        Next
        Return Str

    End Function

    Public Sub SaveOptions()
        Dim Dummy(8) As Boolean
        Dim i As Short
        Dim Dec As Integer
        Dim c As Short
        Dim Dummy1(16) As Boolean
        Dim Str As String

        'Front Panel Options in OptionsTab
        '------------------ -------------
        'NOTE:
        'These are not stored on the Pwr Supply,
        'they're for display only.  Just aded for
        'the sake of completeness.
        'This is write only from PC, read only from Pwr Supply

        'Greeting Line 1
        '---------------
        Str = ValidGreeting(GreetingL1.Text)
        ' Characters c and c+1 fill the low and high byte of each word, so c advances by 2 per
        ' word. Words written as whole values are followed by CalcEEPROMHL(i), while words built
        ' from byte halves (65, 82 to 84, 86 to 88) are rebuilt from EEPROMlsb and EEPROMmsb
        ' instead.
        c = 1
        For i = 66 To 73
            EEPROM(i) = Asc(Mid(Str, c, 1)) + 256 * Asc(Mid(Str, c + 1, 1))
            CalcEEPROMHL(i)
            c = c + 2
        Next

        'Greeting Line 2
        '---------------
        Str = ValidGreeting(GreetingL2.Text)
        c = 1
        For i = 74 To 79
            ' Only ten characters go into words 74 to 78. Word 79 takes the 11th character in its
            ' low byte and keeps its high byte from EEPROMmsb(79), and words 80 and 81 are not
            ' written, matching the 11 characters UpdateOptions shows.
            If i = 79 Then
                'force 5V position in low byte
                EEPROM(i) = Asc(Mid(Str, c, 1)) + 256 * EEPROMmsb(i)
            Else
                EEPROM(i) = Asc(Mid(Str, c, 1)) + 256 * Asc(Mid(Str, c + 1, 1))
            End If
            CalcEEPROMHL(i)
            c = c + 2
        Next

        'AUTOSCROLL, VOLUME, OTHER OPTIONS
        '****************************************
        Dummy1 = Module1.Inttobin(EEPROM(64))

        '    7   6   5    4   3   2     1      0
        '  A-Scroll  Volume  -   -   SaveChgs Click

        'A-Scroll
        '********
        If AScrollSec.Text = "None" Then
            ' The seconds value comes from the number in the text, clamped to 0 when negative;
            ' "None" gives 0.
            i = 0
        Else
            i = RVal(AScrollSec.Text)
            If i < 0 Then i = 0
        End If

        ' Only positions 0 to 2 of the seconds value are copied into positions 7 to 9, so a number
        ' above 7 loses its higher bits. Positions not assigned here keep the values read from the
        ' stored word 64 above.
        Dummy = Module1.Dectobin(i)
        'only use lowest 3 bits
        Dummy1(7) = Dummy(0)
        Dummy1(8) = Dummy(1)
        Dummy1(9) = Dummy(2)

        'VOLUME
        '******
        Dummy = Module1.Dectobin(VolumetoNum(Volume.Text))
        'only use lowest 3 bits
        Dummy1(4) = Dummy(0)
        Dummy1(5) = Dummy(1)
        Dummy1(6) = Dummy(2)

        'OTHER OPTIONS
        '*************
        Dummy1(0) = EuropeanDecimal.Checked
        Dummy1(1) = ClickON.Checked
        Dummy1(2) = SaveChanges.Checked
        Dummy1(10) = QuickStart.Checked

        ' The rebuilt bits replace the whole word, then CalcEEPROMHL(64) follows, as for the
        ' greeting words.
        EEPROM(64) = Module1.bintoint(Dummy1)
        CalcEEPROMHL(64)

        'REGEN MAX AMPS IN EEPROMlsb(65)
        'REGEN SET VOLTS IN  EEPROMmsb(65)
        '********************************
        EEPROMlsb(65) = Math.Round((Math.Abs(RVal(RegenMaxAmpsList.Text) * 2)), 0)
        ' Regen amps are stored as an absolute value in half-amp steps: "-2.5" gives Round(5) = 5,
        ' which CheckOptionsChanged compares as -2.5. Both regen volts and cut-off volts go
        ' through SupplyCutOffVoltstoNum, and the word is rebuilt as high * 256 + low.
        EEPROMmsb(65) = SupplyCutOffVoltstoNum(RegenVSetList.Text)
        EEPROM(65) = EEPROMmsb(65) * 256 + EEPROMlsb(65)

        'SCROLLSPD
        '*********
        EEPROMlsb(82) = ScrollSPDtoVal(ScrollSPD.Text)          'Scr spd_H1 
        ' The scroll choice is split across three bytes: speed in word 82's low byte, the first
        ' delay in its high byte, and the second delay in word 83's low byte. This is the inverse
        ' of NumtoScrollSPD.
        EEPROMmsb(82) = ScrollDelay1toVal(ScrollSPD.Text)       'Scr del_H1      
        EEPROM(82) = EEPROMmsb(82) * 256 + EEPROMlsb(82)

        'NAME LINE2 SECONDS & SCROLLDELAY2
        '*********
        EEPROMlsb(83) = ScrollDelay2toVal(ScrollSPD.Text)       'Scr del_L
        ' The name-line time goes in word 83's high byte. NameL2SecVal returns 5 for any text it
        ' does not list.
        EEPROMmsb(83) = NameL2SecVal()
        EEPROM(83) = EEPROMmsb(83) * 256 + EEPROMlsb(83)

        'SUPPLY CURRENT LIMIT
        '********************
        EEPROMlsb(84) = Math.Round((RVal(SupplyCLimitList.Text) * 2), 0)
        ' The supply current limit is stored in half-amp steps, so "3.5" becomes 7. The cut-off
        ' uses the same volts converter as the regen voltage.
        EEPROMmsb(84) = SupplyCutOffVoltstoNum(SupplyCutOffList.Text)
        EEPROM(84) = EEPROMmsb(84) * 256 + EEPROMlsb(84)

        'SETUP
        '*****

        'setup page1
        Dummy1 = Module1.Inttobin(EEPROM(85))

        '   0     1      2   3    4     5      6     7      8         9           10        11        
        'dec_V Quietchg - - BatEn/SupEn - WarnDOD EnabRegen ChooseSrc SuppUseBananas XHNodNet DisableNet

        ' 0  CellDecimals.Text = "00V" or "000V"
        Dummy1(0) = CellDecimals.Text = "000V"
        ' 1  QuietCharging.Checked
        Dummy1(1) = QuietCharging.Checked
        ' 4  BatteryEnabled
        Dummy1(4) = BatteryEnabled.Checked
        ' 6  WarnDOD
        Dummy1(6) = WarnDOD.Checked
        ' 7  EnableRegen
        Dummy1(7) = EnableRegen.Checked
        ' 8  ChooseSource.Checked
        Dummy1(8) = ChooseSource.Checked
        ' 9  SuppressUseBananas.Checked
        Dummy1(9) = SuppressUseBananas.Checked
        '10  XHNodeWiring.Text = "XH/EH Wiring" ("FMA/NFMA Wiring")
        Dummy1(10) = XHNodeWiring.Text = "XH/EH Wiring"
        '11  DisableNetwork.Checked
        Dummy1(11) = DisableNetwork.Checked

        ' Word 85 is rebuilt on top of the bits read from the stored word, so positions not
        ' assigned above keep their values. Position 10 comes from the wiring label text.
        EEPROM(85) = Module1.bintoint(Dummy1)
        CalcEEPROMHL(85)

        'setup page2
        'Done Beeps
        '**********
        EEPROMlsb(86) = BeepstoNum(DoneBeeps.Text)
        ' Only the low byte of word 86 changes; the high byte is kept from EEPROMmsb(86).
        EEPROM(86) = EEPROMmsb(86) * 256 + EEPROMlsb(86)

        'BATTERY CURRENT LIMIT & CUTOFF VOLTS
        '*************************************
        EEPROMlsb(87) = Math.Round((RVal(BatteryCLimitList.Text) * 2), 0)
        ' The battery limit and cut-off use the same half-amp and volts encodings as the supply
        ' pair in word 84.
        EEPROMmsb(87) = SupplyCutOffVoltstoNum(BatteryCutOffList.Text)
        EEPROM(87) = EEPROMmsb(87) * 256 + EEPROMlsb(87)

        '0              1
        '12v LiFePo4    3.6V

        EEPROMlsb(88) = BatteryTypetoNum(BatteryTypeList.Text)

        ' The battery type fills only word 88's low byte, which is the byte UpdateOptions passes
        ' to every range loader.
        EEPROM(88) = EEPROMmsb(88) * 256 + EEPROMlsb(88)

        'EEPROM Checksum
        '*************** 
        Dec = 0
        ' The checksum is the sum of words 64 to 92, kept to 16 bits by subtracting 65536 whenever
        ' it passes 65535; for example, 65000 + 1000 = 66000 becomes 464. It must run after every
        ' word above is written, and it does not include words 93 and 94.
        For i = 64 To 92
            Dec = Dec + EEPROM(i)
            If Dec > 65535 Then Dec = Dec - 65536
        Next
        EEPROM(95) = Dec
        CalcEEPROMHL(95)

        'Update Checksum Options 
        '-----------------------
        OptionsChecksumOUT.Text = "Checksum = " & Module1.InttoHex(EEPROM(95)) & "h"

    End Sub

    Public Function NameL2SecVal() As Short
        ' This is the inverse of the decode in UpdateOptions: 1, 2, 3 and 5 seconds give 2, 3, 4
        ' and 6. Anything else, including "4 Sec", gives 5, which decodes back to "4 Sec".
        Dim Dummy As Short = 5

        Select Case NameL2Sec.Text
            Case "1 Sec"
                Dummy = 2
            Case "2 Sec"
                Dummy = 3
            Case "3 Sec"
                Dummy = 4
            Case "5 Sec"
                Dummy = 6
        End Select

        Return Dummy
    End Function

    Public Sub CheckPresetsChanged()
        Dim p As Short
        Dim i As Short
        Dim j As Short

        ' Compares 75 presets, each 50 rows of 16 columns starting at PStart(p), against
        ' InitPresetData. The flag is cleared first and set by any difference, with no early exit,
        ' so every cell is checked.
        PresetsChanged = False
        For p = 1 To 75
            For i = Module1.PStart(p) To Module1.PStart(p) + 49
                For j = 0 To 15
                    If PresetData(i, j) <> InitPresetData(i, j) Then PresetsChanged = True
                Next
            Next
        Next
    End Sub

    Public Sub CheckOptionsChanged()
        Dim Dummy1(8) As Boolean
        Dim k As Short
        Dim c As Short
        Dim Dummy(16) As Boolean
        Dim Str As String

        ' The flag is cleared first and stays False until options are loaded. After that, each
        ' check re-encodes a control exactly as SaveOptions does and compares it with the stored
        ' word or byte, so an encoding change in one routine must be made in the other.
        OptionsChanged = False

        If OptionsLoaded Then

            '    7   6   5    4   3   2     1      0
            '  A-Scroll  Volume  -   -   SaveChgs Click

            '66-73 Greeting Line 1
            '74-81 Greeting Line 2
            '64 OPTION Bits including A-Scroll and Volume

            'Greeting Line 1
            'EEMEM. Vchr1        'L1              2 lsb
            'EEMEM. Vchr2        'L1              2 msb
            '---------------
            Str = ValidGreeting(GreetingL1.Text)
            c = 1
            For k = 66 To 73
                If EEPROM(k) <> Asc(Mid(Str, c, 1)) + 256 * Asc(Mid(Str, c + 1, 1)) Then OptionsChanged = True
                c = c + 2
            Next
            'Greeting Line 2
            'EEMEM. Vchr9    'L2-1       1 lsb            2 lsb
            'EEMEM. Vchr10   'L2-2       .                2 msb
            '------------------------------------------------
            Str = ValidGreeting(GreetingL2.Text)
            c = 1
            For k = 74 To 79
                ' Word 79 compares only its low byte against the 11th character, because
                ' SaveOptions keeps that word's high byte. Words 80 and 81 are not compared.
                If k = 79 Then
                    'EEMEM. Vchr9    'L2-1       1 lsb          only lsb
                    '------------------------------------------------
                    If EEPROMlsb(k) <> Asc(Mid(Str, c, 1)) Then OptionsChanged = True
                Else
                    'EEMEM. Vchr10   'L2-2       .                2 msb
                    '------------------------------------------------
                    If EEPROM(k) <> Asc(Mid(Str, c, 1)) + 256 * Asc(Mid(Str, c + 1, 1)) Then OptionsChanged = True
                End If
                c = c + 2
            Next

            Dummy = Module1.Inttobin(EEPROM(64))

            '        EEMEM. OPTION   'L1    bit 0 lsb-1msb-2     msb    4lsb... bit 7
            '----------------------------------   -- SCROLL --     VOL     -   - 
            'Auto scroll in seconds
            '*********************************************
            If AScrollSec.Text = "None" Then
                k = 0
            Else
                k = RVal(AScrollSec.Text)
                If k < 0 Then k = 0
            End If
            ' Seconds and volume are compared position by position against positions 7 to 9 and 4
            ' to 6 of word 64. Only the lowest three bits are used, just as SaveOptions stores
            ' them.
            Dummy1 = Module1.Dectobin(k)
            'last 3 bits
            If Dummy(7) <> Dummy1(0) Or Dummy(8) <> Dummy1(1) Or Dummy(9) <> Dummy1(2) Then OptionsChanged = True

            'Volume
            '******
            Dummy1 = Module1.Dectobin(VolumetoNum(Volume.Text))
            'next 3 bits
            If Dummy(4) <> Dummy1(0) Or Dummy(5) <> Dummy1(1) Or Dummy(6) <> Dummy1(2) Then OptionsChanged = True


            'bytes from eeprom
            'EEMEM. OPTION   'L1    bit 1       0       2 3 4      5     6 7 8
            '-----------                           - - Save  Click
            'EEMEM.Scroll     'L2    bit 0 lsb-1msb-2 3     msb
            '-----------             scroll spd  pause spd
            'EEMEM.Vsupply    'L5-7
            'EEMEM.Isupply    'L5-7
            'EEMEM.Vmaxregen  'L5-7
            'EEMEM.Vminbatt   'L5-7
            'EEMEM.Imax       'L5-7
            'EEMEM.Setup       'bit0
            '.
            '.
            'EEMEM.Vmaxbatt   'L5-7

            If Dummy(1) <> ClickON.Checked Then OptionsChanged = True

            If Dummy(0) <> EuropeanDecimal.Checked Then OptionsChanged = True

            If Dummy(2) <> SaveChanges.Checked Then OptionsChanged = True

            If Dummy(10) <> QuickStart.Checked Then OptionsChanged = True

            ' Amps are compared as numbers, not bytes: the stored half-amp count is halved,
            ' negated for regen, and rounded to one decimal. For example, a low byte of 7 becomes
            ' 3.5.
            If RVal(RegenMaxAmpsList.Text) <> -Math.Round((EEPROMlsb(65) * 0.5), 1) Then OptionsChanged = True
            If EEPROMmsb(65) <> SupplyCutOffVoltstoNum(RegenVSetList.Text) Then OptionsChanged = True


            ' The scroll bytes are compared one at a time through the encoders, so two text
            ' choices that encode alike do not register as a change.
            If EEPROMlsb(82) <> ScrollSPDtoVal(ScrollSPD.Text) Then OptionsChanged = True
            If EEPROMmsb(82) <> ScrollDelay1toVal(ScrollSPD.Text) Then OptionsChanged = True
            If EEPROMlsb(83) <> ScrollDelay2toVal(ScrollSPD.Text) Then OptionsChanged = True
            If EEPROMmsb(83) <> NameL2SecVal() Then OptionsChanged = True

            If RVal(SupplyCLimitList.Text) <> Math.Round((EEPROMlsb(84) * 0.5), 1) Then OptionsChanged = True
            If EEPROMmsb(84) <> SupplyCutOffVoltstoNum(SupplyCutOffList.Text) Then OptionsChanged = True


            Dummy = Module1.Inttobin(EEPROM(85))

            '   0     1      2   3     4     5      6     7      8         9           10        11        
            'dec_V Quietchg - - Batt En  - WarnDOD EnabRegen ChooseSrc SuppUseBananas XHNodNet DisableNet

            If Dummy(0) <> (CellDecimals.Text = "000V") Then OptionsChanged = True
            ' Positions of word 85 are compared as SaveOptions writes them. SupplyEnabled is not
            ' compared, because only BatteryEnabled is stored.
            If Dummy(1) <> QuietCharging.Checked Then OptionsChanged = True
            If Dummy(4) <> BatteryEnabled.Checked Then OptionsChanged = True
            If Dummy(6) <> WarnDOD.Checked Then OptionsChanged = True
            If Dummy(7) <> EnableRegen.Checked Then OptionsChanged = True
            If Dummy(8) <> ChooseSource.Checked Then OptionsChanged = True
            If Dummy(9) <> SuppressUseBananas.Checked Then OptionsChanged = True
            If Dummy(10) <> (XHNodeWiring.Text = "XH/EH Wiring") Then OptionsChanged = True
            If Dummy(11) <> DisableNetwork.Checked Then OptionsChanged = True

            ' Only the low bytes of words 86 and 88 are compared, since these are the bytes
            ' SaveOptions changes.
            If EEPROMlsb(86) <> BeepstoNum(DoneBeeps.Text) Then OptionsChanged = True

            If RVal(BatteryCLimitList.Text) <> Math.Round(EEPROMlsb(87) * 0.5, 1) Then OptionsChanged = True
            If EEPROMmsb(87) <> SupplyCutOffVoltstoNum(BatteryCutOffList.Text) Then OptionsChanged = True

            If EEPROMlsb(88) <> BatteryTypetoNum(BatteryTypeList.Text) Then OptionsChanged = True

        End If

    End Sub

#End Region


#Region "Form Event Handlers"

    'Setup Page One
    '--------------

    Private Sub PresetTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetTabs.Click
        'remember last tab selected
        LastPresetTab = PresetTabs.SelectedTab
    End Sub

    ''' <summary>
    ''' Replacing KeyChar with a null character stops the typed character from reaching the control.
    ''' Keys that raise no KeyPress, such as the arrow keys, are unaffected.
    ''' </summary>
    Private Sub PresetTabs_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetTabs.KeyPress
        'only PackCapacityList has keypress event
        If Not PackCapacityList.Focused Then
            'suppress keypress for other controls - NOTE: PackCapacityList has
            'its own KeyPress handler (doesn't work if you try to suppress it
            'here - why, I dunno).  
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub ErrorBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ErrorBox.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    ''' <summary>
    ''' Each of the nine preset lists uses this same handler body, so none of them accepts typed
    ''' characters.
    ''' </summary>
    Private Sub Preset1ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset1ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset2ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset2ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset3ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset3ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset4ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset4ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset5ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset5ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset6ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset6ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset7ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset7ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset8ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset8ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Preset9ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset9ShowList.KeyPress
        'clear all typing/keypresses
        e.KeyChar = vbNullChar
    End Sub

#End Region


End Class
