' Runs the form's periodic housekeeping on each Timer1 tick. It opens a graph file named at
' startup, finishes a completed recording, and starts the background DoWork thread when no other
' job holds a busy flag. While no web transfer runs, it also checks the serial port, shows pending
' firmware and safety dialogs, adds graph rows and runs the no-data watchdog. NoDataCNT rises once
' per tick and is compared with NoDataMAX to decide whether the device link counts as live. Many
' shared flags are one-shot requests: the tick clears the flag before acting, so each request runs
' once even if a later tick re-enters.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Deployment.Application
Imports System.EventArgs
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timer1 raises Tick, so it is a Windows Forms timer whose ticks arrive on the UI thread. A
    ''' modal MsgBox or InputBox opened here keeps pumping messages, so further ticks can run this
    ''' handler again before the dialog closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim PortFoundNum As Short
        ' A new thread object is built on every tick but is started only when none of the busy
        ' flags below is set.
        Dim DoWorkThread As New System.Threading.Thread(AddressOf DoWork)
        ' SlaveShowNum is read from the cells selector on every tick and later picks which slave
        ' the slave viewer shows.
        SlaveShowNum = SlaveTextToNum(CellsSlaveNumBox.Text)

        ' Requiring more than five characters leaves room for a four-character extension. For
        ' "run1.CP8" (length 8), Mid starts at 5 and yields ".CP8". Any other name is dropped
        ' because StartWithFile is cleared either way.
        If StartupDone And Len(StartWithFile) > 5 Then
            If UCase(Mid(StartWithFile, Len(StartWithFile) - 3, 4)) = ".CP8" Then OpenGraph(StartWithFile)
            StartWithFile = ""
        End If

        ' Finishing a graph needs an info row, a live link, and either mode 0 or CDComplete(0).
        If (Mode(0) = 0 Or CDComplete(0)) And DataSetRenrafen.Info.Rows.Count > 0 And NoDataCNT < NoDataMAX Then
            If DataSetRenrafen.Data.Rows.Count > 10 Then
                ' RowsCalculated = 0 marks a graph that is not yet finished. Setting it to the row
                ' count before calculating stops later ticks from repeating the statistics, save
                ' and fuel table.
                If DataSetRenrafen.Info(0).RowsCalculated = 0 Then
                    DataSetRenrafen.Info(0).RowsCalculated = DataSetRenrafen.Data.Rows.Count
                    CalcStatistics()
                    SaveFile()
                    If GenerateFuel(0) Then GenerateFuelTable()
                End If
            End If
        End If

        ' The web edit Save button is enabled only while either text box differs from its stored
        ' value.
        If WebEditWin.Visible Then WebEditWin.SaveBut.Enabled = (WebEditWin.TestedBy <> WebEditWin.TestedByBox.Text) Or (WebEditWin.Description <> WebEditWin.DescriptionBox.Text)

        SuppressUseBananas.Enabled = Not (XHNodeWiring.Text = "XH/EH Wiring")

        ' An ID of 0 means no job is pending. Each web job waits until WebBusy is clear.
        If Not WebBusy And (UploadGraphIDNum <> 0) Then UploadErrorGraph()
        If Not WebBusy And (DownloadGraphIDNum <> 0) Then DownloadErrorGraph()
        If Not WebBusy And (DeleteIDNum <> 0) Then DeleteWebPreset()


        If Not CalOscillator.Checked And Not FormClosingNow And Not DoWorkBusy And Not WebBusy And Not PresetBusy And Not CommandBusy And Not SendCode And Not StartUpdateBusy Then DoWorkThread.Start()

        ' Everything in this block, including the no-data watchdog, is skipped while a web
        ' transfer is busy.
        If Not WebBusy Then

            If Not SendCode And Not StartUpdateBusy And Not CalOscillator.Checked Then
                If SerialPort1.IsOpen Then
                    Try
                        If Not SerialPort1.BaudRate = 19200 Then SerialPort1.BaudRate = 19200         'always set baudrate to 19200
                    Catch ex As Exception
                    End Try
                End If
            End If

            ' The flag is cleared before the reload, so a re-entrant tick does not load the
            ' presets a second time.
            If PopulateLoadedPresets Then
                PopulateLoadedPresets = False
                LoadAllPresets(True, False)
            End If

            If PopulateOptions Then
                PopulateOptions = False
                UpdateOptions()
            End If

            CheckOptionsChanged()
        
            CheckPresetsChanged()
            ' The unsaved-change indicators are shown only in the technical view.
            If ShowTechnical Then
                PresetsChangedOUT.Visible = PresetsChanged
                GraphChangedOUT.Visible = DataSetRenrafen.HasChanges()
            Else
                PresetsChangedOUT.Visible = False
                GraphChangedOUT.Visible = False
            End If


            ' PresetStatusSec counts the ticks a status message stays up. A value of 3 shows the
            ' text for three ticks and then blanks it.
            If PresetStatusSec > 0 Then
                PresetStatus.Text = PresetStatusVar
                PresetStatusSec -= 1
            Else
                PresetStatus.Text = ""
            End If

            'find and update the com port list
            PortFoundNum = 0
            For Each sp As String In My.Computer.Ports.SerialPortNames
                PortFoundNum += 1
            Next sp

            ' The list holds "Auto" plus one entry per port, so a count mismatch means ports were
            ' added or removed. With two ports and three items, the list is left as it is.
            If PortFoundNum + 1 <> CommList.Items.Count Then
                CommList.Items.Clear()
                CommList.Items.Add("Auto")
                For Each sp As String In My.Computer.Ports.SerialPortNames
                    CommList.Items.Add(sp)
                Next
            End If

            ' Reading BytesToRead throws if the device has disappeared. Closing the port then lets
            ' the watchdog reopen it through openport.
            If SerialPort1.IsOpen Then
                Try
                    Dim BytesWaiting As Short = SerialPort1.BytesToRead 'causes error when port is not available
                Catch ex As Exception
                    Try
                        SerialPort1.Close()
                    Catch ex1 As Exception
                    End Try
                End Try
            End If


            ' The port name is added only in Auto mode, where the list does not show which port
            ' was chosen.
            If SerialPort1.IsOpen Then
                If CommList.Text = "Auto" Then
                    Port1OPEN.Text = SerialPort1.PortName & " OPEN"
                Else
                    Port1OPEN.Text = "OPEN"
                End If

                Port1OPEN.Visible = True
            Else
                Port1OPEN.Visible = False
                Port1OPEN.Text = "OPEN"
            End If

            CheckUpgrade()

            Select Case True
                Case SubmitWin.Visible
                Case SubmitWin.Busy
                Case True
            End Select

            ' The counter stops at 1000000, so a long firmware send cannot overflow it.
            If SendCode Then
                If DownloadSecCount < 1000000 Then DownloadSecCount += 1
            End If

            ' The flag is cleared before the dialog opens, because ticks that run during the modal
            ' MsgBox would otherwise show the message again.
            If ShowDownloadComplete Then
                ShowDownloadComplete = False
                If ProductionReady.Visible Or UpdateToV2 Then
                    UpdateToV2 = False
                    ' Sleeping blocks the UI thread for one second before the factory restore.
                    ' NoDataCNT is reset so the link counts as live again.
                    System.Threading.Thread.Sleep(1000)
                    NoDataCNT = 0
                    FactoryRestoreAll()
                Else
                    FirmwareBox.Text = vbCrLf & "Firmware Programming Complete!"
                    MsgBox("Firmware Programming Complete!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
                End If
            End If

            If ShowDownloadCorrupt Then
                Dim MessageOUT As String
                ShowDownloadCorrupt = False
                ShowProblemSteps()
                MessageOUT = "Errors were found while programming the firmware."
                MessageOUT &= vbCrLf & "Please do the following steps."
                MessageOUT &= vbCrLf & "1)  Verify the correct Comm Port."
                MessageOUT &= vbCrLf & "2)  Click Update firmware again."
                MsgBox(MessageOUT, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            End If

            ' Select Case True runs only the first matching case, so at most one safety prompt
            ' appears per tick. Mode 99 cancels the request. While the link is lost, nothing is
            ' shown but the request stays pending.
            If ShowSafetyScreens Then
                Dim MessageOUT As String = ""
                Select Case True
                    Case Mode(0) = 99
                        ShowSafetyScreens = False
                    Case NoDataCNT >= NoDataMAX
                    ' The range check keeps Chem8(0) inside the index range that Chem4 is looked
                    ' up with here. Each Shown flag is set before MsgBox, so each screen's prompt
                    ' appears once.
                    Case ScreenNumber(0) = 5 And Chem8(0) >= 1 And Chem8(0) <= 14 And Not Safety5Shown
                        MessageOUT = ""
                        Safety5Shown = True
                        MessageOUT = MessageOUT & "        " & UCase(Chem4(Chem8(0))) & "  " & UCase(Chem4(Chem8(0))) & "  " & UCase(Chem4(Chem8(0)))
                        MessageOUT = MessageOUT & vbCrLf & vbCrLf & "        VERIFY CHEMISTRY"
                        If MsgBox(MessageOUT, MsgBoxStyle.OkOnly, Title) = MsgBoxResult.Ok Then
                            ' Pressing OK sets EnterButtonNow only when Mode(0) is 10.
                            If Mode(0) = 10 Then EnterButtonNow = True
                        End If
                    Case ScreenNumber(0) = 6 And Not Safety6Shown
                        MessageOUT = ""
                        Safety6Shown = True
                        MessageOUT = MessageOUT & "        CELL COUNT = " & Format(CH1CELLS(0), "0") & "S"
                        MessageOUT = MessageOUT & vbCrLf & vbCrLf & "           VERIFY CELLS"
                        If MsgBox(MessageOUT, MsgBoxStyle.OkOnly, Title) = MsgBoxResult.Ok Then
                            If Mode(0) = 10 Then EnterButtonNow = True
                        End If
                    Case ScreenNumber(0) = 110 And Not Safety110Shown
                        MessageOUT = ""
                        Safety110Shown = True
                        MessageOUT = MessageOUT & "             WARNING!  Supply"
                        MessageOUT = MessageOUT & vbCrLf & vbCrLf & "is below 50% Depth of Discharge"
                        If MsgBox(MessageOUT, MsgBoxStyle.OkOnly, Title) = MsgBoxResult.Ok Then
                            If Mode(0) = 10 Then EnterButtonNow = True
                        End If
                End Select
            End If

            ScanPorts()

            ' Once set, DschAmpsShown stays true even after technical view is turned off.
            If ShowTechnical Or DschAmpsShown Then DschAmpsShown = True


            ' OutputLineCNT counts ticks since the last graph row and stops at 1000. With a graph
            ' update rate of 10, a row is written every 10 ticks, or at once when a new cycle
            ' starts.
            If OutputLineCNT < 1000 Then OutputLineCNT += 1

            If Not DisableGraphing.Checked And (OutputLineCNT >= GraphUpdateRateInfo() Or NewCycleNumber) Then
                OutputLineCNT = 0
                ' ValidData is consumed here, so each batch of fresh data produces at most one
                ' row.
                If ValidData And Not SubmitWin.ShowCoreDump.Checked And Not SavingFile And Not DecompressingFile And ((Mode(0) = 6 Or Mode(0) = 7 Or Mode(0) = 8 Or Mode(0) = 9 Or Mode(0) = 11) And Not CDComplete(0)) Then
                    ValidData = False
                    ' AttachInfoAt30Sec is used as a Boolean. -1 arms it and 0 disarms it, so the
                    ' charge info is attached once, when ChargeSEC reaches 30.
                    If AttachInfoAt30Sec And (ChargeSEC(0) >= 30) Then
                        AttachInfoAt30Sec = 0
                        WebGraph = False
                        AttachChargeInfo()
                    End If
                    ' A new cycle starts a new graph. FileSaveDialog stays true while the name
                    ' prompt is open, and the title then reads Buffering.
                    If NewCycleNumber And Not FileSaveDialog And Not (SubmitWin.Visible And ShowTechnical) Then
                        NewCycleNumber = False
                        FileSaveDialog = True
                        ' DataBuffer is emptied first. Rows that reach it while the modal prompt
                        ' is open are copied into Data once the name is entered, and then the
                        ' buffer is cleared.
                        DataSetRenrafen.DataBuffer.Clear()
                        DataSetRenrafen.DataBuffer.AcceptChanges()
                        ' Unsaved changes to a graph that was not downloaded trigger a save offer.
                        ' Only Data, Data2 and Info are cleared then, while the other branch
                        ' clears the whole dataset. DFile is cleared in both branches, even after
                        ' a save.
                        If DataSetRenrafen.HasChanges() And DownloadedIDNum = 0 Then
                            If MsgBox(Title & " data can't be appended to older graphs." & vbCrLf & vbCrLf & "Do you want to save the loaded graph?", MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
                                If Not SaveFile() Then DFile = ""
                            End If
                            DFile = ""
                            RecordingCNT = 0
                            DataSetRenrafen.Data.Clear()
                            DataSetRenrafen.Data2.Clear()
                            DataSetRenrafen.Info.Clear()
                            DataSetRenrafen.AcceptChanges()
                            GraphsWin.Notes.Text = GraphsWin.NotesTxt
                            ' Setting the value to -1 re-arms the charge-info attach for the new
                            ' recording.
                            AttachInfoAt30Sec = -1
                        Else
                            DFile = ""
                            RecordingCNT = 0
                            DataSetRenrafen.Clear()
                            DataSetRenrafen.AcceptChanges()
                            GraphsWin.Notes.Text = GraphsWin.NotesTxt
                            AttachInfoAt30Sec = -1
                        End If

                        ' The default name is the last data file from settings, without its
                        ' extension. A blank setting, or a blank or cancelled entry, falls back to
                        ' the chemistry name plus " Graph".
                        Dim FileOUT As String = ShortFileNamewoEXT(GetSetting(RegTitle, "config", "Data File2", ""))
                        Dim MessageOUT As String = FileOUT
                        Dim NameIN As String
                        Dim DirDefault As String
                        MessageOUT = FileOUT
                        If FileOUT = "" Then MessageOUT = LoadChemistryText(Preset(0)) & " Graph"
                        NameIN = Trim(ValidDOSName(InputBox("Please enter a name for the data graph.", Title, MessageOUT)))
                        If Trim(NameIN) = "" Then NameIN = LoadChemistryText(Preset(0)) & " Graph"
                        DirDefault = GetDirectory((GetSetting(RegTitle, "config", "Data File2", "")))
                        ' The new graph goes in the folder of the last data file and always gets
                        ' the .CP8 extension.
                        DFile = DirDefault & NameIN & ".CP8"
                        DownloadedIDNum = 0
                        ' The buffered rows are moved into Data, and GetAllMinMax then recomputes
                        ' the limits over the merged rows.
                        For Each DRow As DataSetRenrafen.DataBufferRow In DataSetRenrafen.DataBuffer
                            DataSetRenrafen.Data.ImportRow(DRow)
                        Next
                        GetAllMinMax(True)
                        DataSetRenrafen.DataBuffer.Clear()
                        DataSetRenrafen.DataBuffer.AcceptChanges()
                        FileSaveDialog = False
                    End If
                    ' Compression starts above 10000 rows. Each call's second argument equals the
                    ' next case's rate, so repeated passes step 1, 10, 60, 120, 240, 1200. A rate of
                    ' 1200 has no case and gets no further compression.
                    If DataSetRenrafen.Data.Rows.Count > 10000 And Not DisableCompression.Checked Then
                        Select Case GraphUpdateRateInfo()
                            Case 1
                                DecompressData(10, 10)
                            Case 10
                                DecompressData(6, 60)
                            Case 60
                                DecompressData(2, 120)
                            Case 120
                                DecompressData(2, 240)
                            Case 240
                                DecompressData(5, 1200)
                        End Select
                    End If
                    ' OutputLine runs only when the data is valid and the mode is one of the
                    ' listed recording modes without CDComplete(0).
                    OutputLine()
                    VerifyLCD2(0)
                End If
            End If


            ' NoDataCNT stops at 1000 and does not count while a firmware send, preset job or
            ' command is busy.
            If NoDataCNT < 1000 And Not SendCode And Not PresetBusy And Not CommandBusy Then NoDataCNT += 1

            ' The equality test fires only on the tick where the count first passes NoDataMAX.
            ' With NoDataMAX at 3, it fires when the count reaches 4. After a loss, NoDataMAX is
            ' set to 3 and LinkLost counts the event. An open port has its input discarded, and a
            ' closed one is reopened from the selected port or Auto.
            If NoDataCNT = NoDataMAX + 1 And Not SendCode Then
                NoDataMAX = 3
                LinkLost += 1
                If SerialPort1.IsOpen Then
                    Try
                        SerialPort1.DiscardInBuffer()
                    Catch ex As Exception
                    End Try
                Else
                    openport(CommList.Text)
                End If

            End If
            ' A flash change reported by the device marks the presets as not loaded, unless local
            ' unsaved edits exist and must be kept.
            If PresetFlashChanged(0) Then
                PresetFlashChanged(0) = False
                If Not PresetsChanged Then PresetsLoaded = False

            End If

            ' Option flash changes are handled the same way as preset changes.
            If OptionsFlashChanged(0) Then
                OptionsFlashChanged(0) = False
                If Not OptionsChanged Then OptionsLoaded = False
            End If


            ' After 30 quiet ticks, presets and options are marked not loaded. Any
            ' that hold unsaved edits are kept.
            If NoDataCNT = 30 Then
                If Not PresetsChanged Then PresetsLoaded = False
                If Not OptionsChanged Then OptionsLoaded = False
                PopulateLoadedPresets = False
            End If

            ' GraphRefreshCNT does not advance while GraphsWin is busy. In the recording modes, a
            ' visible graph is redrawn every 10 counted ticks.
            If Not GraphsWin.Busy And GraphRefreshCNT < 1000 Then GraphRefreshCNT += 1

            If GraphRefreshCNT >= 10 And (Mode(0) = 6 Or Mode(0) = 7 Or Mode(0) = 8 Or Mode(0) = 9 Or Mode(0) = 11) Then
                GraphRefreshCNT = 0
                If GraphsWin.Visible Then GraphsWin.ShowGraphs()
            End If

            Dim ShowCharger2Renrafen As Boolean = False
            Dim Charger2Num As Short = -1
            ' SlaveRecievedNum of -1 means nothing is pending. The value is taken and reset before
            ' conversion, so each received packet is converted once, and conversion errors are
            ' ignored. Only a number above 0 updates the slave viewer.
            If SlaveRecievedNum >= 0 Then
                Charger2Num = SlaveRecievedNum
                If SlaveRecievedNum > 0 Then ShowCharger2Renrafen = True
                SlaveRecievedNum = -1
                Try
                    ConvertData(Charger2Num)
                Catch ex As Exception
                End Try
            End If

            ' The master viewer is updated only while the link is live.
            If NoDataCNT < NoDataMAX Then UpdateMasterViewer(0)

            If ShowCharger2Renrafen Then UpdateSlaveViewer(SlaveShowNum)

            UpdateTechnical(SlaveTextToNum(TechSlaveNumBox.Text))
            UpdateMenu(0)

            ' The slave selectors are rebuilt only when the number of found slaves changes. The
            ' three slave lists use LoadSlavesRange(False, True), the technical list uses (True,
            ' False), and each selects its first item.
            If OldSlavesFound <> SlavesFound(0) Then
                OldSlavesFound = SlavesFound(0)
                CellsSlaveNumBox.Items.Clear()
                CellsSlaveNumBox.Items.AddRange(LoadSlavesRange(False, True))
                If CellsSlaveNumBox.Items.Count >= 1 Then CellsSlaveNumBox.Text = CellsSlaveNumBox.Items(0).ToString
                IRSlaveNumBox.Items.Clear()
                IRSlaveNumBox.Items.AddRange(LoadSlavesRange(False, True))
                If IRSlaveNumBox.Items.Count >= 1 Then IRSlaveNumBox.Text = IRSlaveNumBox.Items(0).ToString
                SupplySlaveNumBox.Items.Clear()
                SupplySlaveNumBox.Items.AddRange(LoadSlavesRange(False, True))
                If SupplySlaveNumBox.Items.Count >= 1 Then SupplySlaveNumBox.Text = SupplySlaveNumBox.Items(0).ToString
                TechSlaveNumBox.Items.Clear()
                TechSlaveNumBox.Items.AddRange(LoadSlavesRange(True, False))
                If TechSlaveNumBox.Items.Count >= 1 Then TechSlaveNumBox.Text = TechSlaveNumBox.Items(0).ToString
                ShoworHideSlaves()
            End If

            If FuelWizardWin.Visible Then FuelWizardWin.UpdateStatus()

            ' The window titles show the file name when DFile has one. They add Buffering while
            ' the name prompt is open, or Recording during live data in a recording mode with
            ' graphing enabled.
            If DFile = "" Or ShortFileNamewoEXT(DFile) = "" Then
                If NoDataCNT < NoDataMAX And Not SubmitWin.ShowCoreDump.Checked And (Mode(0) = 6 Or Mode(0) = 7 Or Mode(0) = 8 Or Mode(0) = 9 Or Mode(0) = 11) And Not CDComplete(0) And Not DisableGraphing.Checked Then
                    If FileSaveDialog Then
                        Me.Text = "PL8v2 - Buffering"
                        GraphsWin.Text = "Graph - Buffering"
                    Else
                        Me.Text = "PL8v2 - Recording"
                        GraphsWin.Text = "Graph - Recording"
                    End If
                Else
                    Me.Text = "PL8v2"
                    GraphsWin.Text = "Graph"
                End If
            Else
                If NoDataCNT < NoDataMAX And Not SubmitWin.ShowCoreDump.Checked And (Mode(0) = 6 Or Mode(0) = 7 Or Mode(0) = 8 Or Mode(0) = 9 Or Mode(0) = 11) And Not CDComplete(0) And Not DisableGraphing.Checked Then
                    If FileSaveDialog Then
                        Me.Text = "PL8v2 - " & ShortFileNamewoEXT(DFile) & " - Buffering"
                        GraphsWin.Text = "Graph - " & ShortFileNamewoEXT(DFile) & " - Buffering"
                    Else
                        Me.Text = "PL8v2 - " & ShortFileNamewoEXT(DFile) & " - Recording"
                        GraphsWin.Text = "Graph - " & ShortFileNamewoEXT(DFile) & " - Recording"
                    End If
                Else
                    Me.Text = "PL8v2 - " & ShortFileNamewoEXT(DFile)
                    GraphsWin.Text = "Graph - " & ShortFileNamewoEXT(DFile)
                End If
            End If

            SkipPresetDetails = False 'only one screen skips this

            ' The counter resets when it exceeds 60. The CRC and info error flags
            ' therefore clear every 61 ticks and can be reported again.
            MinTimerCNT += 1
            If MinTimerCNT > 60 Then
                MinTimerCNT = 0
                SegmentCRCErrorsFound = False
                PresetCRCErrorsFound = False
                InfoErrorsFound = False
            End If

            ' The safety-code prompt needs more than five logged errors, a live link, and loaded
            ' options and presets. IgnoreErrorsLogged is set and never cleared here, so it is
            ' offered once per run. When ProductionReady is visible, the log is deleted without
            ' asking.
            If NoDataCNT < NoDataMAX And ErrorsLoggedCNT > 5 And Not IgnoreErrorsLogged And Not CoreDumpMessageShowing And OptionsLoaded And PresetsLoaded And Not SubmitWin.Visible And Not SendCode Then
                IgnoreErrorsLogged = True
                CoreDumpMessageShowing = True
                Select Case True
                    Case ProductionReady.Visible
                        If Not SendCode Then
                            DeleteErrorLog(0) = True
                            DeleteLogCNT(0) = 0
                        End If
                    Case True
                        If MsgBox("Safety Code(s) have been logged on the " & Title & "." & vbCrLf & vbCrLf _
                            & "Do you want to send the information to ZENVIVIA for future firmware updates?", _
                            MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
                            ' Both branches skip their flag when a firmware send has started while
                            ' the dialog was open.
                            If Not SendCode Then ReadErrorLog(0) = True
                        Else
                            If Not SendCode Then
                                DeleteErrorLog(0) = True
                                DeleteLogCNT(0) = 0
                            End If
                        End If
                End Select
                CoreDumpMessageShowing = False
            End If

            ' The safety-code log that DoWork read opens as a new report.
            If NewErrorRead Then
                NewErrorRead = False
                SubmitWin.NewError = True
                SubmitWin.SlaveNum = 0
                SubmitWin.UpdateAll()
                SubmitWin.Show()
            End If

        End If

        ' This block runs outside the WebBusy check, and StartPacksUpgraded makes it run once. For
        ' presets 1 to 75, it clears fixed entries at offsets 25, 26, 43 and 48 from each preset's
        ' PStart position. It then reloads the presets and stores new checksums.
        If ShowStartPacksUpgrade And Not StartPacksUpgraded Then  'in Timer
            StartPacksUpgraded = True
            MsgBox("The preset parameter PARALLEL PACKS has been added to this version of CCS and firmware.  The presets will be upgraded automatically.", MsgBoxStyle.Information, Title)
            For PNum As Short = 1 To 75
                PresetData(PStart(PNum) + 25, 0) = False
                PresetData(PStart(PNum) + 25, 1) = False
                PresetData(PStart(PNum) + 26, 8) = False
                PresetData(PStart(PNum) + 26, 9) = False
                PresetData(PStart(PNum) + 26, 10) = False
                PresetData(PStart(PNum) + 26, 11) = False
                PresetData(PStart(PNum) + 26, 12) = False
                PresetData(PStart(PNum) + 43, 3) = False
                PresetData(PStart(PNum) + 43, 4) = False
                PresetData(PStart(PNum) + 43, 5) = False
                PresetData(PStart(PNum) + 43, 6) = False
                PresetData(PStart(PNum) + 43, 7) = False
                PresetData(PStart(PNum) + 48, 7) = False
            Next
            LoadAllPresets(True, True)
            SaveAllChecksums()
            MsgBox("Please click UPDATE to save the changes to the " & Title & ".", MsgBoxStyle.Information, Title)
        End If

        ' The label shows the watchdog count on every tick, even while a web transfer blocks the
        ' main block.
        NodataCntOUT.Text = "NoDataCNT = " & Format(NoDataCNT, "0")
        ' The form closes only after this pass has finished all its other work.
        If CloseApplication Then Me.Close()


    End Sub
End Class
