' Builds the web-submit window's data for a preset, either from a loaded graph or from a stored
' preset. It copies a preset downloaded from the web into the selected local preset slot, and
' downloads the error log and the preset catalog from an FTP server. Each download reads an index
' XML file and then every listed per-ID file not yet known. The downloaded rows go into a keyed
' staging table (ErrorLog2 or WebPresets2), which drops duplicates before the rows are moved back
' into the displayed table. While a download runs, Timer1 is off and WebBusy is set.
' WebTimeoutLonger stretches later FTP timeouts after a failed connection.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Extra milliseconds added to WebSubmitWin.WebTimeout for the preset listing and per-file
    ''' downloads. It starts at 0, and DownloadAllWeb sets it to 50000 when both listing attempts
    ''' fail, so a later run with a 10000 ms base waits up to 60000 ms.
    ''' </summary>
    Private WebTimeoutLonger As Integer

    ''' <summary>
    ''' Fills the submit window's fields and labels for PresetSelected. With FromGraph True every
    ''' value comes from row 0 of DataSetRenrafen.Info, so that row must exist. With False the
    ''' voltages and names come from the stored preset, and only the average discharge voltage and
    ''' its C rate come from a loaded graph, if any.
    ''' </summary>
    Private Sub WebSubmitCopyPreset(ByVal FromGraph As Boolean)
        WriteStatus("Copying Preset...")
        PresetStatusSec = 0

        If FromGraph Then
            WebSubmitWin.PresetFromGraph.Visible = True
            WebSubmitWin.PresetData = DataSetRenrafen.Info(0).PresetData
            WebSubmitWin.Version = DataSetRenrafen.Info(0).PersetVer

            WebSubmitWin.LCD1 = DataSetRenrafen.Info(0).LCD1
            WebSubmitWin.LCD2 = DataSetRenrafen.Info(0).LCD2

            WebSubmitWin.RenrafenVolts = DataSetRenrafen.Info(0).RenrafenVolts
            WebSubmitWin.DschVolts = DataSetRenrafen.Info(0).DschVolts
            ' The second cycle's average is preferred when it is positive, otherwise the first
            ' cycle's is used; e.g. cycle 2 at 0 and cycle 1 at 3.65 gives 3.65.
            If DataSetRenrafen.Info(0).AvgDschVoltsCyc2 > 0 Then
                WebSubmitWin.AvgDschVolts = DataSetRenrafen.Info(0).AvgDschVoltsCyc2
            Else
                WebSubmitWin.AvgDschVolts = DataSetRenrafen.Info(0).AvgDschVoltsCyc1
            End If

            ' A charge voltage of zero or below shows "n/a"; otherwise 4.2 V at 1 C reads "4.200V
            ' @ 1.0C".
            If DataSetRenrafen.Info(0).RenrafenVolts > 0 Then
                WebSubmitWin.RenrafenVoltsOUT.Text = Format(DataSetRenrafen.Info(0).RenrafenVolts, "0.000V") & " @ " & Format(DataSetRenrafen.Info(0).RenrafenC, "0.0C")
            Else
                WebSubmitWin.RenrafenVoltsOUT.Text = "n/a"
            End If
            WebSubmitWin.DschVoltsOUT.Text = Format(DataSetRenrafen.Info(0).DschVolts, "0.00V") & " @ " & Format(DataSetRenrafen.Info(0).DschC, "0.0C")
            WebSubmitWin.AvgDschVoltsOUT.Text = Format(WebSubmitWin.AvgDschVolts, "0.000V") & " @ " & Format(DataSetRenrafen.Info(0).DschC, "0.0C")
            WebSubmitWin.PresetSummary.Text = WebSubmitWin.LCD1 & vbNewLine & WebSubmitWin.LCD2
            WebSubmitWin.PresetNum = PresetSelected
        Else
            WebSubmitWin.PresetFromGraph.Visible = False
            PresetToBytes(PresetSelected, WebSubmitWin.PresetData, 0)
            WebSubmitWin.Version = LoadVersionVal(PresetSelected)
            WebSubmitWin.LCD1 = RemoveSpaces(PresetChem4(PresetSelected) & PresetNameL1Text(PresetSelected))
            WebSubmitWin.LCD2 = PresetNameL2AutoText(PresetSelected)
            WebSubmitWin.RenrafenVolts = LoadChargeVoltsVal(PresetSelected)
            WebSubmitWin.DschVolts = LoadDischargeVoltsVal(PresetSelected)
            ' The average discharge voltage and its C rate are the loaded graph's, sent with it;
            ' with no graph loaded they are 0.
            If DataSetRenrafen.Info.Rows.Count = 0 Then
                WebSubmitWin.AvgDschVolts = 0
            ElseIf DataSetRenrafen.Info(0).AvgDschVoltsCyc2 > 0 Then
                WebSubmitWin.AvgDschVolts = DataSetRenrafen.Info(0).AvgDschVoltsCyc2
            Else
                WebSubmitWin.AvgDschVolts = DataSetRenrafen.Info(0).AvgDschVoltsCyc1
            End If

            If WebSubmitWin.RenrafenVolts > 0 Then
                ' A stored preset carries no C rate for these voltages, so both labels show a
                ' fixed "0.0C".
                WebSubmitWin.RenrafenVoltsOUT.Text = Format(WebSubmitWin.RenrafenVolts, "0.000V") & " @ " & Format(0, "0.0C")
            Else
                WebSubmitWin.RenrafenVoltsOUT.Text = "n/a"
            End If
            WebSubmitWin.DschVoltsOUT.Text = Format(WebSubmitWin.DschVolts, "0.00V") & " @ " & Format(0, "0.0C")
            ' The If guards the row access and gives "0.0C" when no graph is loaded, matching the
            ' 0 voltage set above.
            WebSubmitWin.AvgDschVoltsOUT.Text = Format(WebSubmitWin.AvgDschVolts, "0.000V") & " @ " & Format(If(DataSetRenrafen.Info.Rows.Count = 0, 0, DataSetRenrafen.Info(0).DschC), "0.0C")
            WebSubmitWin.PresetSummary.Text = WebSubmitWin.LCD1 & vbNewLine & WebSubmitWin.LCD2
            WebSubmitWin.PresetNum = PresetSelected
        End If

        AppendStatus("Done")
    End Sub

    ''' <summary>
    ''' Copies the web preset in the grid's current row into the selected local slot after the user
    ''' confirms. The bytes go through LoadBytesToTemp into PresetTemp and are checked by
    ''' ValidPresetChecksum. Only then do they overwrite PresetData, so a bad checksum leaves the
    ''' local preset untouched.
    ''' </summary>
    Private Sub CopyWebtoPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim PresetNum As Short
        Dim i As Short
        Dim st As String = ""
        Dim PStart As Short
        Dim Loaded As Boolean = True

        If DataSetWeb.WebPresets.Rows.Count = 0 Then
            MsgBox("There are no Web presets to copy.", vbCritical, Title)
            Exit Sub
        End If
        ' Convert.ToString turns a null or DBNull cell into "", so a tester field with no value is
        ' refused just like a blank one.
        If Trim(Convert.ToString(DataGridWeb.CurrentRow.Cells("TestedByDataGridViewTextBoxColumn").Value)) = "" Then
            MsgBox("The preset has not been factory tested yet.", vbCritical, Title)
            Exit Sub
        End If
        If Loaded Then
            st = "Copy   " & DataGridWeb.CurrentRow.Cells("LCD1DataGridViewTextBoxColumn").Value.ToString & "  " & DataGridWeb.CurrentRow.Cells("LCD2DataGridViewTextBoxColumn").Value.ToString
            st &= "   to " & PresetNumText2(PresetSelected) & "?"
            ' Only Yes proceeds; No and Cancel both leave everything unchanged.
            If MsgBox(st, vbYesNoCancel, Title) = MsgBoxResult.Yes Then
                If LoadBytesToTemp(DataGridWeb.CurrentRow.Cells("DataDataGridViewImageColumn").Value, 1) Then
                    Loaded = True
                    ' Loaded is True at this point, so this branch is taken exactly when the
                    ' checksum is invalid.
                    If Loaded = (Not ValidPresetChecksum(1, True)) Then
                        MsgBox("The preset checksum does not add up." & vbNewLine & "Could not load preset from the Web", vbCritical, Title)
                    ElseIf Loaded Then
                        PStart = Module1.PStart(PresetSelected)
                        ' A preset spans 51 rows of 16 bits. Rows 0 to 50 of PresetTemp go to the
                        ' rows beginning at the selected slot's PStart.
                        For PresetNum = PStart To PStart + 51 - 1
                            For i = 0 To 15
                                PresetData(PresetNum, i) = PresetTemp(PresetNum - PStart, i)
                            Next
                        Next
                        ' LoadAllPresets runs only after the whole block is copied, and the
                        ' Presets tab is shown afterwards.
                        LoadAllPresets(False, False)
                        WriteStatus(PresetNumText2(PresetSelected) & " Loaded")
                        ChargerTabs.SelectTab("TabPresets")
                    End If
                Else
                    MsgBox("File " & OpenDialog.FileName & " did not read correctly." & vbNewLine & "The file may be corrupted.", vbCritical, Title)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unpacks a preset's byte image into PresetTemp. The first 102 bytes form 51 little-endian
    ''' 16-bit words, and Inttobin splits each word into 16 booleans stored as one row, starting at
    ''' row PStart(PStartNum). It returns False only for a missing array or one shorter than 102
    ''' bytes; any bytes past the 102nd are ignored.
    ''' </summary>
    Public Function LoadBytesToTemp(ByVal Data() As Byte, ByVal PStartNum As Short) As Boolean
        Dim Abort As Boolean = False
        Dim PresetNum, i As Short
        Dim Values(15) As Boolean
        Dim Loc As Integer
        Dim PStart, PackStart As Short
        If Data Is Nothing OrElse Data.Length < 102 Then Return False
        Loc = 0
        ' Every row from 0 through PStart(76) is cleared first, so bits from an earlier load can't
        ' survive in rows this call doesn't write.
        For PresetNum = Loc To Module1.PStart(76)
            For i = 0 To 15
                PresetTemp(PresetNum, i) = False
            Next
        Next
        PStart = Module1.PStart(PStartNum)
        For PresetNum = 0 To 101 Step 2
            ' Low byte first: bytes 52 and 1 give 52 + 1 * 256 = 308 as the word for that row.
            Values = Inttobin(Data(PresetNum) + Data(PresetNum + 1) * 256)
            For PackStart = 0 To 15
                PresetTemp(PStart, PackStart) = Values(PackStart)
            Next
            PStart += 1
        Next
        Return Not Abort
    End Function

    ''' <summary>
    ''' Downloads the safety-code error log, gated by a password prompt. It lists the server's error
    ''' files, reads the Errors.xml index, then fetches each listed file whose numeric ID isn't
    ''' known yet, merging all rows into ErrorLog without duplicate IDNum. Timer1 and WebBusy are
    ''' restored at the end on every path, since nothing exits early.
    ''' </summary>
    Private Sub DownloadErrorsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadErrorsBut.Click
        Dim Abort As Boolean = False
        Dim IDNum As Long
        Dim ErrorFiles() As String
        Dim ErrorCount As Integer
        Dim SkipDownload As Boolean = False
        Dim SkipExtract As Boolean = False
        Dim MissingFiles As Boolean = False
        Timer1.Enabled = False
        WebBusy = True
        If Trim(InputBox("Enter the Password.", Title)) <> "PASSWORD_PLACEHOLDER" Then Abort = True
        ErrorLogBindingSource.RemoveFilter()
        ErrorLogFilter.Text = "Filter Error Log"
        ' A wrong password stops here, before the server is contacted.
        If Not Abort Then
            WriteStatus("Logging IN may take up to " & Format(SubmitWin.WebTimeout / 1000, "0") & " seconds.")
            PresetStatusSec = 0
            ErrorFiles = GetErrorFileNames()
            ErrorCount = 0
            ' A listing of one entry or fewer counts as no connection, and the listing is tried
            ' once more before giving up.
            If ErrorFiles.Length <= 1 Then
                WriteStatus("Attempt 2:  Logging IN may take up to " & Format(SubmitWin.WebTimeout / 1000, "0") & " seconds.")
                PresetStatusSec = 0
                ErrorFiles = GetErrorFileNames()
            End If
            If ErrorFiles.Length <= 1 Then
                Abort = True
                MsgBox("Could not connect to the web server.", vbInformation, Title)
            End If
        End If
        If Not Abort Then
            Timer1.Enabled = False
            WebBusy = True
            DataSetLog.Clear()
            DataSetLog.AcceptChanges()
            WriteStatus("Downloading DataSet")
            PresetStatusSec = 0
            'Download ErrorLog

            DataSetLog.ErrorLog.Clear()
            DataSetLog.ErrorLog.AcceptChanges()

            Try 'Delete file if Error
                IO.File.Delete(SubmitWin.UnCompressedError)
            Catch ex As Exception

            End Try
            Try 'Download file
                ' The index is saved to UnCompressedError and then unpacked by UnCompressXML into
                ' TempError, which is the file actually read below.
                My.Computer.Network.DownloadFile(SubmitWin.ErrorLogURL & "Errors.xml", SubmitWin.UnCompressedError, SubmitWin.WebUsername, SubmitWin.WebPassword, False, SubmitWin.WebTimeout, True)
            Catch ex As Exception
                Abort = True
                ' Answering Yes goes on without the index: decompression is skipped, and the
                ' ReadXml of TempError either reads what is already there or fails silently.
                If MsgBox("Could not download the DataSet." & vbNewLine & vbNewLine & "Do you want to continue the download?", vbYesNoCancel, Title) = vbYes Then
                    Abort = False
                    SkipDownload = True
                End If
            End Try

        End If

        If (Not Abort) And (Not SkipDownload) Then UnCompressXML(SubmitWin.UnCompressedError, SubmitWin.TempError, Abort)

        If Not Abort Then
            Try
                DataSetLog.ErrorLog.ReadXml(SubmitWin.TempError)
            Catch ex As Exception

            End Try


            'transfer data from Log to 2
            DataSetLog.ErrorLog2.Clear()
            DataSetLog.ErrorLog2.AcceptChanges()
            ' ErrorLog2 is the deduplicating store, keyed by IDNum, and Rows.Contains needs that
            ' primary key on it. ErrorLog is reused as a scratch table for each downloaded file.
            For Each row1 As DataSetLog.ErrorLogRow In DataSetLog.ErrorLog
                If Not DataSetLog.ErrorLog2.Rows.Contains(row1.IDNum) Then
                    DataSetLog.ErrorLog2.ImportRow(row1)
                    ErrorCount = ErrorCount + 1
                End If
            Next
            ' The count is reset to the index's row count, replacing the tally from the loop
            ' above; later files add only their new IDs.
            ErrorCount = DataSetLog.ErrorLog.Rows.Count
            'Download XML Files.

            For Each ErrorFile As String In ErrorFiles
                IDNum = 0
                SkipExtract = False
                ' Names longer than 10 characters that end in ".xml" give an ID from their leading
                ' digits, e.g. "1234567.xml" gives 1234567. "Errors.xml" is exactly 10 characters,
                ' so the index itself is skipped, as is the empty name left by a trailing line
                ' break.
                If Len(ErrorFile) > 10 Then
                    If Mid(ErrorFile, Len(ErrorFile) - 3, 4) = ".xml" Then
                        IDNum = Val(Mid(ErrorFile, 1, Len(ErrorFile) - 4))
                    End If
                Else
                    SkipExtract = True
                End If

                ' A file whose ID is already in ErrorLog2 is not downloaded again. Names with no
                ' numeric ID keep IDNum 0 and are always fetched.
                If IDNum > 0 Then If DataSetLog.ErrorLog2.Rows.Contains(IDNum) Then SkipExtract = True

                If Not SkipExtract Then
                    WriteStatus("Downloading " & ErrorFile)
                    PresetStatusSec = 0
                    DataSetLog.ErrorLog.Clear()
                    DataSetLog.ErrorLog.AcceptChanges()

                    Try
                        ' Deleting the previous file first makes a failed download cause the
                        ' ReadXml below to fail, instead of re-reading the last file's rows.
                        IO.File.Delete(SubmitWin.TempError)
                    Catch ex As Exception

                    End Try
                    If Len(ErrorFile) > 6 Then
                        Try
                            My.Computer.Network.DownloadFile(SubmitWin.ErrorLogURL & ErrorFile, SubmitWin.TempError, SubmitWin.WebUsername, SubmitWin.WebPassword, False, SubmitWin.WebTimeout, True)
                        Catch ex As Exception
                            MissingFiles = True

                        End Try
                    End If


                    Try
                        DataSetLog.ErrorLog.ReadXml(SubmitWin.TempError)
                    Catch ex As Exception
                        ' Download and read failures only set MissingFiles; the loop keeps going,
                        ' and the final status mentions the gap.
                        MissingFiles = True

                    End Try

                    For Each row1 As DataSetLog.ErrorLogRow In DataSetLog.ErrorLog
                        If Not DataSetLog.ErrorLog2.Rows.Contains(row1.IDNum) Then
                            DataSetLog.ErrorLog2.ImportRow(row1)
                            ErrorCount = ErrorCount + 1
                        End If
                    Next

                End If
            Next

            ' The merged rows move back into ErrorLog, the table the grid shows, and the staging
            ' table is emptied.
            DataSetLog.ErrorLog.Clear()
            DataSetLog.AcceptChanges()
            For Each row1 As DataSetLog.ErrorLog2Row In DataSetLog.ErrorLog2
                DataSetLog.ErrorLog.ImportRow(row1)
            Next
            DataSetLog.ErrorLog2.Clear()
            DataSetLog.ErrorLog2.AcceptChanges()

            WriteStatus("Downloaded " & Format(ErrorCount, "0") & " Safety Codes" & If(MissingFiles, " (some error files could not be downloaded)", ""))
        End If

        Timer1.Enabled = True
        WebBusy = False
    End Sub


    Private Sub DownloadPresetsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadPresetsBut.Click
        DownloadAllWeb(False)

    End Sub

    ''' <summary>
    ''' Downloads the preset catalog the same way as the error log, but deduplicates on CRC32, then
    ''' rebuilds the web tree and list. Passing True still runs the directory listing but skips the
    ''' downloads and the refresh. Timer1 and WebBusy are restored at the end.
    ''' </summary>
    Public Sub DownloadAllWeb(ByVal Abort As Boolean)
        Dim IDNum As Long
        Dim PresetFiles() As String
        Dim PresetCount As Integer
        Dim SkipDownload As Boolean = False
        Dim SkipExtract As Boolean = False
        Timer1.Enabled = False
        WebBusy = True
        DownloadInstruction.Visible = False
        ' Timeouts are in milliseconds; e.g. 10000 + 50000 shows "60 seconds".
        WriteStatus("Logging IN may take up to " & Format((WebSubmitWin.WebTimeout + WebTimeoutLonger) / 1000, "0") & " seconds.")
        PresetStatusSec = 0
        PresetFiles = GetPresetFileNames()
        PresetCount = 0
        If PresetFiles.Length <= 1 Then
            WriteStatus("Attempt 2:  Logging IN may take up to " & Format((WebSubmitWin.WebTimeout + WebTimeoutLonger) / 1000, "0") & " seconds.")
            PresetStatusSec = 0
            PresetFiles = GetPresetFileNames()
        End If

        If PresetFiles.Length <= 1 Then
            Abort = True
            MsgBox("Could not connect to the web server.", vbInformation, Title)
            ' After two failed listings, later listings and downloads wait 50000 ms longer.
            WebTimeoutLonger = 50000
        End If
        If Not Abort Then
            Timer1.Enabled = False
            WebBusy = True
            DataSetWeb.Clear()
            DataSetWeb.AcceptChanges()
            WriteStatus("Downloading Presets")
            PresetStatusSec = 0

            DataSetWeb.Clear()
            DataSetWeb.AcceptChanges()

            Try
                IO.File.Delete(WebSubmitWin.UnCompressedPreset)
            Catch ex As Exception

            End Try
            ' DownloadWebFile's result decides the abort, and on failure the user may continue
            ' without the index.
            Abort = Not DownloadWebFile(WebSubmitWin.EnglishPresetURL & "WebPresets.xml", WebSubmitWin.UnCompressedPreset)

            If Abort Then
                If MsgBox("Could not download the Presets." & vbNewLine & vbNewLine & "Do you want to continue the download?", vbYesNoCancel, Title) = vbYes Then
                    Abort = False
                    SkipDownload = True
                End If
            End If


        End If

        If (Not Abort) And (Not SkipDownload) Then UnCompressXML(WebSubmitWin.UnCompressedPreset, WebSubmitWin.TempPreset, Abort)
        If Not Abort Then
            Try
                DataSetWeb.ReadXml(WebSubmitWin.TempPreset)
            Catch ex As Exception

            End Try


            'transfer data from Log to 2
            DataSetWeb.WebPresets2.Clear()
            DataSetWeb.WebPresets2.AcceptChanges()
            For Each row1 As DataSetWeb.WebPresetsRow In DataSetWeb.WebPresets
                If Not DataSetWeb.WebPresets2.Rows.Contains(row1.CRC32) Then
                    DataSetWeb.WebPresets2.ImportRow(row1)
                    PresetCount = PresetCount + 1
                End If
            Next
            PresetCount = DataSetWeb.WebPresets.Rows.Count
            'Download XML Files.
            For Each PresetFile As String In PresetFiles
                IDNum = 0
                SkipExtract = False
                ' Only the trailing four characters are compared with ".xml". "WebPresets.xml" is
                ' 14 characters and passes the length test, so it needs the explicit skip below.
                If Len(PresetFile) > 10 Then
                    If Mid(PresetFile, Len(PresetFile) - 3, 4) = ".xml" Then
                        IDNum = Val(Mid(PresetFile, 1, Len(PresetFile) - 4))
                    End If
                Else
                    SkipExtract = True
                End If

                If PresetFile = "WebPresets.xml" Then SkipExtract = True
                ' A file whose numeric name already matches a CRC32 key in WebPresets2 is skipped.
                If IDNum > 0 Then If DataSetWeb.WebPresets2.Rows.Contains(IDNum) Then SkipExtract = True

                If Not SkipExtract Then
                    WriteStatus("Downloading " & PresetFile)
                    PresetStatusSec = 0
                    DataSetWeb.WebPresets.Clear()
                    DataSetWeb.WebPresets.AcceptChanges()
                    Try
                        IO.File.Delete(WebSubmitWin.TempPreset)
                    Catch ex As Exception

                    End Try

                    If Len(PresetFile) > 6 Then
                        Try
                            My.Computer.Network.DownloadFile(WebSubmitWin.EnglishPresetURL & PresetFile, WebSubmitWin.TempPreset, WebSubmitWin.WebUsername, WebSubmitWin.WebPassword, False, WebSubmitWin.WebTimeout + WebTimeoutLonger, True)
                        Catch ex As Exception
                            ' Declining leaves the loop, but Abort is not checked again inside
                            ' this block. The rows gathered so far are still merged and the tree
                            ' refreshed.
                            If MsgBox("Lost the connection to the server. 2" & vbNewLine & vbNewLine & "Do you want to continue the download?", vbYesNoCancel, Title) <> vbYes Then
                                Abort = True
                                Exit For
                            End If
                        End Try
                    End If


                    Try
                        ' If the download failed and the user continued, TempPreset was deleted
                        ' above, so this read fails quietly and adds nothing.
                        DataSetWeb.WebPresets.ReadXml(WebSubmitWin.TempPreset)
                    Catch ex As Exception

                    End Try

                    For Each row1 As DataSetWeb.WebPresetsRow In DataSetWeb.WebPresets
                        If Not DataSetWeb.WebPresets2.Rows.Contains(row1.CRC32) Then
                            DataSetWeb.WebPresets2.ImportRow(row1)
                            PresetCount = PresetCount + 1
                        End If
                    Next
                End If
            Next

            ' The deduplicated rows go back into WebPresets and the staging table is emptied.
            DataSetWeb.WebPresets.Clear()
            DataSetWeb.AcceptChanges()
            For Each row1 As DataSetWeb.WebPresets2Row In DataSetWeb.WebPresets2
                DataSetWeb.WebPresets.ImportRow(row1)
            Next
            DataSetWeb.WebPresets2.Clear()
            DataSetWeb.WebPresets2.AcceptChanges()

            ' The tree, selection, list filter and colours are rebuilt only after the merge, so
            ' they see the full set.
            PopulateWebTree()
            SelectWebNode()
            TreeViewWeb.Focus()
            FilterWebList()
            ColorTreeView()
            WriteStatus("Downloaded " & Format(PresetCount, "0") & " Presets")
        End If
        Timer1.Enabled = True
        WebBusy = False
    End Sub

    ''' <summary>
    ''' Lists "*.xml" in the preset FTP directory and returns the names split on CRLF. On any
    ''' failure the text stays empty, and Split returns one empty string, which is why callers treat
    ''' one entry or fewer as no connection. A trailing CRLF adds an empty last entry, which callers
    ''' skip as too short.
    ''' </summary>
    Public Function GetPresetFileNames() As String()
        Dim Fail As Boolean = False
        Dim returnValue As Integer
        Dim res As System.Net.FtpWebRequest = Nothing
        Dim com As String = ""
        Dim myStringWriter As System.IO.StringWriter = Nothing
        Dim response2 As System.Net.WebResponse = Nothing
        Dim responseStream As System.IO.Stream = Nothing
        Try
            'LOGIn
            res = System.Net.WebRequest.Create(WebSubmitWin.EnglishPresetURL & "*.xml")
            res.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
            res.Credentials = New System.Net.NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            res.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
            response2 = res.GetResponse
            responseStream = response2.GetResponseStream
        Catch ex As Exception
            Fail = True
        End Try
        If Not Fail Then
            Try
                ' Bytes are read one at a time until ReadByte returns -1 at end of stream, and
                ' each byte becomes one character through Chr.
                Do While returnValue <> -1
                    returnValue = responseStream.ReadByte
                    If returnValue <> -1 Then
                        com = com & Chr(returnValue)
                    End If
                Loop
            Catch ex As Exception
                com = ""
            End Try
        End If

        ' The closes sit in a Try because after a failed request both objects can still be
        ' Nothing.
        Try
            responseStream.Close()
            response2.Close()
        Catch ex As Exception

        End Try

        Return Split(com, vbCrLf)
    End Function


End Class
