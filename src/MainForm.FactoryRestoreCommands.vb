' Restores the charger's options, user presets and library presets from default files, and runs
' the main form's preset selector, start/stop button and graph upload. Each restore loads a file
' into a temporary buffer, checks every preset checksum, copies the bit rows into PresetData, then
' reloads all presets and sends them to the charger; each stage runs only if the one before it
' succeeded. SetPreset and SetButton hold CommandBusy true while they send a short serial packet,
' and they try up to three times until the reply's last two bytes match an expected value. The
' preset dropdown depends on LoadPresetRange filling UserPresetNum, so that a list index maps back
' to a preset number.
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Declares"

    ''' <summary>
    ''' The restore routines compare OEMPassword with this constant to choose between the OEM
    ''' default files and the factory default files.
    ''' </summary>
    Private Const OEMPassword1 As String = "Lormenex 6s"

    ''' <summary>
    ''' Read only when the start window is built, where it switches the discharge button's caption
    ''' to the regenerative wording.
    ''' </summary>
    Private RegenPossible As Boolean

    '''<summary>Causes controls updates to pause for a number of cycles.</summary>
    Private SkipPresetUpdateCNT As Short

    ''' <summary>
    ''' Set true for the whole of each SetPreset or SetButton call and false at the end, whether or
    ''' not the port was open or a reply came back.
    ''' </summary>
    Public Shared CommandBusy As Boolean
    ''' <summary>
    ''' Set true when a preset chosen in the dropdown is sent to the charger.
    ''' </summary>
    Private WaitForPreset As Boolean

#End Region

#Region "Added"

    ''' <summary>
    ''' Runs three stages in order: options, then user presets 1 to 25, then library presets 26 to
    ''' 75. Each stage runs only if NOERRORS is false after the stage before it. Here NOERRORS
    ''' starts true and only a successful options save clears it, so a true value means the restore
    ''' has failed.
    ''' </summary>
    Private Sub FactoryRestoreAll()

        Dim NUM, B As Short
        Dim File As String = ""
        Dim NOERRORS, OPENED As Boolean
        Dim Msg As String
        Dim NL As String

        NOERRORS = True

        UpdateBut.Enabled = False

        Select Case True

            Case OEMPassword = OEMPassword1
                File = LibraryDirectory & "\OEM Defaults\Lormenex 6s Options.8OP"

            Case True
                File = LibraryDirectory & "\Factory Defaults\Factory Default Options.8OP"

        End Select

        ' If the options file is missing or unreadable, NOERRORS stays true, so both preset stages
        ' and the final upload are skipped.
        If System.IO.File.Exists(File) Then

            OPENED = LoadFileToOptions(File, True)

            If OPENED Then

                ' Tries the options save up to 10 times with a 500 ms pause after each failure, so
                ' it can wait about five seconds. The first success clears the change flags and
                ' NOERRORS, and it waits a further 500 ms if presets are also pending.
                For NUM = 1 To 10
                    If SaveInfoSegmentC() Then
                        OptionsChanged = False
                        InfoErrorsFound = False
                        NOERRORS = False
                        If PresetsChanged Then
                            Thread.Sleep(500)
                        End If
                        Exit For
                    End If
                    Thread.Sleep(500)
                Next NUM

                If NOERRORS Then MsgBox("Could not Save Options", MsgBoxStyle.Exclamation, Title)

            Else

                MsgBox("Could Not Open the Default Options File." + vbCrLf +
                               "Try re-installing the PC software to re-load the file.", MsgBoxStyle.Information, Title)

            End If

        Else

            MsgBox("Could Not Find the Default Options File." + vbCrLf +
                   "Try re-installing the PC software to re-load the file.", MsgBoxStyle.Information, Title)

        End If

        If Not NOERRORS Then
            Select Case True

                Case OEMPassword = OEMPassword1
                    File = LibraryDirectory & "\OEM Defaults\Lormenex 6s User Presets.PB8"

                Case True
                    File = LibraryDirectory & "\Factory Defaults\Factory Default User Presets.PB8"

            End Select

            If System.IO.File.Exists(File) Then

                ' The second argument matches the first preset number checked after the load: 1
                ' here and 26 in the library stages.
                LoadPresetToTemp(File, 1)

                Msg = ""
                ' Checks every user preset and collects the numbers of all that fail into one
                ' message, instead of stopping at the first bad one.
                For NUM = 1 To 25
                    If Not ValidPresetChecksum(NUM, True) Then
                        NOERRORS = True
                        Msg = Msg + "  " + PresetNumText(NUM)
                    End If
                Next NUM

                If NOERRORS Then MsgBox("Bad checksum(s) were found on preset(s)" + vbCrLf +
                                        Msg + vbCrLf + "The file cannot be opened.", MsgBoxStyle.Critical, Title)

                ' A failed checksum shows both the checksum message above and the "did not read
                ' correctly" message below. In that case nothing is copied into PresetData.
                If Not NOERRORS Then
                    ' PStart gives each preset's first row, so rows 0 up to PStart(26)-1 cover
                    ' presets 1 to 25. Each row holds 16 bit columns.
                    For NUM = 0 To PStart(26) - 1
                        For B = 0 To 15
                            PresetData(NUM, B) = PresetTemp(NUM, B)
                        Next B
                    Next NUM
                Else
                    NOERRORS = True
                    MsgBox("File " + File + " did not read correctly." + vbCrLf +
                           "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                End If

            Else
                NOERRORS = True
                MsgBox("File " + File + " could not be opened.", MsgBoxStyle.Critical, Title)
            End If

        End If

        If Not NOERRORS Then
            Select Case True
                Case OEMPassword = OEMPassword1
                    File = LibraryDirectory & "\OEM Defaults\Empty Library Presets.LB8"
                Case True
                    File = LibraryDirectory & "\Factory Defaults\Factory Default Library Presets.LB8"
            End Select

            If System.IO.File.Exists(File) Then

                LoadPresetToTemp(File, 26)

                Msg = ""
                For NUM = 26 To 75
                    If Not ValidPresetChecksum(NUM, True) Then
                        NOERRORS = True
                        Msg = Msg + "  " + PresetNumText(NUM)
                    End If
                Next NUM

                If NOERRORS Then MsgBox("Bad checksum(s) were found on presets(s)" + vbCrLf +
                                        Msg + vbCrLf + "The file cannot be opened.", MsgBoxStyle.Critical, Title)

                If Not NOERRORS Then
                    ' Copies only the library rows, PStart(26) up to PStart(76)-1, so the user
                    ' presets restored above are left as they are.
                    For NUM = PStart(26) To PStart(76) - 1
                        For B = 0 To 15
                            PresetData(NUM, B) = PresetTemp(NUM, B)
                        Next B
                    Next NUM
                Else
                    NOERRORS = True
                    MsgBox("File " + File + " did not read correctly." + vbCrLf +
                            "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                End If

            Else
                NOERRORS = True
                MsgBox("File " + File + " could not be opened.", MsgBoxStyle.Critical, Title)
            End If

        End If

        ' PresetSelected is reset to 1 before the reload, and the charger gets the whole preset
        ' set only after both preset stages have passed.
        If Not NOERRORS Then

            PresetSelected = 1
            LoadAllPresets(True, False)
            WriteStatus("All Presets Restored from file")

            If SendPresetsToCharger() Then
                NL = ""
                Select Case True

                    ' Any non-empty OEMPassword is put into the message, not just the one that
                    ' matches OEMPassword1.
                    Case OEMPassword <> ""
                        NL = "The " + OEMPassword + " " + Title + " has been Factory Restored."

                    Case True
                        NL = "The " + Title + " has been Factory Restored."

                End Select

                MsgBox(NL, MsgBoxStyle.Information, Title)
            Else
                MsgBox("ERROR Could not save presets", MsgBoxStyle.Critical, Title)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Does the library stage of FactoryRestoreAll on its own and leaves the options and user
    ''' presets alone. Here NOERRORS starts false, and true again means failure.
    ''' </summary>
    Private Sub FactoryRestoreLibrary()

        Dim NUM, B As Short
        Dim File As String = ""
        Dim NOERRORS As Boolean
        Dim Msg As String
        Dim NL As String

        NOERRORS = False

        UpdateBut.Enabled = False

        Select Case True

            ' With the OEM password, this reads a file from the Factory Defaults folder.
            ' FactoryRestoreAll reads its OEM library file from the OEM Defaults folder.
            Case OEMPassword = OEMPassword1
                File = LibraryDirectory & "\Factory Defaults\Empty 6s Library Presets.LB8"

            Case True
                File = LibraryDirectory & "\Factory Defaults\Factory Default Library Presets.LB8"

        End Select

        If System.IO.File.Exists(File) Then

            LoadPresetToTemp(File, 26)

            Msg = ""
            For NUM = 26 To 75
                If Not ValidPresetChecksum(NUM, True) Then
                    NOERRORS = True
                    Msg = Msg + "  " + PresetNumText(NUM)
                End If
            Next NUM

            If NOERRORS Then MsgBox("Bad checksum(s) were found on presets(s)" + vbCrLf +
                                    Msg + vbCrLf + "The file cannot be opened.", MsgBoxStyle.Critical, Title)

            If Not NOERRORS Then
                For NUM = PStart(26) To PStart(76) - 1
                    For B = 0 To 15
                        PresetData(NUM, B) = PresetTemp(NUM, B)
                    Next B
                Next NUM
            Else
                NOERRORS = True
                MsgBox("File " + File + " did not read correctly." + vbCrLf +
                        "The file may be corrupted.", MsgBoxStyle.Critical, Title)
            End If

        Else
            NOERRORS = True
            MsgBox("File " + File + " could not be opened.", MsgBoxStyle.Critical, Title)
        End If


        ' The presets are sent to the charger only when the file existed and all 50 library
        ' checksums passed.
        If Not NOERRORS Then

            PresetSelected = 1
            LoadAllPresets(True, False)
            WriteStatus("All Library Presets updated from file")

            If SendPresetsToCharger() Then
                NL = ""

                Select Case True

                    Case OEMPassword <> ""
                        NL = "The " + OEMPassword + " Library has been updated"
                    Case True
                        NL = "The " + Title + " Library has been updated."

                End Select

                MsgBox(NL, MsgBoxStyle.Information, Title)
            Else
                MsgBox("ERROR Could not save library presets", MsgBoxStyle.Critical, Title)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the dropdown lines for user presets 1 to 25. It lists a preset only if it has text on
    ''' either name line, is not empty, and has a show value of 1. UserPresetNum(i) records which
    ''' preset the i-th line stands for.
    ''' </summary>
    Public Function LoadPresetRange() As String()

        Dim I, NUM As Short
        Dim N1, N2, N3 As String
        Dim PL(0) As String

        ' Clears all 76 entries so that no mapping from an earlier, longer list is left behind.
        For NUM = 0 To 75
            UserPresetNum(NUM) = 0
        Next

        I = 0
        For NUM = 1 To 25
            N1 = Trim(PresetChem4(NUM))
            N2 = Trim(PresetNameL1Text(NUM))
            N3 = Trim(PresetNameL2AutoText(NUM))
            If ((N2 <> "") Or (N3 <> "")) And (Not PresetEmpty(NUM)) And (PresetShowVal(NUM) = 1) Then
                ' PL starts with one slot, so the first match uses it and each later match grows
                ' the array by one.
                If I > 0 Then ReDim Preserve PL(I)
                PL(I) = Format(NUM, "0")
                ' Single-digit numbers get one extra space so they line up with two-digit numbers.
                ' For example, preset 3 gives "3" then " " then "  " and then the chemistry and
                ' name text.
                If NUM < 10 Then PL(I) = PL(I) + " "
                PL(I) = PL(I) + "  " + N1 + " " + N2 + "     (" + N3 + ")"
                UserPresetNum(I) = NUM
                I = I + 1
            End If
        Next NUM

        ' When nothing qualifies, a single placeholder line is returned. Its UserPresetNum(0) is
        ' still 0, so picking it is rejected by the range check in the selection handler.
        If I = 0 Then PL(0) = "No User Presets Found"

        LoadPresetRange = PL

    End Function

    Private Sub EditPresetBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditPresetBut.Click
        ChargerTabs.SelectTab("TabPresets")
        ChangePreset(Preset(0), False)
        SelectPreset(Preset(0))
    End Sub

    ''' <summary>
    ''' Rebuilds the list each time the box gets focus, so that preset edits made since the last
    ''' time appear in it.
    ''' </summary>
    Private Sub CurrentPresetOUTL1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentPresetOUTL1.GotFocus
        CurrentPresetOUTL1.Items.Clear()
        CurrentPresetOUTL1.Items.AddRange(LoadPresetRange)
    End Sub

    ''' <summary>
    ''' Runs when the dropdown closes, not on SelectionChangeCommitted. The guards that follow stop
    ''' a switch while edits are pending, while an error code (mode 99) is showing, or while any
    ''' other non-zero mode is active.
    ''' </summary>
    Private Sub CurrentPresetOUTL1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles CurrentPresetOUTL1.DropDownClosed

        If PresetsChanged Then
            MsgBox("Please Update or Cancel the changed presets to the " + Title + " first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If Mode(0) = 99 Then
            MsgBox("Please reset the " + Title + " to clear the error code first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If Mode(0) <> 0 Then
            MsgBox("The " + Title + " must not be charging." + vbCrLf + "Please stop the charge first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If CurrentPresetOUTL1.SelectedIndex = -1 Then Exit Sub

        ' Only indexes that map to presets 1 to 25 go on. This rejects the "No User Presets Found"
        ' placeholder, whose mapping is 0.
        If (UserPresetNum(CurrentPresetOUTL1.SelectedIndex) > 0) And (UserPresetNum(CurrentPresetOUTL1.SelectedIndex) <= 25) Then
            Preset(0) = UserPresetNum(CurrentPresetOUTL1.SelectedIndex)
            CurrentPresetOUTL1.Text = ""
            CurrentPresetOUTL1.SelectedText = ""
            CurrentPresetOUTL2.Text = "Please Wait.."
            StartStopBut.Enabled = False
            WaitForPreset = True
            ' Pauses control updates for two cycles, so the old preset's values do not overwrite
            ' the "Please Wait.." text before the charger reports the new preset.
            SkipPresetUpdateCNT = 2
            ' Repaints now because SetPreset below blocks the UI thread while it waits on the
            ' serial port.
            Refresh()
            SetPreset(Preset(0))
        End If

    End Sub

    ''' <summary>
    ''' The outcome is not returned. Only a matching reply resets NoDataCNT, and an out-of-range
    ''' preset or a closed port sends nothing.
    ''' </summary>
    Public Sub SetPreset(P As Short)

        Dim TXPacket(100) As Byte
        Dim RXPacket(100) As Byte
        Dim NUM As Int32
        Dim I, TryNum As Short

        CommandBusy = True

        If SerialPort1.IsOpen And (P >= 1) And (P <= 25) Then

            For I = 0 To 100
                TXPacket(I) = 0
            Next I

            TXPacket(0) = &H53 ' "Se"
            TXPacket(1) = &H65
            TXPacket(2) = &H6C ' "lP"
            TXPacket(3) = &H50
            ' NUM starts from a fixed seed, and CRC16Byte folds in the preset index. The result is
            ' the value the charger's reply is expected to echo.
            NUM = &H1114
            ' The charger gets a zero-based index, so preset 1 is sent as 0.
            TXPacket(4) = P - 1
            CRC16Byte(P - 1, NUM)

            For TryNum = 1 To 3

                Try
                    ' Exceptions from the threshold call or the write are swallowed, so a failure
                    ' just uses up one of the three attempts.
                    RXThresholdNum(7)
                    SerialPort1.Write(TXPacket, 0, 5)
                Catch ex As Exception

                End Try

                WaitRXData(10)

                ' Clears the start of the receive buffer so that a short or failed read cannot
                ' match bytes from the previous attempt.
                For I = 0 To 10
                    RXPacket(I) = 0
                Next I

                Try
                    SerialPort1.Read(RXPacket, 0, 7)
                Catch ex As Exception

                End Try

                ' Reads the last two of the seven reply bytes as a big-endian value. For example,
                ' bytes &H11 and &H14 give &H1114.
                If (RXPacket(5) * 256 + RXPacket(6)) = NUM Then
                    NoDataCNT = 0
                    Exit For
                End If

            Next TryNum

        End If

        CommandBusy = False

    End Sub

    ''' <summary>
    ''' Sends the two command bytes and then the two given characters. The reply is accepted only
    ''' when its bytes 4 and 5 equal a fixed constant; no CRC is computed here.
    ''' </summary>
    Private Sub SetButton(LChr As Char, StartChr As Char)


        Dim TXPacket(100) As Byte
        Dim RXPacket(100) As Byte
        Dim NUM As Int32
        Dim I, TryNum As Short


        CommandBusy = True

        If SerialPort1.IsOpen Then

            For I = 0 To 100
                TXPacket(I) = 0
            Next I

            TXPacket(0) = &H53 ' "Se"
            TXPacket(1) = &H65
            TXPacket(2) = Asc(LChr)
            TXPacket(3) = Asc(StartChr)
            NUM = &H5DC

            For TryNum = 1 To 3

                Try
                    RXThresholdNum(6)
                    SerialPort1.Write(TXPacket, 0, 4)
                Catch ex As Exception
                End Try

                WaitRXData(10)

                For I = 0 To 10
                    RXPacket(I) = 0
                Next I

                Try
                    SerialPort1.Read(RXPacket, 0, 6)
                Catch ex As Exception
                End Try

                ' Each attempt expects a 6-byte reply, which matches the receive threshold set
                ' before the write.
                If (RXPacket(4) * 256 + RXPacket(5)) = NUM Then
                    NoDataCNT = 0
                    Exit For
                End If

            Next TryNum

        End If

        CommandBusy = False

    End Sub

    ''' <summary>
    ''' What the button does depends on its current caption: START opens the start window, while
    ''' RESET and STOP only set flags here and send nothing to the port themselves.
    ''' </summary>
    Private Sub StartStopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartStopBut.Click

        Dim V As Short

        ' The START checks run in order and stop at the first one that fails: empty, hidden, not
        ' validated, unsaved preset changes, unsaved option changes.
        If (StartStopBut.Text = "START") And (PresetEmpty(Preset(0))) Then
            MsgBox("The Preset is Empty.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If (StartStopBut.Text = "START") And (PresetShowVal(Preset(0)) <> 1) Then
            MsgBox("The Preset is Hidden.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If (StartStopBut.Text = "START") And (LoadValidatedVal(Preset(0)) <> 1) Then
            MsgBox("The Preset is not Validated.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If


        If (StartStopBut.Text = "START") And (PresetsChanged = True) Then
            MsgBox("Please Update or Cancel the changed presets to the " + Title + " first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If (StartStopBut.Text = "START") And (OptionsChanged = True) Then
            MsgBox("Please Update or Cancel the changed options first.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If


        ' Disables the button and pauses button updates for two cycles. EnterButtonNow is set true
        ' so that the reset is acted on outside this handler.
        If (StartStopBut.Text = "RESET") Then
            StartStopBut.Enabled = False
            SkipButtonUpdateCNT = 2
            EnterButtonNow = True
            ShowSafetyScreens = False
            Exit Sub
        End If

        If (StartStopBut.Text = "START") Then

            StartWin.Command = 0 ' Stop
            ' Charge and discharge choices appear only when the preset is not in the mode where
            ' LoadStoreRenrafenDschVal is 1 and the matching power or discharge mode is non-zero. When
            ' that value is 1, only the store button can appear.
            StartWin.ChargeBut.Visible = (LoadStoreRenrafenDschVal(Preset(0)) <> 1) And (LoadPowerModeVal(Preset(0)) <> 0)
            StartWin.DisChargeBut.Visible = (LoadStoreRenrafenDschVal(Preset(0)) <> 1) And (LoadDischargeModeVal(Preset(0)) <> 0)
            If RegenPossible Then
                StartWin.DisChargeBut.Text = "REGEN. &DSCH. ONLY"
            Else
                StartWin.DisChargeBut.Text = "&DISCHARGE ONLY"
            End If

            StartWin.MonitorBut.Visible = True
            ' The cycle choice needs both a power mode and a discharge mode, plus a cycle count
            ' above zero.
            StartWin.CycleBut.Visible = (LoadStoreRenrafenDschVal(Preset(0)) <> 1) And (LoadPowerModeVal(Preset(0)) <> 0) And (LoadDischargeModeVal(Preset(0)) <> 0) And (LoadCyclesVal(Preset(0)) > 0)
            StartWin.CycleBut.Text = PrtButtonCycles(LoadCyclesVal(Preset(0)))
            ' The store choice appears only in the mode where the charge and discharge choices are
            ' hidden, and it still needs both modes to be non-zero.
            StartWin.StoreBut.Visible = (LoadStoreRenrafenDschVal(Preset(0)) = 1) And (LoadPowerModeVal(Preset(0)) <> 0) And (LoadDischargeModeVal(Preset(0)) <> 0)
            StartWin.PacksList.Text = LoadStartPacksText(Preset(0))
            V = LoadChemistryVal(Preset(0))
            ' Only chemistry values 1 to 5, 8 and 9 allow the pack list to be edited.
            StartWin.PacksList.Enabled = (V = 1) Or (V = 2) Or (V = 3) Or (V = 4) Or (V = 5) Or (V = 8) Or (V = 9)
            StartWin.UseBananas.Checked = True
            ' When the suppress box is checked or the wiring label reads the XH/EH text, the
            ' banana checkbox is hidden and the warning is shown. The box is still left checked.
            If SuppressUseBananas.Checked Or (XHNodeWiring.Text = "XH/EH Wiring") Then
                StartWin.UseBananas.Visible = False
                StartWin.BananaWarning.Visible = True
            Else
                StartWin.UseBananas.Visible = True
                StartWin.BananaWarning.Visible = False
            End If
            ' Called after the visibility and chemistry settings are made, so that the amps shown
            ' reflect them.
            StartWin.UpdateAmps()


            StartWin.DschLabel.Visible = LoadDischargeModeVal(Preset(0)) > 0
            StartWin.DschAmpsOUT.Visible = LoadDischargeModeVal(Preset(0)) > 0
            StartWin.RenrafenLabel.Visible = LoadPowerModeVal(Preset(0)) > 0
            StartWin.RenrafenAmpsOUT.Visible = LoadPowerModeVal(Preset(0)) > 0


            StartWin.Show()
            StartWin.BringToFront()

            ' StartWin is shown without blocking, so this button stays disabled until code
            ' elsewhere enables it again.
            StartStopBut.Enabled = False
            Exit Sub

        End If

        If (StartStopBut.Text = "STOP") Then

            ' A fuel wizard command of 2 or 3 is changed to 97 before the stop flags are set.
            If ((FuelWizardWin.Command = 3) Or (FuelWizardWin.Command = 2)) Then FuelWizardWin.Command = 97

            StartStopBut.Enabled = False
            SkipButtonUpdateCNT = 2
            EnterButtonNow = True
            ShowSafetyScreens = False
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Returns button text in which "&amp;" marks the access key. For example, 1 gives "1
    ''' &amp;CYCLE", 7 gives the infinite text, and 3 gives "3 &amp;CYCLES".
    ''' </summary>
    Public Function PrtButtonCycles(C As Short) As String


        PrtButtonCycles = ""
        Select Case True
            Case C = 1
                PrtButtonCycles = "1 &CYCLE"
            Case C = 7
                PrtButtonCycles = "INFINITE &CYCLES"
            Case True
                PrtButtonCycles = Format(C, "0") & " &CYCLES"
        End Select

    End Function

    ''' <summary>
    ''' Packs 51 rows of 16 bits for one preset into 102 bytes, two bytes per row. PData must
    ''' therefore hold at least 102 bytes.
    ''' </summary>
    Private Sub PresetToBytes(PNum As Short, ByRef PData() As Byte, ByRef CRC32 As Int64)


        Dim B(7) As Boolean
        Dim N, X1 As Short
        Dim NUM As Short

        X1 = PStart(PNum)
        ' The running check value starts from a fixed seed and covers only the first 100 bytes.
        CRC32 = &H3C
        N = 0

        ' The loop covers rows X1 to X1+49. When it ends, NUM is X1+50, and the code below uses
        ' that value for the last row.
        For NUM = X1 To X1 + 51 - 1 - 1
            B(0) = PresetData(NUM, 0)
            B(1) = PresetData(NUM, 1)
            B(2) = PresetData(NUM, 2)
            B(3) = PresetData(NUM, 3)
            B(4) = PresetData(NUM, 4)
            B(5) = PresetData(NUM, 5)
            B(6) = PresetData(NUM, 6)
            B(7) = PresetData(NUM, 7)
            PData(N) = bintoDec(B)
            CRC16Val(PData(N), CRC32)
            N = N + 1
            B(0) = PresetData(NUM, 8)
            B(1) = PresetData(NUM, 9)
            B(2) = PresetData(NUM, 10)
            B(3) = PresetData(NUM, 11)
            B(4) = PresetData(NUM, 12)
            B(5) = PresetData(NUM, 13)
            B(6) = PresetData(NUM, 14)
            B(7) = PresetData(NUM, 15)
            PData(N) = bintoDec(B)
            CRC16Val(PData(N), CRC32)
            N = N + 1
        Next NUM

        ' The final row goes into bytes 100 and 101 without being added to the running CRC.
        B(0) = PresetData(NUM, 0)
        B(1) = PresetData(NUM, 1)
        B(2) = PresetData(NUM, 2)
        B(3) = PresetData(NUM, 3)
        B(4) = PresetData(NUM, 4)
        B(5) = PresetData(NUM, 5)
        B(6) = PresetData(NUM, 6)
        B(7) = PresetData(NUM, 7)
        PData(N) = bintoDec(B)
        N = N + 1
        B(0) = PresetData(NUM, 8)
        B(1) = PresetData(NUM, 9)
        B(2) = PresetData(NUM, 10)
        B(3) = PresetData(NUM, 11)
        B(4) = PresetData(NUM, 12)
        B(5) = PresetData(NUM, 13)
        B(6) = PresetData(NUM, 14)
        B(7) = PresetData(NUM, 15)
        PData(N) = bintoDec(B)
        N = N + 1


        ' Shifts the running value into the upper 16 bits and adds the stored checksum in the
        ' lower bits. For example, a running value of &H1234 becomes &H12340000 plus the stored
        ' value.
        CRC32 = CRC32 * &H10000
        CRC32 = CRC32 + LoadChecksumVal(PNum, False)

    End Sub

    Private Sub UploadGraph_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UploadGraph.Click

        If DataSetRenrafen.Data.Rows.Count() = 0 Then
            MsgBox("The graph has no data.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        If DataSetRenrafen.Info.Rows.Count() = 0 Then
            MsgBox("The graph file is corrupted.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If


        ' A running, uncompleted charge blocks the upload only while the charger is still
        ' responding (NoDataCNT below NoDataMAX).
        If (NoDataCNT < NoDataMAX) And (Mode(0) <> 0) And Not CDComplete(0) Then
            MsgBox("Please stop the charge before uploading a graph.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If


        If WebGraph = True Then
            MsgBox("Please only upload graphs that have been generated by you.  This graph is already from the web database.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If

        ' Fills the web submit window from the loaded graph, starting with the preset copy and the
        ' submission tree. The selected node is restored before the tree is colored and read.
        WebSubmitCopyPreset(True)
        PopulateWebSubmitTree() 'Reads files and reloads tree
        WebSubmitWin.SelectWebNode(WebViewN1, WebViewN2, WebViewN3)
        WebSubmitWin.ColorTreeView()
        WebSubmitWin.GetSelectedNode()
        WebSubmitWin.CRC32 = RandomIDNum() 'New ID number in case the file already exists in the library tree
        WebSubmitWin.DescriptionBox.Text = ""
        WebSubmitWin.ManLinkBox.Text = ""
        WebSubmitWin.DistLinkBox.Text = ""


        ' With zero cells the value is 0. Otherwise it is discharge volts times discharge
        ' amp-hours from the first info row, with no division by the cell count.
        If DataSetRenrafen.Info(0).Cells > 0 Then
            WebSubmitWin.WhrPerCell = DataSetRenrafen.Info(0).DschVolts * DataSetRenrafen.Info(0).DschAhr
        Else
            WebSubmitWin.WhrPerCell = 0
        End If


        WebSubmitWin.PackCostBox.Text = "$0.00"
        WebSubmitWin.CostPerCellBox.Text = "$0.00"
        WebSubmitWin.Cells = DataSetRenrafen.Info(0).Cells
        WebSubmitWin.RenrafenMinutes = CInt(DataSetRenrafen.Info(0).RenrafenMinCyc2)
        WebSubmitWin.DschAhr = DataSetRenrafen.Info(0).DischargeAhrCyc1
        WebSubmitWin.DschC = DataSetRenrafen.Info(0).DschC
        ' Comes from the saved user setting, or an empty name if none is stored.
        WebSubmitWin.UserNameBox.Text = GetSetting(RegTitle, "config", "UserName", "")
        WebSubmitWin.Temperature.Text = "70 °F  (21" + vbTab + "°C)"
        WebSubmitWin.RatedDschC.Text = ""

        ' The fuel list can be used only for graphs recorded with fuel enabled. Otherwise it shows
        ' "n/a" and is disabled.
        If DataSetRenrafen.Info(0).UseFuel Then
            WebSubmitWin.CustomFuelList.Text = "Factory Default"
            WebSubmitWin.CustomFuelList.Enabled = True
        Else
            WebSubmitWin.CustomFuelList.Text = "n/a"
            WebSubmitWin.CustomFuelList.Enabled = False
        End If

        WebSubmitWin.ShowSelectedNode()
        WebSubmitWin.Show()
        WebSubmitWin.BringToFront()
        AppendStatus("Done")

    End Sub

#End Region

End Class
