' Remembers where the form's controls sit at their designed size, restores the last saved window
' size and position from the registry, and then moves or stretches those controls whenever
' ScaleForm runs. GetObjectLocations must run first, before anything changes the form's size. It
' stores each control's designed X, Y, width or height, along with the designed form size MFW and
' MFH, in form fields. ScaleForm then adds the difference between the current size and that
' designed size to each stored value and writes the geometry back to the registry. Form1_Load
' captures these locations early, resets the program state, reads the settings, opens the serial
' port, and calls ScaleForm as its last step before it sets StartupDone.
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports System.Security.Permissions
Imports VB = Microsoft.VisualBasic
Imports System.Timers


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the form size before any registry value is applied, so MFW and MFH are the designed
    ''' size that every offset in ScaleForm is measured from. If this ran after the form had been
    ''' resized, every control would be shifted by the wrong amount.
    ''' </summary>
    Private Sub GetObjectLocations()
        MFW = Width
        MFH = Height
        GraphChangedOUTX = GraphChangedOUT.Location.X
        GraphChangedOUTY = GraphChangedOUT.Location.Y
        PresetsChangedOUTX = PresetsChangedOUT.Location.X
        PresetsChangedOUTY = PresetsChangedOUT.Location.Y
        UpdateButX = UpdateBut.Location.X
        UpdateButY = UpdateBut.Location.Y
        CancelButX = CancelBut.Location.X
        CancelButY = CancelBut.Location.Y
        CommLabelX = CommLabel.Location.X
        CommLabelY = CommLabel.Location.Y
        CommListX = CommList.Location.X
        CommListY = CommList.Location.Y

        Port1OpenX = Port1OPEN.Location.X
        Port1OpenY = Port1OPEN.Location.Y
        USBDriverLinkX = USBDriverLink.Location.X
        USBDriverLinkY = USBDriverLink.Location.Y

        PresetStatusX = PresetStatus.Location.X
        PresetStatusY = PresetStatus.Location.Y

        ChargerTabsW = ChargerTabs.Width
        ChargerTabsH = ChargerTabs.Height
        PresetsPanelH = PresetsPanel.Height
        PresetTabsW = PresetTabs.Width
        PresetTabsH = PresetTabs.Height

        StatusX = Status.Location.X
        StatusY = Status.Location.Y
        LogBoxX = LogBox.Location.X
        LogBoxY = LogBox.Location.Y
        WebFilterY = WebFilter.Location.Y
        UploadGraphY = UploadGraph.Location.Y
        DownloadPresetsButY = DownloadPresetsBut.Location.Y
        SaveWebButY = SaveWebBut.Location.Y
        DataFilterY = DataFilter.Location.Y
        ErrorLogFilterY = ErrorLogFilter.Location.Y
        CountErrorButY = CountErrorBut.Location.Y
        SaveErrorButY = SaveErrorBut.Location.Y
        DownloadErrorsButY = DownloadErrorsBut.Location.Y
        DownloadPCErrorsButY = DownloadPCErrorsBut.Location.Y
        TreeViewWebH = TreeViewWeb.Height
        DataGridWebW = DataGridWeb.Width
        DataGridWebH = DataGridWeb.Height

        Dim MainWidth2 As Integer
        Dim MainHeight2 As Integer
        Dim MainX2 As Integer
        Dim MainY2 As Integer

        'Strings for reading the window settings from the registry
        Dim MW As String
        Dim MH As String
        Dim MX As String
        Dim MY As String

        'Check for a register entry for windows width and height
        MW = GetSetting(RegTitle, "config", "MainFormW", Format(MFW, "0"))
        MainWidth2 = Val(MW)
        MH = GetSetting(RegTitle, "config", "MainFormH", Format(MFH, "0"))
        MainHeight2 = Val(MH)

        'Check for a register entry for windows left and top position
        MX = GetSetting(RegTitle, "config", "MainFormX", "0")
        MainX2 = Val(MX)
        MY = GetSetting(RegTitle, "config", "MainFormY", "0")
        MainY2 = Val(MY)

        'Keep the window no smaller than its designed size
        If (MainWidth2 < MFW) Then MainWidth2 = MFW
        If (MainHeight2 < MFH) Then MainHeight2 = MFH

        Width = MainWidth2
        Height = MainHeight2

        ' The saved position is clamped to the range 0 to 1000 on each axis. A saved X of 1500
        ' opens at 1000, and a negative X opens at 0.
        If (MainX2 < 0) Then MainX2 = 0
        If (MainX2 > 1000) Then MainX2 = 1000
        If (MainY2 < 0) Then MainY2 = 0
        If (MainY2 > 1000) Then MainY2 = 1000

        Location = New Point(MainX2, MainY2)
    End Sub

    ''' <summary>
    ''' Each control is positioned from its stored designed value plus the growth of the form.
    ''' Controls at the right or bottom get the full width or height difference. Centered controls
    ''' get half of the width difference. Left-side controls only move down.
    ''' </summary>
    Private Sub ScaleForm()

        'Update displayed positions and sizes if the form was resized
        Dim NewWidth As Integer 'New width of the form in pixels
        Dim NewHeight As Integer 'New height of the form in pixels

        NewWidth = Width
        NewHeight = Height

        'Stop ;) the window from getting too small
        If (NewWidth < 760) Then NewWidth = 760
        If (NewHeight < 0 + 650) Then NewHeight = 650

        'Redraw main form
        GraphChangedOUT.Location = New Point(GraphChangedOUTX + NewWidth - MFW, GraphChangedOUTY + NewHeight - MFH)
        PresetsChangedOUT.Location = New Point(PresetsChangedOUTX + NewWidth - MFW, PresetsChangedOUTY + NewHeight - MFH)
        ' Using half of the width difference keeps the button centered. With MFW 800 and NewWidth
        ' 1000, it moves 1000/2 - 800/2 = 100 pixels. The "/" operator gives a Double, so an odd
        ' width difference produces a half pixel, which is rounded when converted to Integer.
        UpdateBut.Location = New Point(UpdateButX + (NewWidth / 2) - (MFW / 2), UpdateButY + NewHeight - MFH)
        CancelBut.Location = New Point(CancelButX + (NewWidth / 2) - (MFW / 2), CancelButY + NewHeight - MFH)
        CommLabel.Location = New Point(CommLabelX, CommLabelY + NewHeight - MFH)
        CommList.Location = New Point(CommListX, CommListY + NewHeight - MFH)

        Port1OPEN.Location = New Point(Port1OpenX, Port1OpenY + NewHeight - MFH)
        USBDriverLink.Location = New Point(USBDriverLinkX, USBDriverLinkY + NewHeight - MFH)

        PresetStatus.Location = New Point(PresetStatusX + (NewWidth / 2) - (MFW / 2), PresetStatusY + NewHeight - MFH)

        ' Both tab controls grow by the full width difference less a further 12 pixels, so at the
        ' designed width they are 12 pixels narrower than their stored width.
        ChargerTabs.Width = ChargerTabsW + NewWidth - MFW - 12
        ChargerTabs.Height = ChargerTabsH + NewHeight - MFH

        PresetsPanel.Height = PresetsPanelH + NewHeight - MFH
        PresetTabs.Width = PresetTabsW + NewWidth - MFW - 12
        PresetTabs.Height = PresetTabsH + NewHeight - MFH

        ' Status and LogBox keep their designed Y and only follow the width. Status stays centered
        ' and LogBox stays at the right edge.
        Status.Location = New Point(StatusX + (NewWidth / 2) - (MFW / 2), StatusY)
        LogBox.Location = New Point(LogBoxX + NewWidth - MFW, LogBoxY)
        ' For these web and error-log controls, the current X is reused and only the stored Y
        ' follows the height difference, so any horizontal position set elsewhere is kept.
        WebFilter.Location = New Point(WebFilter.Location.X, WebFilterY + NewHeight - MFH)
        UploadGraph.Location = New Point(UploadGraph.Location.X, UploadGraphY + NewHeight - MFH)
        DownloadPresetsBut.Location = New Point(DownloadPresetsBut.Location.X, DownloadPresetsButY + NewHeight - MFH)
        SaveWebBut.Location = New Point(SaveWebBut.Location.X, SaveWebButY + NewHeight - MFH)
        DataFilter.Location = New Point(DataFilter.Location.X, DataFilterY + NewHeight - MFH)
        ErrorLogFilter.Location = New Point(ErrorLogFilter.Location.X, ErrorLogFilterY + NewHeight - MFH)
        CountErrorBut.Location = New Point(CountErrorBut.Location.X, CountErrorButY + NewHeight - MFH)
        SaveErrorBut.Location = New Point(SaveErrorBut.Location.X, SaveErrorButY + NewHeight - MFH)
        DownloadErrorsBut.Location = New Point(DownloadErrorsBut.Location.X, DownloadErrorsButY + NewHeight - MFH)
        DownloadPCErrorsBut.Location = New Point(DownloadPCErrorsBut.Location.X, DownloadPCErrorsButY + NewHeight - MFH)

        TreeViewWeb.Height = TreeViewWebH + NewHeight - MFH
        DataGridWeb.Width = DataGridWebW + NewWidth - MFW
        DataGridWeb.Height = DataGridWebH + NewHeight - MFH

        ' The geometry is saved only when both coordinates are above 0. A window sitting at X or Y
        ' of 0 or less does not overwrite the last saved values.
        If (Location.X > 0 And Location.Y > 0) Then

            SaveSetting(RegTitle, "config", "MainFormW", Format(NewWidth, "0"))
            SaveSetting(RegTitle, "config", "MainFormH", Format(NewHeight, "0"))
            SaveSetting(RegTitle, "config", "MainFormX", Format(Location.X, "0"))
            SaveSetting(RegTitle, "config", "MainFormY", Format(Location.Y, "0"))

        End If

    End Sub

    ''' <summary>
    ''' The order matters here. Control locations are captured before any setting can change the
    ''' layout, and ScaleForm runs only after everything else, just before StartupDone becomes True.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim I As Short, J As Short
        Dim PackRating As Single
        Dim A As String
        Dim arg As String

        StartupDone = False
        StartWithFile = ""
        SlaveRecievedNum = -1

        'Load the file to start with if there is one
        For Each arg In My.Application.CommandLineArgs
            Try
                StartWithFile = arg
            Catch ex As Exception
                StartWithFile = ""
            End Try
            Exit For
        Next

        GetObjectLocations()

        OldSlavesFound = -1

        'Initalize random number generator
        Randomize()

        'Wait longer for timeouts at startup
        WebTimeoutLonger = 0

        SetDischargeVoltsMin()

        SetDischargeVoltsMax()

        SetChargeVoltsMin()

        SetChargeVoltsMax()

        SetBalanceStartVoltsMin()

        SetBalanceStartVoltsMax()

        SetLowVoltRestoreMin()

        SetLowVoltRestoreMax()

        BackupPresetControls()

        ' These flags are stored in the registry as strings. Only the exact text "True" checks the
        ' box, and any other value, or a missing key, unchecks it.
        If (GetSetting(RegTitle, "config", "View Advanced Properties", "False") = "True") Then
            AdvancedProperties.Checked = True
        Else
            AdvancedProperties.Checked = False
        End If

        If (GetSetting(RegTitle, "config", "Disable Graphing", "False") = "True") Then
            DisableGraphing.Checked = True
        Else
            DisableGraphing.Checked = False
        End If

        If (GetSetting(RegTitle, "config", "Disable Compression", "False") = "True") Then
            DisableCompression.Checked = True
        Else
            DisableCompression.Checked = False
        End If

        Try
            CreateDesktopIcon()
        Catch ex As TypeLoadException
            ' No ClickOnce (System.Deployment) where the program runs under Mono.
        End Try

        'no preset selected to copy from to
        CopyPreset = 0

        'no preset selected to cut from to
        CutPreset = 0

        ShowStartPacksUpgrade = False
        StartPacksUpgraded = False

        UploadGraphIDNum = 0
        UploadingWebGraph = False
        DownloadGraphIDNum = 0
        WebGraph = False
        DownloadedIDNum = 0
        DeleteIDNum = 0
        FUIM3Detected = False

        DFile = ""

        ShowSafetyScreens = False
        ShowTechnical = False
        ShowWebDeveloper = False
        FileSaveDialog = False

        RecordingCNT = 0

        'Check to see if this developer is authorized to load future firmware using the password
        If (UCase(GetSetting(RegTitle, "config", "Developer Password", "None")) = "ALLOW DEVELOPER") Then
            ShowDeveloper = True
            AdvancedProperties.Text = "Developer Properties"
        Else
            ShowDeveloper = False
        End If

        'Recall the graphing update rate
        If GetSetting(RegTitle, "config", "Graphing Update Rate", "10 Sec") = "1 Sec" Then
            Update1Sec.Checked = True
            Update10Sec.Checked = False
            Update60Sec.Checked = False
            Update120Sec.Checked = False
        ElseIf GetSetting(RegTitle, "config", "Graphing Update Rate", "10 Sec") = "60 Sec" Then
            Update1Sec.Checked = False
            Update10Sec.Checked = False
            Update60Sec.Checked = True
            Update120Sec.Checked = False
        ElseIf GetSetting(RegTitle, "config", "Graphing Update Rate", "10 Sec") = "120 Sec" Then
            Update1Sec.Checked = False
            Update10Sec.Checked = False
            Update60Sec.Checked = False
            Update120Sec.Checked = True
        Else
            Update1Sec.Checked = False
            Update10Sec.Checked = True
            Update60Sec.Checked = False
            Update120Sec.Checked = False
        End If

        LoadBatteryTypeRange()


        DschAmpsShown = False


        'Initalize first preset to show
        Firmware.UpdateVersion = 0
        PresetSelected = 1
        PresetBusy = False
        CommandBusy = False
        StartUpdateBusy = False

        WebPresetsBindingSource.Sort = "LCD1"
        ErrorLogBindingSource.Sort = "DateTime DESC"

        ScanFirmware = False
        ErrorsLoggedCNT = 0
        IgnoreErrorsLogged = False
        CoreDumpMessageShowing = False
        LastPresetTab = General
        'Clear all preset data
        For J = 0 To PStart(76)
            For I = 0 To 15
                PresetData(J, I) = 0
                PresetTemp(J, I) = 0
                InitPresetData(J, I) = 0
            Next I
        Next J

        ' This runs after the clear and before the copy, so the baseline copied into
        ' InitPresetData reflects PresetData as it stands after these checksum calls for presets 1
        ' through 75.
        For J = 1 To 75
            SaveChecksum(J, CalcPresetChecksum(J, False))
        Next J

        'Copy every preset to the Init array for comparision for updating
        For J = 0 To PStart(76)
            For I = 0 To 15
                InitPresetData(J, I) = PresetData(J, I)
            Next I
        Next J

        ScrollSPD.Items.Clear()
        ScrollSPD.Items.AddRange(LoadScrollSPDRange())

        'Reset frame statistics
        GoodFrames = 0
        BadFrames = 0
        BadFramesCRC = 0
        LinkLost = 0


        SendCode = False

        'Updating presets has just started, nothing else
        UpgradeShown = False


        'Start out by trying to open the Serial Device
        WriteString = ""

        CommLossStep = 1

        'Find the serial port settings from last time
        CommList.Text = GetSetting(RegTitle, "config", "Viewer Serial Port", "Auto")


        'Recall last used viewer web filters
        WebViewN1 = CInt(RVal(GetSetting(RegTitle, "config", "WebViewN1", "-1")))
        WebViewN2 = CInt(RVal(GetSetting(RegTitle, "config", "WebViewN2", "-1")))

        WebViewN3 = CInt(RVal(GetSetting(RegTitle, "config", "WebViewN3", "-1")))

        ' "Blank" is used only to detect a missing key, and a missing key is then written as
        ' "None" once, so later runs find a stored value.
        If (GetSetting(RegTitle, "config", "Technical Password", "Blank") = "Blank") Then
            SaveSetting(RegTitle, "config", "Technical Password", "None")
        End If

        If (GetSetting(RegTitle, "config", "Beta Password", "Blank") = "Blank") Then
            SaveSetting(RegTitle, "config", "Beta Password", "None")
        End If

        'See if the code is showing Production ready on the main form before announcing release
        If (GetSetting(RegTitle, "config", "Production Ready", "No") = "No") Then
            SaveSetting(RegTitle, "config", "Production Ready", "No")
        Else
            ProductionReady.Visible = True
            ProductionReady2.Visible = True
            Firmware19KBS.Visible = True
            FUIM3Detected = True
        End If

        OEMPassword = GetSetting(RegTitle, "config", "OEM Password", "")
        ' When no OEM password is stored, the label is hidden. Otherwise the label shows the
        ' password followed by " OEM".
        If (OEMPassword = "") Then
            OEMPasswordOUT.Visible = False
        Else
            OEMPasswordOUT.Text = OEMPassword & " OEM"
            OEMPasswordOUT.Visible = True
        End If



        If (GetSetting(RegTitle, "config", "Show LogBox", "False") = "True") Then
            LogBox.Show()
            ' Above the tabs, as the Show LogBox button puts it.
            LogBox.BringToFront()
        End If

        If (GetSetting(RegTitle, "config", "Average IR", "True") = "True") Then
            GraphsWin.AverageIR.Checked = True
        End If

        If (GetSetting(RegTitle, "config", "Randomize Paint", "True") = "True") Then
            GraphsWin.RandomPaint.Checked = True
        End If

        If (GetSetting(RegTitle, "config", "Show Balance Current", "True") = "True") Then
            ShowBalanceCurrent.Checked = True
        End If

        If (GetSetting(RegTitle, "config", "Show Charge Current", "False") = "True") Then
            ShowChargeCurrent.Checked = True
        End If

        ShowBypassPercent.Checked = True

        If (GetSetting(RegTitle, "config", "Show 4 Decimals", "False") = "True") Then
            Show4Decimals.Checked = True
        End If

        PackRating = RVal(GetSetting(RegTitle, "config", "Pack Rating", "2.00"))

        'Hide or show properties with the properties property
        If (PresetTabs.Controls.ContainsKey("Properties")) Then
            PresetTabs.Controls.Remove(Properties)
        End If

        SkipLineCNT = 0
        ScanItemNum = 1

        ScanDelay = 0
        NoDataMAX = 3
        ' The no-data counter starts at its maximum of 3.
        NoDataCNT = NoDataMAX

        PresetsLoaded = False
        OptionsLoaded = False

        PopulateLoadedPresets = False
        PopulateOptions = False

        SavingFile = False
        DecompressingFile = False
        GraphsWin.GetPrevious = False

        NewCycleNumber = True

        'Initalize the windows to false
        ShowGraphsWin = False
        ShowStartWin = False
        ShowChooseCycleWin = False
        ShowFuelWizardWin = False
        ShowWebSubmitWin = False
        ShowWebEditWin = False
        ShowSubmitWin = False
        ShowSubmitPCWin = False
        ShowCalibrationWin = False
        ShowVersionWin = False
        ShowIxtaroWin = False

        ValidData = False


        'Initalize the chargers found / not found flag
        For J = 0 To 15
            ChargerFound(J) = False
            ReadErrorLog(J) = False
            DeleteErrorLog(J) = False
        Next J


        SoftwareLog = "Software Started " & TimeString & "  " & DateString

        'Should the port and settings be found?
        If (CommList.Text = "Auto") Then
            'Try the last Com port settings used
            A = GetSetting(RegTitle, "config", "Last Good Viewer Serial Port", "Auto")
            openport(A)
            If (FUIM3Detected = False) Then
                'If the port failed try the port again to see if we can open it
                openport(A)
            End If
        Else
            'Try the last Com port settings used
            openport(CommList.Text)
            If (FUIM3Detected = False) Then
                'If the port failed try the port again to see if we can open it
                openport(CommList.Text)
            End If
        End If

        OutputLineCNT = 0
        GraphRefreshCNT = 0

        GetAllMinMax(True)

        ShowFirmwareSteps()

        SendCode = False

        ' The handler is attached once here. Because AutoReset is False, each Enabled = True fires
        ' OnTimedEvent a single time, and the timer stays off until something enables it.
        AddHandler TXTimer.Elapsed, AddressOf OnTimedEvent
        TXTimer.AutoReset = False
        TXTimer.Enabled = False


        'Hide the technical and error log tabs
        If (ChargerTabs.Controls.ContainsKey("TabTechnical")) Then
            ChargerTabs.Controls.Remove(TabTechnical)
        End If
        If (ChargerTabs.Controls.ContainsKey("TabErrorLog")) Then
            ChargerTabs.Controls.Remove(TabErrorLog)
        End If
        If (ChargerTabs.Controls.ContainsKey("TabPCErrorLog")) Then
            ChargerTabs.Controls.Remove(TabPCErrorLog)
        End If

        FilterPresetDetails(True)

        'Start with the presets
        If Not (StartWithPresets()) Then
            PresetSelected = 1
            LoadAllPresets(True, True)
            ChargerTabs.SelectTab("TabCell")
        End If

        'Select the last beta release
        FirmwareList.SelectedItem = FirmwareList.Items(FirmwareList.Items.Count - 1)
        UpdateBetaFirmware()

        'Set the download web errors sort order to oldest date to newest date
        DataGridView1.Sort(DateTimeDataGridViewTextBoxColumn1, System.ComponentModel.ListSortDirection.Ascending)

        'Set the download errors sort order to newest date to oldest date sort in order to put them in web submit page
        DataGridErrors.Sort(DateTimeDataGridViewTextBoxColumn2, System.ComponentModel.ListSortDirection.Descending)
        DataGridPCErrors.Sort(DateTimeDataGridViewTextBoxColumn3, System.ComponentModel.ListSortDirection.Descending)

        WriteLogBox("******StartupDone******")
        ' The layout runs after all the settings and tabs above have been applied, so it uses the
        ' window size restored by GetObjectLocations. StartupDone is set only after this.
        ScaleForm()
        StartupDone = True

    End Sub

End Class
