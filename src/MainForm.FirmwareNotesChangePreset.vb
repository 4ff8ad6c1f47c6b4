' Handles the firmware, About and preset-selection parts of the main form. Picking an item in
' FirmwareList sets UpdateVersion, logs the choice when it differs from the previous one, and
' fills FirmwareBox with release notes. Those notes are built by small helpers, each appending one
' note to a string passed by reference. HelpAbout builds the PC software history text into
' VersionWin. The preset controls all call ChangePreset, which saves the checksum of the outgoing
' preset before it switches the shared PresetSelected and refreshes the details view.
' UpdateAllPresets and LoadAllPresets reuse those steps for a forced refresh and a full load, and
' each writes its elapsed milliseconds to the log box.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Remembers the last UpdateVersion set by the list handler, so a log line is added only when
    ''' the choice actually changes. It starts at 0, so choosing the history entry first adds no log
    ''' line, because 0 equals 0.
    ''' </summary>
    Dim OldUpdateVersion As Integer
    ''' <summary>
    ''' While True, ChangePreset ignores ordinary preset switches and does its work only when called
    ''' with ForceUpdate.
    ''' </summary>
    Dim SkipPresetDetails As Boolean
    ''' <summary>
    ''' The number of the preset currently shown. It is Shared, so every MainForm instance reads and
    ''' writes the same value.
    ''' </summary>
    Public Shared PresetSelected As Short
    ''' <summary>
    ''' Checked by ChangePreset after a switch to decide whether the properties tab must be rebuilt
    ''' and hidden properties removed.
    ''' </summary>
    Dim DetailsVisibleChanged As Boolean

    ''' <summary>
    ''' Becomes True the first time the upgrade message is shown, so CheckUpgrade shows it at most
    ''' once for this form instance.
    ''' </summary>
    Dim UpgradeShown As Boolean

    ''' <summary>
    ''' Runs whenever the selected FirmwareList item changes. It maps the item's text to a firmware
    ''' number and shows the matching notes; text that matches no case leaves both UpdateVersion and
    ''' FirmwareBox unchanged.
    ''' </summary>
    Private Sub FirmwareList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirmwareList.SelectedIndexChanged
        ' Built up by the helper methods through ByRef, then copied into FirmwareBox in a single
        ' assignment.
        Dim tempString As String

        ' Select Case True runs only the first case whose test is True. Most tests compare the
        ' whole label exactly, so list labels must match these literals character for character.
        Select Case True
            Case FirmwareList.Text = "Click to view instructions"
                ShowFirmwareSteps()
            ' Compares only the first 23 characters, which is exactly the length of the quoted
            ' prefix. Any label starting with that text picks the beta entry, whatever version
            ' text follows the "V".
            Case Mid(FirmwareList.Text, 1, 23) = "Click to install beta V"
                ' The beta entry uses the same number, 319, that VBetaText formats as 3.19.
                UpdateVersion = 319
                ' The version is stored as hundredths. For example, 319 / 100 = 3.19 is formatted
                ' "0.00" and logged as "V3.19 Chosen " followed by the current time.
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                ' The leading spaces push the heading toward the middle of FirmwareBox; the two
                ' line breaks that follow leave a blank line before the note.
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                VBetaText(tempString)
                FirmwareBox.Text = tempString
            ' Each stable-release case repeats the beta pattern: set UpdateVersion, log if
            ' changed, then show the heading plus that version's single note. Versions without a
            ' case here, such as 3.23 or 3.26, cannot be chosen from the list.
            Case FirmwareList.Text = "Click to install V3.20 firmware"
                UpdateVersion = 320
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V320Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.21 firmware"
                UpdateVersion = 321
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V321Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.22 firmware"
                UpdateVersion = 322
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V322Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.24 firmware"
                UpdateVersion = 324
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V324Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.25 firmware"
                UpdateVersion = 325
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V325Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.29 firmware"
                UpdateVersion = 329
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V329Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.30 firmware"
                UpdateVersion = 330
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V330Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.31 firmware"
                UpdateVersion = 331
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V331Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.32 firmware"
                UpdateVersion = 332
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V332Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.33 firmware"
                UpdateVersion = 333
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V333Text(tempString)
                FirmwareBox.Text = tempString
            ' Same pattern for 334. A new release needs a new case here, a new VxxxText helper and
            ' a matching call in the history branch.
            Case FirmwareList.Text = "Click to install V3.34 firmware"
                UpdateVersion = 334
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V334Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.35 firmware"
                UpdateVersion = 335
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V335Text(tempString)
                FirmwareBox.Text = tempString
            Case FirmwareList.Text = "Click to install V3.36 firmware"
                UpdateVersion = 336
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "V" & Format(UpdateVersion / 100, "0.00") & " Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                 Firmware Description"
                tempString = tempString & vbCrLf & vbCrLf
                V336Text(tempString)
                FirmwareBox.Text = tempString
            ' The history entry shows every note rather than one, and sets UpdateVersion to 0
            ' instead of a firmware number.
            Case FirmwareList.Text = "Click to view firmware history"
                UpdateVersion = 0
                ' The log text here has no version number, since UpdateVersion is 0 for this
                ' entry.
                If UpdateVersion <> OldUpdateVersion Then SoftwareLog = SoftwareLog & vbCrLf & "Version History Chosen " & TimeString
                OldUpdateVersion = UpdateVersion
                tempString = "                                                    Version History"
                tempString = tempString & vbCrLf & vbCrLf
                ' Notes are appended oldest first. Two line breaks before each later note leave
                ' one blank line between entries.
                V150Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V197Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V198Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V199Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V300Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V301Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V302Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V303Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V304Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V305Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V306Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V319Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V320Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V321Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V322Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V324Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V325Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                ' The 3.27 note appears only in the history; the list has no install case that
                ' selects 327.
                V327Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V329Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V330Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V331Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V332Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V333Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V334Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V335Text(tempString)
                tempString = tempString & vbCrLf & vbCrLf
                V336Text(tempString)
                ' Assigning the finished string once means FirmwareBox is redrawn once, not after
                ' each note.
                FirmwareBox.Text = tempString
        End Select
    End Sub

    ''' <summary>
    ''' Shows a one-time prompt pointing the user to the Firmware list. The message appears only
    ''' when BetaVer ends up True and no prompt has been shown yet.
    ''' </summary>
    Public Sub CheckUpgrade()
        Dim BetaVer As Boolean

        BetaVer = False
        If FirmVersion(0) > 100 And FirmVersion(0) < 100 Then BetaVer = True
        ' GetSetting reads the "Beta Password" value under the RegTitle application and the
        ' "config" section, returning "Blank" if no value is stored. UCase makes the comparison
        ' with "ALLOW BETA" ignore case.
        If FirmVersion(0) > 100 And FirmVersion(0) < 100 And UCase(GetSetting(RegTitle, "config", "Beta Password", "Blank")) = "ALLOW BETA" Then BetaVer = True

        ' UpgradeShown is set before MsgBox is called, so later calls skip the prompt even while
        ' the first message box is still open.
        If BetaVer = True And UpgradeShown = False Then
            UpgradeShown = True
            MsgBox("New Firmware is availble." & vbCrLf & "Click on Firmware, choose a version then click Update Firmware.", MsgBoxStyle.Information, Title)
        End If
    End Sub

    ''' <summary>
    ''' Format(3.19, "0.00") yields "3.19", so the beta note reads as version 3.19 with two
    ''' decimals.
    ''' </summary>
    Private Sub VBetaText(ByRef T As String)
        T = T & "***Beta Version firmware V" & Format(3.19, "0.00") & "***"
    End Sub

    ''' <summary>
    ''' Each VxxxText helper appends one fixed note to T and adds no line breaks of its own, so the
    ''' caller must supply the separators.
    ''' </summary>
    Private Sub V150Text(ByRef T As String)
        T = T & "***VERSION 1.50 9-25-09*** First in-house test version."
    End Sub

    Private Sub V197Text(ByRef T As String)
        T = T & "***VERSION 1.97 4-20-10*** Fixed oscillator repair utility."
    End Sub

    Private Sub V198Text(ByRef T As String)
        T = T & "***VERSION 1.98 4-21-10*** Lowered Amps ramp up to prevent 30A errors.  Limited expansion channels to 15.  Allowed primary charger to recognize when expansion channels are removed."
    End Sub

    Private Sub V199Text(ByRef T As String)
        T = T & "***VERSION 1.99 4-21-10*** Expansion channels supress the choose power supply screen."
    End Sub

    Private Sub V300Text(ByRef T As String)
        T = T & "***VERSION 3.00 4-27-10*** Changes presets and tests the upper limits of PL8 capabilities."
    End Sub

    Private Sub V301Text(ByRef T As String)
        T = T & "***VERSION 3.01 4-28-10*** Fixed internal discharge at 100W max."
    End Sub

    Private Sub V302Text(ByRef T As String)
        T = T & "***VERSION 3.02 4-28-10*** Removed Pack Removed Memory Dump."
    End Sub

    Private Sub V303Text(ByRef T As String)
        T = T & "***VERSION 3.03 5-25-10*** Made significant networking changes."
    End Sub

    Private Sub V304Text(ByRef T As String)
        T = T & "***VERSION 3.04 5-28-10*** Greeting screen times out in slave mode."
    End Sub

    Private Sub V305Text(ByRef T As String)
        T = T & "***VERSION 3.05 6-7-10*** Slave options automatically re-update when corrupted in the network.  Suppressed Error #41 on Slaves.  Options Checksum is verified on all slaves."
    End Sub

    Private Sub V306Text(ByRef T As String)
        T = T & "***VERSION 3.06 6-11-10*** Use bananas are not saved when running expansion channels.  This prevents options checksum corruption.  Expansion channels failsafe to off when communication is lost."
    End Sub

    ''' <summary>
    ''' The 3.19 note is used only in the history branch; the beta list entry uses VBetaText
    ''' instead.
    ''' </summary>
    Private Sub V319Text(ByRef T As String)
        T = T & "***VERSION 3.19 9-24-10*** First public release of V2 firmware."
    End Sub

    Private Sub V320Text(ByRef T As String)
        T = T & "***VERSION 3.20 9-27-10*** First general public release of V2 firmware."
    End Sub

    Private Sub V321Text(ByRef T As String)
        T = T & "***VERSION 3.21 12-9-10*** Added XH connector compatibility.  Added Expansion Channel Network Disable to allow easy Remote Control for OEM applications."
    End Sub

    Private Sub V322Text(ByRef T As String)
        T = T & "***VERSION 3.21 3-4-11*** Power Supply off time is shorter to prevent lights from blinking.  NiCd/NiMH charging starts faster."
    End Sub

    Private Sub V324Text(ByRef T As String)
        T = T & "***VERSION 3.24 4-14-11*** Added balanced discharge parameter to the balance tab."
    End Sub

    Private Sub V325Text(ByRef T As String)
        T = T & "***VERSION 3.25 4-19-11*** Added NiZn chemistry.  Added Starting Parallel Packs parameter to presets.  Fixed safety code #85.  Added parallel default starting numbers to the detection tab in the presets.  There is an update utility that will run to update older presets to have this new parameter."
    End Sub

    Private Sub V327Text(ByRef T As String)
        T = T & "***VERSION 3.27 8-16-11*** Parallel Charging Amps is more Intuitive.  Added charge status summary screen in place of balance screen.  Current ramp up is quicker.  Safety Code 85 is -2A instead of -1A.  Trickle charge can be set up to 200mA in the LCD.  Removed balance option screen to free up memory.  Fixed pack removed on NiCd."
    End Sub

    Private Sub V329Text(ByRef T As String)
        T = T & "***VERSION 3.29 9-12-11*** Brought back the balancer screen.  It must be selected from the screen list in the preset properties.  Fixed single cell IR."
    End Sub

    Private Sub V330Text(ByRef T As String)
        T = T & "***VERSION 3.30 10-25-11*** Fixed safety code #134 in expansion channel mode."
    End Sub

    Private Sub V331Text(ByRef T As String)
        T = T & "***VERSION 3.31 2-24-12*** Fixed MPA internal resistance reading."
    End Sub

    Private Sub V332Text(ByRef T As String)
        T = T & "***VERSION 3.32 Dec-15-14*** Added LiHV Chemistry"
    End Sub

    Private Sub V333Text(ByRef T As String)
        T = T & "***VERSION 3.33 July-2-15*** Adjusted threashold for Node Over Current safety code."
    End Sub

    Private Sub V334Text(ByRef T As String)
        T = T & "***VERSION 3.34 Oct-6-16*** Fixed capacity rollover on LCD for packs over 99 Ahr."
    End Sub

    Private Sub V335Text(ByRef T As String)
        T = T & "***VERSION 3.35 Dec-10-18*** Added LCO chemistry."
    End Sub

    ''' <summary>
    ''' This is the newest note. It is both the last install case and the last entry in the history
    ''' branch.
    ''' </summary>
    Private Sub V336Text(ByRef T As String)
        T = T & "***VERSION 3.36 Mar-7-2021*** Sped up current ramp up time at the start of a charge."
    End Sub

    ''' <summary>
    ''' Builds the About text in one string, newest software version first, and shows it centered in
    ''' VersionWin.
    ''' </summary>
    Private Sub HelpAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpAbout.Click

        Dim CompanyText As String


        ' The text starts with two blank lines, so the product title is not flush with the top of
        ' the box.
        CompanyText = vbCrLf & vbCrLf
        ' Title is the shared application title, so the heading matches the one used by the
        ' message boxes.
        CompanyText = CompanyText & Title & " PC SOFTWARE"
        CompanyText = CompanyText & vbCrLf & vbCrLf & "This software is automatically updated with an internet connection."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Copyright 2008-2021"
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Example Devices Inc."
        CompanyText = CompanyText & vbCrLf & "100 Sample Road Ste. 1"
        CompanyText = CompanyText & vbCrLf & "Springfield, ST  00000"
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "www.chargers.example"

        ' Sets the window caption here because VersionWin is a shared form instance that may
        ' already be open from an earlier click.
        VersionWin.Text = "About Charge Control Software"
        CompanyText = CompanyText & vbCrLf
        ' Each history entry below is preceded by a blank line, so entries stay separated when the
        ' centered text wraps.
        CompanyText = CompanyText & vbCrLf & "**************** PC SOFTWARE VERSION HISTORY ****************"
        CompanyText = CompanyText & vbCrLf & "Version 1.19 (Mar-7-2021) - Firmware update."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.18 (Feb-19-20) - Increased data file size 10x."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.17 (Dec-10-18) - Added LTO Chemistry."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.16 (May-12-16) - Re-compiled and re-published."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.15 (Dec-12-15) - A123/LiFE start balance increased to 3.5V.  Changed AGM preset."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.14 (Dec-15-14) - Added LiHV Chemistry."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.13 (Jan-31-14) - Added an option to disable data file compression."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.11 (9-12-13) - Increased A123 max timeout."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.11 (10-10-12) - Allowed higher safety charge voltage diff. for A123."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.10 (4-18-12) - Fixed Amp hour indication for parallel packs."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.09 (8-16-11) - Added charge summary screen in place of balancer screen (LCD).  Mah IN/OUT are on different lines.  Added A123 supply battery choices.  Added High Power Accurate to the preset library."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.07 (4-27-11) - Added parallel packs to the preset parameters."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.06 (4-13-11) - Disabling Low Volt Restore restricted to OEM."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.05 (12-9-10) - Added XH compatibility and network disable."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.04 (11-8-10) - Added ixtaro warning."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.03 (9-30-10) - Added supply volts/amps graphs."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.02 (9-24-10) - First public release of V2."
        CompanyText = CompanyText & vbCrLf
        CompanyText = CompanyText & vbCrLf & "Version 1.00 (4-29-10) - Alpha release"
        ' Replaces the whole text each time, so repeated clicks do not duplicate the history.
        VersionWin.List.Text = CompanyText
        ' Centers every line, including the history entries.
        VersionWin.List.TextAlign = HorizontalAlignment.Center
        ' Show followed by BringToFront brings an already open VersionWin back in front of the
        ' main form instead of leaving it hidden behind it.
        VersionWin.Show()
        VersionWin.BringToFront()
        ' Puts the caret at the start with nothing selected, so the text is not shown highlighted
        ' and the view starts at the top.
        VersionWin.List.Select(0, 0)
    End Sub

    ''' <summary>
    ''' Refreshes the current preset fully and then saves checksums for all presets, timing the
    ''' whole operation for the log.
    ''' </summary>
    Public Sub UpdateAllPresets()
        Dim MyTimer As New Stopwatch


        MyTimer.Start()


        ' ForceUpdate is needed here because the new preset equals PresetSelected, and without it
        ' ChangePreset would do nothing. Forcing also refreshes the preset names and repopulates
        ' the details.
        ChangePreset(PresetSelected, True)
        ' Runs after ChangePreset has saved the current preset's checksum, so the checksum pass
        ' sees the state that was just refreshed.
        SaveAllChecksums()

        MyTimer.Stop()
        ' Logs the elapsed time in whole milliseconds between marker asterisks, for example
        ' "******UpdateAllPresets 42mS******".
        WriteLogBox("******UpdateAllPresets " & MyTimer.ElapsedMilliseconds.ToString & "mS******")
    End Sub

    ''' <summary>
    ''' Rebuilds the whole preset view for the current PresetSelected without changing it. LoadAll
    ''' is passed to UpdatePresetNames, and ShowPresetNow decides whether the preset is also
    ''' selected at the end.
    ''' </summary>
    Public Sub LoadAllPresets(ByVal LoadAll As Boolean, ByVal ShowPresetNow As Boolean)
        Dim MyTimer As New Stopwatch

        MyTimer.Start()

        ShowPresetNumber()
        ' Unlike ChangePreset, which refreshes names only when forced and always passes False,
        ' this call forwards the caller's LoadAll flag.
        UpdatePresetNames(PresetSelected, LoadAll)
        HilightSelectedPreset(PresetSelected)
        FilterPresetTabs()
        ' Details are populated before they are filtered, enabled and checked, and the later steps
        ' rely on this order.
        PopulatePresetDetails()
        ' Filtering here is called with True, whereas ChangePreset passes False.
        FilterPresetDetails(True)
        EnablePresetDetails()
        ' The error check runs after the details are enabled, so it sees the same state the user
        ' will see.
        CheckPresetErrors(PresetSelected, True)

        ' The properties tab is rebuilt only while AdvancedProperties is unchecked; hidden
        ' properties are removed either way.
        If AdvancedProperties.Checked = False Then SetupPropertiesTab()
        RemoveHiddenProperties()

        ' Selection comes last, after all filtering and error checks are done.
        If ShowPresetNow Then SelectPreset(PresetSelected)

        ' Clears any leftover text selection, so the view does not open with highlighted text.
        ClearSelectedText()

        MyTimer.Stop()
        WriteLogBox("******LoadAllPresets " & MyTimer.ElapsedMilliseconds.ToString & "mS******")
    End Sub

    ''' <summary>
    ''' Switches the displayed preset to NewPreset. It does work only when ForceUpdate is True, or
    ''' when the preset actually changes and SkipPresetDetails is False; otherwise it only logs its
    ''' timing.
    ''' </summary>
    Public Sub ChangePreset(ByVal NewPreset As Short, ByVal ForceUpdate As Boolean)
        Dim PresetChange As Boolean

        ' Taken before PresetSelected is overwritten, because the later steps need to know whether
        ' the number really changed.
        PresetChange = NewPreset <> PresetSelected

        Dim MyTimer As New Stopwatch
        MyTimer.Start()

        If ForceUpdate Or (NewPreset <> PresetSelected And SkipPresetDetails = False) Then

            ' These two steps still refer to the outgoing preset, so its errors are checked and
            ' its checksum saved before the view switches away from it.
            CheckPresetErrors(PresetSelected, True)
            SaveChecksum(PresetSelected, CalcPresetChecksum(PresetSelected, False))

            ' From here on every call works on the new preset.
            PresetSelected = NewPreset
            ShowPresetNumber()
            ' Names are reloaded only on a forced update; a plain switch keeps the existing names.
            If ForceUpdate Then UpdatePresetNames(PresetSelected, False)
            HilightSelectedPreset(PresetSelected)

            ' For example, going from preset 1 to 2 repopulates because PresetChange is True. A
            ' forced refresh of the same preset repopulates because ForceUpdate is True.
            If PresetChange Or ForceUpdate Then PopulatePresetDetails()
            FilterPresetDetails(False)
            EnablePresetDetails()
            ' On a forced refresh of the same preset this check is skipped, because that preset
            ' was already checked before the switch step.
            If PresetChange Then CheckPresetErrors(PresetSelected, True)

            ' The properties tab is rebuilt only when DetailsVisibleChanged is set, which avoids
            ' that work on ordinary switches.
            If DetailsVisibleChanged Then
                If AdvancedProperties.Checked = False Then SetupPropertiesTab()
                RemoveHiddenProperties()
            End If

            ' Clears text selection left over from the rebuilt controls.
            ClearSelectedText()

        End If

        ' Timing is logged even when nothing changed, so every call leaves one log line.
        MyTimer.Stop()
        WriteLogBox("******ChangePreset " & MyTimer.ElapsedMilliseconds.ToString & "mS******")
    End Sub

    ''' <summary>
    ''' Every control for preset 1 routes to ChangePreset(1, False). Entering and then clicking the
    ''' same control costs little, because the second call finds the preset unchanged and only logs.
    ''' </summary>
    Private Sub Preset1NameL1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1NameL1.Enter
        ChangePreset(1, False)
    End Sub

    Private Sub Preset1NameL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1NameL1.Click
        ChangePreset(1, False)
    End Sub

    Private Sub Preset1NameL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1NameL2.Click
        ChangePreset(1, False)
    End Sub

    Private Sub Preset1Chem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1Chem.Click
        ChangePreset(1, False)
    End Sub

    ''' <summary>
    ''' The show list reacts to both Enter and Click, so both keyboard focus and the mouse select
    ''' preset 1.
    ''' </summary>
    Private Sub Preset1ShowList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1ShowList.Enter
        ChangePreset(1, False)
    End Sub

    Private Sub Preset1ShowList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1ShowList.Click
        ChangePreset(1, False)
    End Sub

    ''' <summary>
    ''' The preset number label gives one more click target for the same preset.
    ''' </summary>
    Private Sub PresetNum1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PresetNum1.Click
        ChangePreset(1, False)
    End Sub

    ''' <summary>
    ''' Same wiring as preset 1, using number 2; only the number passed differs.
    ''' </summary>
    Private Sub Preset2NameL1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2NameL1.Enter
        ChangePreset(2, False)
    End Sub

    Private Sub Preset2NameL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2NameL1.Click
        ChangePreset(2, False)
    End Sub

    Private Sub Preset2NameL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2NameL2.Click
        ChangePreset(2, False)
    End Sub

    Private Sub Preset2Chem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2Chem.Click
        ChangePreset(2, False)
    End Sub

    Private Sub Preset2ShowList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2ShowList.Enter
        ChangePreset(2, False)
    End Sub

    Private Sub Preset2ShowList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2ShowList.Click
        ChangePreset(2, False)
    End Sub

    Private Sub PresetNum2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PresetNum2.Click
        ChangePreset(2, False)
    End Sub

    ''' <summary>
    ''' Same wiring as preset 1, using number 3.
    ''' </summary>
    Private Sub Preset3NameL1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3NameL1.Enter
        ChangePreset(3, False)
    End Sub

    Private Sub Preset3NameL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3NameL1.Click
        ChangePreset(3, False)
    End Sub

    Private Sub Preset3NameL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3NameL2.Click
        ChangePreset(3, False)
    End Sub

    Private Sub Preset3Chem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3Chem.Click
        ChangePreset(3, False)
    End Sub

    Private Sub Preset3ShowList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3ShowList.Enter
        ChangePreset(3, False)
    End Sub

    Private Sub Preset3ShowList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3ShowList.Click
        ChangePreset(3, False)
    End Sub

    Private Sub PresetNum3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PresetNum3.Click
        ChangePreset(3, False)
    End Sub

    ''' <summary>
    ''' Same wiring as preset 1, using number 4. Focus moving into this name field selects preset 4.
    ''' </summary>
    Private Sub Preset4NameL1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset4NameL1.Enter
        ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' A click after Enter on this field finds preset 4 already selected, so ChangePreset only
    ''' logs.
    ''' </summary>
    Private Sub Preset4NameL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset4NameL1.Click
        ChangePreset(4, False)
    End Sub

End Class
