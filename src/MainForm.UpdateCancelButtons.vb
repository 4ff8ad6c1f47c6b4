' Handles the charger editor's Update and Cancel buttons, per-key length limits on four preset
' name boxes, the advanced-properties toggle and oscillator calibration over the serial port. The
' shared OptionsChanged and PresetsChanged flags decide what Update writes to the charger and what
' Cancel restores. Cancel copies InitPresetData back into PresetData, and a successful preset send
' copies PresetData into InitPresetData. Calibration lowers the port's baud rate and sends a null
' character on every CalTimer tick.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.IO, System.Xml

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read right after CheckPresetErrors in SendPresetsToCharger; when True, the send is refused
    ''' and the Errors tab is shown.
    ''' </summary>
    Public Shared PresetErrors As Boolean

    Public Shared OptionsChanged As Boolean
    Public Shared PresetsChanged As Boolean
    Private LastPresetTab As Control

    ''' <summary>
    ''' With advanced properties and developer mode both on, a key is blocked once the trimmed text
    ''' is 28 or more characters, though Backspace still works. The non-short-circuit And evaluates
    ''' every operand.
    ''' </summary>
    Private Sub PresetT47NameL1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT47NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = ""
            WriteStatus("28 Characters Max")
        End If
        ' Records whether the length limit was in force for this keystroke.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub

    Private Sub PresetT48NameL1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT48NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = ""
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub

    Private Sub PresetT49NameL1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT49NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = ""
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub

    Private Sub PresetT50NameL1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT50NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Microsoft.VisualBasic.ChrW(Keys.Back) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = ""
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub

    ''' <summary>
    ''' Both buttons are disabled first. Each changed area is restored from its saved copy: options
    ''' are reloaded, and presets are copied back from InitPresetData before the tabs are rebuilt.
    ''' </summary>
    Private Sub CancelBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelBut.Click
        Dim Preset, Segment As Short

        UpdateBut.Enabled = False
        CancelBut.Enabled = False

        If OptionsChanged = True Then
            WriteStatus("Options Changes Canceled")
            UpdateOptions()
        End If

        If PresetsChanged = True Then
            WriteStatus("Presets Changes Canceled")
            For Preset = 0 To PStart(76) - 1
                For Segment = 0 To 15
                    PresetData(Preset, Segment) = InitPresetData(Preset, Segment)
                Next Segment
            Next Preset
            LoadAllPresets(True, True)
        End If
    End Sub

    ''' <summary>
    ''' Nothing is written unless Mode(0) is 0 or 99; any other value shows the charging message.
    ''' </summary>
    Private Sub UpdateBut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UpdateBut.Click
        Dim tries As Short

        UpdateBut.Enabled = False : CancelBut.Enabled = False

        Select Case True
            Case Mode(0) <> 0 And Mode(0) <> 99
                MsgBox("Charger cannot be updated while it is charging.", MsgBoxStyle.Critical, Title)
            Case Else
                'write the options info to the charger
                If OptionsChanged = True Then
                    SaveOptions()
                    ' Up to three attempts, with a 500 ms pause after each failure. If all three
                    ' fail, OptionsChanged stays True and presets are still sent.
                    For tries = 1 To 3
                        If SaveInfoSegmentC() = True Then
                            OptionsChanged = False
                            InfoErrorsFound = False
                            ' Only on success, a short pause before the preset write follows.
                            If PresetsChanged = True Then System.Threading.Thread.Sleep(500) 'a little pause to let the computer save data
                            Exit For
                        End If
                        System.Threading.Thread.Sleep(500)
                    Next tries
                End If

                'write any changed Presets to the charger
                If PresetsChanged = True Then SendPresetsToCharger()
        End Select
    End Sub

    ''' <summary>
    ''' Returns True only when SavePresetSegments succeeds. The result starts False, is set True on
    ''' refusal or before trying, is cleared on success and is negated at the end. With preset
    ''' errors, it goes False, True, then False. With a successful save, it goes True, False, then
    ''' True. After three failed saves, it stays True and is returned as False.
    ''' </summary>
    Public Function SendPresetsToCharger() As Boolean
        Dim Preset, Segment, tries As Short

        SendPresetsToCharger = False
        CheckPresetErrors(1, True)

        If PresetErrors = True Then
            SendPresetsToCharger = True
            ChargerTabs.SelectTab("TabErrors")
            ErrorBox.SelectionLength = 0
            MsgBox("Cannot update the Presets to the" & Title & "." & vbCrLf & vbCrLf &
                   "Please fix the Preset Errors First.", MsgBoxStyle.Critical, Title)
        Else
            UpdateAllPresets()
            'send the changes to the charger here
            SendPresetsToCharger = True
            ' Each try waits 50 ms before writing and 500 ms more after a failure.
            For tries = 1 To 3
                System.Threading.Thread.Sleep(50)
                If SavePresetSegments() = True Then
                    PresetsChanged = False
                    PresetCRCErrorsFound = False
                    SegmentCRCErrorsFound = False
                    SendPresetsToCharger = False
                    For Preset = 0 To PStart(76)
                        For Segment = 0 To 15
                            ' The sent data becomes the new baseline, so a later Cancel restores
                            ' to it.
                            InitPresetData(Preset, Segment) = PresetData(Preset, Segment)
                        Next Segment
                    Next Preset
                    Exit For
                Else
                    System.Threading.Thread.Sleep(500)
                End If
            Next tries
        End If

        SendPresetsToCharger = Not SendPresetsToCharger
        Exit Function
    End Function

    ''' <summary>
    ''' Ignored until startup finishes. The checkbox stays disabled while the presets reload, the
    ''' choice is saved with SaveSetting, and the previously selected preset tab is reselected if it
    ''' still exists.
    ''' </summary>
    Private Sub AdvancedProperties_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AdvancedProperties.CheckedChanged
        If StartupDone = True Then
            AdvancedProperties.Enabled = False
            WriteStatus("Updating Preset Properties ...")
            PresetStatusSec = 0
            If AdvancedProperties.Checked = True Then
                SaveSetting(RegTitle, "config", "View Advanced Properties", "True")
            Else
                SaveSetting(RegTitle, "config", "View Advanced Properties", "False")
            End If
            LoadAllPresets(True, True)
            If PresetTabs.Contains(LastPresetTab) Then PresetTabs.SelectTab(LastPresetTab)
            AdvancedProperties.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checked switches the port to 1200 baud and starts the null-character timer; unchecked goes
    ''' back to 19200 baud and stops it.
    ''' </summary>
    Private Sub CalOscillator_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalOscillator.CheckedChanged
        If CalOscillator.Checked = True Then
            SerialPort1.BaudRate = 1200
            CalTimer.Enabled = True
        Else
            SerialPort1.BaudRate = 19200
            CalTimer.Enabled = False
        End If
    End Sub

    Private Sub CalTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalTimer.Tick
        ' Write failures, such as a closed port, are ignored so the timer keeps ticking.
        Try
            SerialPort1.Write(vbNullChar)
        Catch ex As Exception

        End Try
    End Sub

End Class
