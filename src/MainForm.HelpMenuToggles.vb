' Opens the help PDF at a topic page, toggles two saved options, and shows a warning for a link
' label. The four help handlers launch the external reader on the shared helpfile and differ only
' in page number. On failure, each shows an informational box titled with Title. Each toggle
' handler flips its menu item, saves the new state under RegTitle's "config" section, and then
' calls GraphsWin.ShowGraphs.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Math
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Properties "
#End Region

#Region " Help "
    ''' <summary>
    ''' Starts the reader in a new window (/n); /a passes the quoted open parameters for page 45,
    ''' zoom and bookmarks pane. The quotes around helpfile keep a path with spaces as one argument.
    ''' </summary>
    Private Sub HelpFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpFirmware.Click
        Try
            Process.Start("AcroRd32.exe", "/n/a ""page=45&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub HelpOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpOptions.Click
        Try
            Process.Start("AcroRd32.exe", "/n/a ""page=47&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub HelpPresets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpPresets.Click
        Try
            Process.Start("AcroRd32.exe", "/n/a ""page=49&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    ''' <summary>
    ''' Same launch pattern as the other help handlers, at page 52.
    ''' </summary>
    Private Sub HelpErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpErrors.Click
        Try
            Process.Start("AcroRd32.exe", "/n/a ""page=52&zoom=100&navpanes=1&pagemode=Bookmarks"" """ & helpfile & """")
        Catch ex As Exception
            MsgBox("Acrobat viewer is required to view the help file,", MsgBoxStyle.Information, Title)
        End Try
    End Sub

    Private Sub DisableGraphing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableGraphing.Click
        ' The check state is flipped in code, and that new value is what gets persisted below.
        DisableGraphing.Checked = Not DisableGraphing.Checked

        If DisableGraphing.Checked = True Then
            ' SaveSetting stores the flag as the text "True" or "False", not as a Boolean.
            SaveSetting(RegTitle, "config", "Disable Graphing", "True")
            MsgBox("All Graphing will be disabled until this check box is unchecked.", MsgBoxStyle.Information, Title)
        Else
            SaveSetting(RegTitle, "config", "Disable Graphing", "False")
        End If

        ' Runs on both branches, only after the setting has been saved.
        GraphsWin.ShowGraphs()
    End Sub

    Private Sub DisableCompression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableCompression.Click
        ' Same toggle, save and refresh order as DisableGraphing, under its own "Disable
        ' Compression" key.
        DisableCompression.Checked = Not DisableCompression.Checked

        If DisableCompression.Checked = True Then
            SaveSetting(RegTitle, "config", "Disable Compression", "True")
            MsgBox("Data Files larger than 10,000 lines are allowed.", MsgBoxStyle.Information, Title)
        Else
            SaveSetting(RegTitle, "config", "Disable Compression", "False")
        End If

        GraphsWin.ShowGraphs()
    End Sub
#End Region

#Region " Fatboy Warning "

    Private Sub FatboyWarning_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FatboyWarning.LinkClicked
        ' The link click only shows this fixed advisory message and opens nothing.
        MsgBox("Please be advised, if you own the Turnigy FATBOY 8 charger, do not attempt to update the firmware of " & _
               " your device to Revolectrix PowerLab 8 firmware.  Attempting to do so will render the FATBOY 8 inoperable." & _
               "  The only way to recover the original firmware will be to run the Turnigy FATBOY 8 Firmware Update Utility.", _
               MsgBoxStyle.Information, Title)
    End Sub
#End Region
End Class
