' Handles the preset clipboard, clearing a preset, and moving presets and option settings between
' the form and files. A preset is 51 rows of 16 bits in PresetData, starting at row PStart(n).
' File loads go first into PresetTemp, are checked with ValidPresetChecksum, and only then are
' copied into the selected preset's rows. Options files are parsed into a scratch array, checked
' against a checksum, and written into EEPROM entries 64 to 95. The shared SaveDialog and
' OpenDialog are set up per call and reset afterwards, and the last used file path is kept in
' settings under RegTitle.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Variables "
    ''' <summary>
    ''' Each holds the preset number waiting to be pasted, and zero means none. The copy handler
    ''' sets CopyPreset and zeroes CutPreset, and the cut handler does the reverse, so at most one
    ''' is pending.
    ''' </summary>
    Dim CopyPreset, CutPreset As Short
    ''' <summary>
    ''' Dividing by 1.0F makes this a Single with the value 75. CopyPastePreset uses it as the upper
    ''' bound for preset numbers.
    ''' </summary>
    Public Const TotalPresets = 75 / 1.0F

#End Region

#Region " Presets "
    ''' <summary>
    ''' Joins the preset's chem text and first name line with a space and passes the result through
    ''' ValidDOSName. It then keeps only characters outside the excluded set. For example, if
    ''' ValidDOSName returned "Ab: c,d", the result would be "Ab cd".
    ''' </summary>
    Public Function PresetSaveFilename(ByVal PNum As Short) As String
        Dim I As Short
        Dim SChar As Char
        Dim SCode As Short
        Dim Path, tmp As String
        tmp = ValidDOSName(Trim(PresetChem4(PNum)) + " " + Trim(PresetNameL1Text(PNum)))
        Path = ""
        For I = 1 To Len(tmp)
            SChar = Mid(tmp, I, 1)
            SCode = Asc(SChar)
            ' Codes below 32 or above 126, and the listed punctuation, fall into empty cases and
            ' are dropped. Every other character is appended.
            Select Case SCode
                Case Is < 32    '// Non Printing Characters
                Case 34         '"
                Case 39         ''
                Case 44         ',
                Case 47         '/
                Case 58         ':
                Case 92         '\
                Case 96         '`
                Case Is > 126   '// Invalid Characters
                Case Else
                    Path = Path + SChar
            End Select
        Next
        ' Trim removes spaces left at the ends, such as the joining space when the chem text is
        ' empty.
        PresetSaveFilename = Trim(Path)
    End Function
    Private Sub EditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCopy.Click
        CopyPreset = PresetSelected
        CutPreset = 0
    End Sub
    Private Sub EditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCut.Click
        CopyPreset = 0
        CutPreset = PresetSelected
    End Sub
    Private Sub EditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditPaste.Click
        ' A pending copy wins over a cut. The copy is not cleared after pasting, so the same
        ' preset can be pasted into several slots.
        Select Case True
            Case CopyPreset > 0 : CopyPastePreset(CopyPreset, PresetSelected, False)
            Case CutPreset > 0
                CopyPastePreset(CutPreset, PresetSelected, True)
                ' When the target equals the source, CopyPastePreset refuses with a message and
                ' moves nothing, so the cut stays pending. Otherwise the cut is consumed.
                If CutPreset <> PresetSelected Then CutPreset = 0
            Case Else : MsgBox("There is not preset to paste.", MsgBoxStyle.Information, Title)
        End Select
    End Sub
    ''' <summary>
    ''' Copies preset P1's rows onto preset P2. When EraseP1 is set, each source row is cleared
    ''' right after it is read, which turns the copy into a move. Only the upper bound of the preset
    ''' numbers is checked.
    ''' </summary>
    Public Sub CopyPastePreset(ByVal P1 As Short, ByVal P2 As Short, ByVal EraseP1 As Boolean)
        Dim I, J, P1S As Short
        Select Case True
            Case P1 = P2 : MsgBox("Can't paste a preset to itself.", MsgBoxStyle.Information, Title)
            Case P1 > TotalPresets Or P2 > TotalPresets : MsgBox("The preset number is greater than the total number of presets.", MsgBoxStyle.Critical, Title)
            ' Case True catches every call that passed the two checks above.
            Case True
                P1S = PStart(P1)
                ' PStart(P2) to PStart(P2)+50 inclusive is 51 rows, the same preset size used by
                ' DeletePreset and the load routines.
                For I = PStart(P2) To PStart(P2) + 50
                    For J = 0 To 15
                        PresetData(I, J) = PresetData(P1S, J)
                        If EraseP1 Then PresetData(P1S, J) = False
                    Next
                    P1S = P1S + 1
                Next
                ' Once PresetData has changed, these calls refresh the presets and their names
                ' from it.
                LoadAllPresets(True, False)
                UpdatePresetNames(1, True)
        End Select
    End Sub
    ''' <summary>
    ''' Sets all 51 rows of 16 bits to False. The stopwatch times only the clearing loop, and the
    ''' elapsed milliseconds are written to the log box.
    ''' </summary>
    Private Sub DeletePreset(ByVal PNum As Short)
        Dim I, J As Short
        Dim Miliseconds As Stopwatch = New Stopwatch()
        Miliseconds.Start()
        For I = PStart(PNum) To PStart(PNum) + 51 - 1
            For J = 0 To 15
                PresetData(I, J) = False
            Next
        Next
        Miliseconds.Stop()
        WriteLogBox("Delete Preset " + PNum.ToString + "  " + Miliseconds.ElapsedMilliseconds.ToString + "mS")
    End Sub
#End Region

#Region " FILE Preset "
    Private Sub PresetToFile(ByVal Dir As String, ByVal SaveDir As Boolean)
        Dim R, S As Boolean
        R = False
        ' ChangePreset runs on the already selected preset before the dialog opens, so the save
        ' works from the state that call leaves.
        ChangePreset(PresetSelected, True)
        SaveDialog.InitialDirectory = Dir
        SaveDialog.FileName = RemoveSpaces(PresetSaveFilename(PresetSelected))
        SaveDialog.Filter = "Single Preset (*.PS8)|*.PS8"
        SaveDialog.DefaultExt = "PS8"
        SaveDialog.Title = "Save a Preset"
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path is stored before the overwrite question. It is therefore remembered
            ' even when the user declines, and the open and save handlers later take their
            ' starting folder from it.
            If SaveDir Then SaveSetting(RegTitle, "config", "Preset File", SaveDialog.FileName)
            If File.Exists(SaveDialog.FileName) Then
                ' Only Yes deletes the existing file. No and Cancel both set R, which skips the
                ' save.
                If MsgBox("File " + SaveDialog.FileName + " already exists." + vbCrLf + vbCrLf + "Do you want to overwrite it?", MsgBoxStyle.YesNoCancel, Title) = MsgBoxResult.Yes Then
                    System.IO.File.Delete(SaveDialog.FileName)
                Else
                    R = True
                    MsgBox(PresetNumText2(PresetSelected) + " was NOT saved")
                End If
            End If
            ' These Select Case True blocks rely on S being True, so "Case S = X" matches exactly
            ' when X is True. The last "Case S" acts as the else branch.
            Select Case True
                Case Not R
                    S = True
                    Select Case True
                        ' This case matches only when the selected preset's checksum fails; the
                        ' save then stops with an error.
                        Case S = Not ValidPresetChecksum(PresetSelected, False) : MsgBox("Can not save preset to file, because the preset checksum doesn't add up." + vbCrLf + "Please refresh the preset by changing to another one and back.", MsgBoxStyle.Critical, Title)
                        Case S
                            ' The remaining arguments are passed as empty strings, the current
                            ' time and zero.
                            If FileSavePresetToFile(SaveDialog.FileName, PresetSelected, False, "", "", Date.Now, 0, "") Then
                                WriteStatus(PresetNumText2(PresetSelected) + " Saved")
                            Else
                                MsgBox("ERROR encountered saving preset.", MsgBoxStyle.Critical, Title)
                            End If
                    End Select
            End Select
        End If
        ' Clears the dialog so the next use does not inherit this folder and name.
        SaveDialog.InitialDirectory = ""
        SaveDialog.FileName = ""
    End Sub
    ''' <summary>
    ''' Loads either a .PS8 preset file or a preset embedded in a .CP8 graph into the selected
    ''' preset. Both paths end with a checksum check on PresetTemp before anything is copied into
    ''' PresetData.
    ''' </summary>
    Private Sub FileToPreset(ByVal Dir As String, ByVal SaveDir As Boolean, ByVal ShowGraph As Boolean)
        Dim R As Boolean
        R = False
        ChangePreset(PresetSelected, True)
        OpenDialog.InitialDirectory = Dir
        OpenDialog.FileName = ""
        OpenDialog.Filter = "Single Preset (*.PS8)|*.PS8|Graph (*.CP8)|*.CP8"
        ' ShowGraph only preselects the filter. The branch taken below follows the FilterIndex the
        ' user leaves in the dialog.
        If ShowGraph Then
            OpenDialog.FilterIndex = 2
            OpenDialog.DefaultExt = "CP8"
        Else
            OpenDialog.FilterIndex = 1
            OpenDialog.DefaultExt = "PS8"
        End If
        OpenDialog.Title = "Open a File to " + PresetNumText2(PresetSelected)
        If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If SaveDir Then SaveSetting(RegTitle, "config", "Preset File", OpenDialog.FileName)
            Dim S As Boolean
            S = True
            Select Case True
                Case S = Not File.Exists(OpenDialog.FileName)
                    MsgBox("File " + OpenDialog.FileName + " could not be opened.", MsgBoxStyle.Critical, Title)
                    R = True
                    '// If Len(FName) less that 5 we know it is an invalud file
                Case S = (Len(OpenDialog.FileName) < 5)
                    MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                Case S = (OpenDialog.FilterIndex = 1) '// Single Preset 
                    ' LoadPresetToTemp writes rows starting at PStart(1), and the checksum is then
                    ' checked for slot 1 of the temp data.
                    If LoadPresetToTemp(OpenDialog.FileName, 1) Then
                        S = True
                        Select Case True
                            Case S = Not ValidPresetChecksum(1, True)
                                MsgBox("The preset checksum does not add up." + vbCrLf + "Could not load preset from file", MsgBoxStyle.Critical, Title)
                            Case S
                                Dim I, J, P As Short
                                P = PStart(PresetSelected)
                                For I = P To P + 51 - 1
                                    For J = 0 To 15
                                        PresetData(I, J) = PresetTemp(I - P, J)
                                    Next
                                Next
                                LoadAllPresets(False, False)
                                WriteStatus(PresetNumText2(PresetSelected) + " Loaded")
                        End Select
                    Else
                        MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                    End If
                Case S = (OpenDialog.FilterIndex = 2) '// Full Graph
                    WriteStatus("Opening Graph...")
                    ' R is passed to UnCompressXML, and each later step runs only while R is still
                    ' False.
                    UnCompressXML(OpenDialog.FileName, UnCompressedGraph, R)

                    ' Clears the backup tables and accepts the changes so the backup starts empty.
                    DataSetRenrafen.Info2.Clear()
                    DataSetRenrafen.Info2.AcceptChanges()
                    DataSetRenrafen.Data2.Clear()
                    DataSetRenrafen.Data2.AcceptChanges()
                    '// Make a copy of information so incase something goes wrong.
                    If DataSetRenrafen.Info.Rows.Count > 0 Then DataSetRenrafen.Info2.ImportRow(DataSetRenrafen.Info(0))
                    For Each Row As NordaVo.DataSetRenrafen.DataRow In DataSetRenrafen.Data
                        DataSetRenrafen.Data2.ImportRow(Row)
                    Next

                    DataSetRenrafen.Info.Clear()
                    ' Commits the cleared Info table before the graph's XML is read into it.
                    DataSetRenrafen.AcceptChanges()
                    If Not R Then
                        Try
                            ' A read exception, or an Info table that is still empty afterwards,
                            ' marks the file as unreadable.
                            DataSetRenrafen.Info.ReadXml(UnCompressedGraph)
                        Catch ex As Exception
                            R = True
                        End Try
                    End If
                    If DataSetRenrafen.Info.Rows.Count = 0 Then R = True

                    If Not R Then
                        ' Decodes the first Info row's PresetData bytes into PresetTemp at slot 1.
                        ' A failure sets R.
                        If Not LoadBytesToTemp(DataSetRenrafen.Info.Item(0).PresetData, 1) Then R = True
                    End If

                    If Not R Then
                        S = True
                        Select Case True
                            Case S = Not ValidPresetChecksum(1, True)
                                MsgBox("The preset checksum does not add up." + vbCrLf + "Could not load preset from file", MsgBoxStyle.Critical, Title)
                            Case S
                                Dim I, J, P As Short
                                P = PStart(PresetSelected)
                                For I = P To P + 51 - 1
                                    For J = 0 To 15
                                        PresetData(I, J) = PresetTemp(I - P, J)
                                    Next
                                Next
                                LoadAllPresets(False, False)
                                WriteStatus(PresetNumText2(PresetSelected) + " Loaded")
                        End Select
                    End If
                    ' Preset has been read, restore old info if it has been read
                    If R Then MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                    ' Info is put back to the backed-up row whether or not the load succeeded, so
                    ' the graph's Info is used only to pull out the preset bytes. If there was no
                    ' backup row, Info keeps whatever ReadXml loaded.
                    If DataSetRenrafen.Info2.Rows.Count > 0 Then
                        DataSetRenrafen.Info.Clear()
                        DataSetRenrafen.Info.ImportRow(DataSetRenrafen.Info2(0))
                    End If
                    DataSetRenrafen.Info.AcceptChanges()
                ' Any other filter index ends here with the error message.
                Case S
                    MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
            End Select
        End If
        OpenDialog.InitialDirectory = ""
        OpenDialog.FileName = ""
    End Sub
    Private Sub FileOpenPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileOpenPreset.Click
        Dim Dir As String
        ' Starts in the folder of the last preset file. It falls back to My Documents when no
        ' usable folder is stored.
        Dir = GetDirectory(GetSetting(RegTitle, "config", "Preset File", ""))
        If Dir = "" Then Dir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' A locked preset is blocked unless AdvancedProperties is checked and ShowDeveloper is
        ' also set. The non-short-circuit And evaluates both sides.
        If LoadLockPresetVal(PresetSelected) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Cannot edit or change a Locked Preset.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        FileToPreset(Dir, True, False)
    End Sub
    Private Sub FileOpenGraphPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileOpenGraphPreset.Click
        Dim Dir As String
        Dir = GetDirectory(GetSetting(RegTitle, "config", "Preset File", ""))
        If Dir = "" Then Dir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If LoadLockPresetVal(PresetSelected) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Cannot edit or change a Locked Preset.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        FileToPreset(Dir, True, True)
    End Sub
    Private Sub FileSavePreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSavePreset.Click
        Dim Dir As String
        Dir = GetDirectory(GetSetting(RegTitle, "config", "Preset File", ""))
        If Dir = "" Then Dir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        PresetToFile(Dir, True)
    End Sub
#End Region

#Region " FILE Options "
    ''' <summary>
    ''' Saves the option settings to a .8OP file. The last folder is remembered under "Options
    ''' File", separately from the preset folder.
    ''' </summary>
    Private Sub SaveOptionsBUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOptionsBUT.Click
        Dim Dir As String
        Dim R As Boolean
        R = False
        Dir = GetDirectory(GetSetting(RegTitle, "config", "Options File", ""))
        If Dir = "" Then Dir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ChangePreset(PresetSelected, True)
        SaveDialog.InitialDirectory = Dir
        SaveDialog.FileName = Title + " Options.8OP"
        SaveDialog.Filter = Title + " Options (*.8OP)|*.8OP"
        SaveDialog.DefaultExt = "8OP"
        SaveDialog.Title = "Save " + Title + " Options"
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' SaveOptions runs as soon as the dialog returns OK, before the overwrite question, so
            ' it runs even if the save is then declined.
            SaveOptions()
            SaveSetting(RegTitle, "config", "Options File", SaveDialog.FileName)
            If File.Exists(SaveDialog.FileName) Then
                If MsgBox("File " + SaveDialog.FileName + " already exists." + vbCrLf + vbCrLf + "Do you want to overwrite it?", MsgBoxStyle.YesNoCancel, Title) = MsgBoxResult.Yes Then
                    System.IO.File.Delete(SaveDialog.FileName)
                Else
                    R = True
                    MsgBox(PresetNumText2(PresetSelected) + " was NOT saved")
                End If
            End If
            If Not R Then
                If FileSaveOptionsToFile(SaveDialog.FileName) Then
                    WriteStatus("Options Saved")
                Else
                    MsgBox("ERROR Saving Options.", MsgBoxStyle.Critical, Title)
                End If
            End If
        End If
        SaveDialog.InitialDirectory = ""
        SaveDialog.FileName = ""
    End Sub
    Private Sub LoadOptionsBUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadOptionsBUT.Click
        Dim Dir As String
        Dim R As Boolean
        Dir = GetDirectory(GetSetting(RegTitle, "config", "Options File", ""))
        If Dir = "" Then Dir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        R = False
        ChangePreset(PresetSelected, True)
        OpenDialog.InitialDirectory = Dir
        OpenDialog.FileName = ""
        OpenDialog.Filter = Title + " Options (*.8OP)|*.8OP"
        OpenDialog.FilterIndex = 1
        OpenDialog.DefaultExt = "8OP"
        OpenDialog.Title = "Open a File to " + Title + " Options"
        If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting(RegTitle, "config", "Options File", OpenDialog.FileName)
            Dim S As Boolean
            S = True
            Select Case True
                Case S = Not File.Exists(OpenDialog.FileName)
                    MsgBox("File " + OpenDialog.FileName + " could not be opened.", MsgBoxStyle.Critical, Title)
                    R = True
                    '// If Len(FName) less that 5 we know it is an invalud file
                Case S = (Len(OpenDialog.FileName) < 5)
                    MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                Case S
                    ' Passing False means the options shown on the form come from the file, but
                    ' the EEPROM values are restored afterwards.
                    If LoadFileToOptions(OpenDialog.FileName, False) Then
                        WriteStatus("Options Loaded")
                    Else
                        MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
                    End If
                Case S
                    MsgBox("File " + OpenDialog.FileName + " did not read correctly." + vbCrLf + "The file may be corrupted.", MsgBoxStyle.Critical, Title)
            End Select
        End If
        OpenDialog.InitialDirectory = ""
        OpenDialog.FileName = ""
    End Sub
    ''' <summary>
    ''' Reads "DW value // comment" lines from an options file into EEPROM entries 64 to 95, after
    ''' verifying a stored checksum. It returns True only if the file opened, was read and closed,
    ''' every value parsed, and the checksum matched.
    ''' </summary>
    Public Function LoadFileToOptions(ByVal FName As String, ByVal UpdateEEPROM As Boolean) As Boolean
        Dim R As Boolean
        Dim WriteError As Boolean
        Dim fs As FileStream = Nothing
        Dim sRead As StreamReader = Nothing
        Dim InputLine As String
        Dim ByteNum As Short
        Dim ChkSum As Integer
        Dim Checksum() As Integer
        Dim TEEPROM() As Integer
        R = False
        WriteError = False
        ChkSum = 0
        ' Checksum holds the parsed values by EEPROM index, and TEEPROM keeps the old EEPROM
        ' values so they can be restored.
        ReDim Checksum(0 To 256), TEEPROM(0 To 256)
        Dim I As Integer
        Dim DW, CM As Short
        I = 0
        DW = 0
        CM = 0
        Try
            fs = New FileStream(FName, FileMode.Open, FileAccess.Read, FileShare.Read)
            sRead = New StreamReader(fs)
        Catch ex As Exception
            R = True
        End Try
        For ByteNum = 0 To 100
            Checksum(ByteNum) = 0
        Next
        If R = False Then
            fs.Seek(0, SeekOrigin.Begin)
            sRead.DiscardBufferedData()
            InputLine = " "
            ' Values are stored one after another from index 64, one per accepted line, whatever
            ' the line says about addresses.
            ByteNum = 64
            Do While Not sRead.EndOfStream And Not R
                Try
                    InputLine = sRead.ReadLine()
                Catch ex As Exception
                    InputLine = ""
                    R = True
                End Try
                ' Lines shorter than 21 characters are ignored.
                If Len(InputLine) >= 21 And Not R Then
                    DW = InStr(InputLine, "DW", CompareMethod.Text)
                    CM = InStr(InputLine, "//", CompareMethod.Text)
                    ' A line needs a "DW" and a "//" that starts more than five characters after
                    ' it.
                    If DW > 0 And CM > DW + 5 Then
                        Try
                            ' Takes the text after "DW" up to two characters before "//". For "
                            ' DW 1234 // x", DW=3 and CM=11, so Mid(line, 5, 5) gives " 1234".
                            I = CInt(RVal(Mid(InputLine, DW + 2, CM - DW - 3)))
                        Catch ex As Exception
                            ' WriteError is never cleared, so after one bad value no later line is
                            ' stored and the function returns False.
                            WriteError = True
                        End Try
                        If Not WriteError Then
                            Checksum(ByteNum) = I ' We have read a valid location to store valid data
                            ByteNum = ByteNum + 1
                        End If
                    End If
                End If
            Loop
            Try
                fs.Close()
            Catch ex As Exception
                R = True
            End Try
            If Not R And Not WriteError Then
                ChkSum = 0
                ' Sums entries 64 to 92, 29 values, wrapping the total back into 0 to 65535. The
                ' total is compared with entry 95, and entries 93 and 94 are not summed. For
                ' example, if 64=100, 65=200 and the others are zero, entry 95 must be 300.
                For ByteNum = 64 To 64 + 28
                    ChkSum = ChkSum + Checksum(ByteNum)
                    If ChkSum > 65535 Then ChkSum = ChkSum - 65536
                Next
                If Checksum(64 + 31) = ChkSum Then
                    ' All 32 entries from 64 to 95, including the checksum, are written, and
                    ' CalcEEPROMHL runs for each one.
                    For ByteNum = 64 To 64 + 31
                        TEEPROM(ByteNum) = EEPROM(ByteNum)
                        EEPROM(ByteNum) = Checksum(ByteNum)
                        CalcEEPROMHL(ByteNum)
                    Next
                    UpdateOptions()
                    ' UpdateOptions has already used the file values. Without UpdateEEPROM, the
                    ' previous EEPROM contents are put back.
                    If Not UpdateEEPROM Then
                        For ByteNum = 64 To 64 + 31
                            EEPROM(ByteNum) = TEEPROM(ByteNum)
                            CalcEEPROMHL(ByteNum)
                        Next
                    End If
                Else
                    WriteError = True
                End If
            End If
        End If
        LoadFileToOptions = Not R And Not WriteError
    End Function
    ''' <summary>
    ''' Reads "DW" lines of 16 binary digits from a preset file into PresetTemp rows starting at
    ''' PStart(PStartNum). It returns False on any open, read or close error, or if the rows run
    ''' past the limit.
    ''' </summary>
    Public Function LoadPresetToTemp(ByVal FName As String, ByVal PStartNum As Short) As Boolean
        Dim R As Boolean
        Dim fs As FileStream = Nothing
        Dim sRead As StreamReader = Nothing
        Dim InputLine As String
        Dim I, J As Short
        Dim WriteError As Boolean
        R = False
        WriteError = False
        Dim Bits(0 To 15) As Boolean
        Try
            fs = New FileStream(FName, FileMode.Open, FileAccess.Read, FileShare.Read)
            sRead = New StreamReader(fs)
        Catch ex As Exception
            R = True
        End Try
        ' Clears every temp row from 0 to PStart(76) first, so rows the file does not reach read
        ' as False.
        For I = 0 To PStart(76)
            For J = 0 To 15
                PresetTemp(I, J) = False
            Next
        Next
        If R = False Then
            fs.Seek(0, SeekOrigin.Begin)
            sRead.DiscardBufferedData()
            InputLine = " "
            I = PStart(PStartNum)
            Do While Not sRead.EndOfStream And Not R
                Try
                    InputLine = sRead.ReadLine()
                Catch ex As Exception
                    InputLine = ""
                    R = True
                End Try
                If Len(InputLine) >= 21 Then
                    Dim S As Boolean
                    S = True
                    Select Case True
                        ' Lines whose first two characters are "//" match an empty case and are
                        ' skipped.
                        Case S = (Mid(InputLine, 1, 2) = "//")

                        ' "DW" may follow leading spaces. After "DW" and any spaces are removed,
                        ' the first 16 characters become one row of bits. A shorter remainder
                        ' skips the line without advancing I.
                        Case S = (Mid(LTrim(InputLine), 1, 2) = "DW")
                            InputLine = LTrim(Mid(LTrim(InputLine), 3))
                            If Len(InputLine) >= 16 Then
                                Bits = Textbintobin(Mid(InputLine, 1, 16))
                                For J = 0 To 15
                                    PresetTemp(I, J) = Bits(J)
                                Next
                                I = I + 1
                            End If
                    End Select
                End If
                If I > PStart(76) Then R = True
            Loop
            Try
                fs.Close()
            Catch ex As Exception
                R = True
            End Try
        End If
        LoadPresetToTemp = Not R
    End Function
#End Region

End Class
