''' <summary>
''' A dialog that shows one web-shared charger preset, keyed by CRC32, and acts on it through the
''' shared MainForm state. Saving edits the tested-by and description fields, uploads that single
''' row as an XML file, and then restores the full preset table. Deleting and graph downloads only
''' check permissions or state and set request fields on MainForm. Copying validates the preset's
''' bytes and writes them into the selected preset slot. Closing or cancelling only hides the form,
''' so it keeps its field values between uses.
''' </summary>
Public Class WebEdit
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Key of this preset. It is used to find the row in both web preset tables, as the uploaded
    ''' file name, and as the ID passed to MainForm for delete and graph requests.
    ''' </summary>
    Public CRC32 As Long
    Public TestedBy As String
    Public Description As String
    Public LCD1 As String
    Public LCD2 As String
    ''' <summary>
    ''' Raw preset bytes (indices 0 to 101) that are handed to MainForm.LoadBytesToTemp when the
    ''' preset is copied.
    ''' </summary>
    Public PresetData(101) As Byte
    Public DownloadGraphName As String

    Private Sub START_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user-initiated close is cancelled, but every close path hides the form.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBut.Click
        Me.Hide()
        MainForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Save works by swapping tables. All rows are backed up to WebPresets2, WebPresets is cut down
    ''' to the edited row, that row is written to TempPreset and uploaded, and on success the full
    ''' set is moved back. ErrFlag makes each later stage skip once any stage fails.
    ''' </summary>
    Private Sub SaveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBut.Click
        Dim ErrFlag As Boolean = False
        Dim OndisplayedMessage As Boolean = False

        Dim RowWebPresets As DataSetWeb.WebPresetsRow = Nothing
        Dim RowWebPresets2 As DataSetWeb.WebPresets2Row = Nothing

        SaveBut.Enabled = False

        ' CRC32 must be the primary key of WebPresets for Contains and Find to work.
        If MainForm.DataSetWeb.WebPresets.Rows.Contains(CRC32) Then
            RowWebPresets = MainForm.DataSetWeb.WebPresets.Rows.Find(CRC32)
            RowWebPresets.TestedBy = Trim(TestedByBox.Text)
            TestedBy = Trim(TestedByBox.Text)
            RowWebPresets.Description = Trim(DescriptionBox.Text)
            Description = Trim(DescriptionBox.Text)
        Else
            ErrFlag = True
            MsgBox("Could not find the row in WebPresets.", MsgBoxStyle.Information, MainForm.Title)
        End If

        If Not ErrFlag Then
            ' AcceptChanges after Clear drops the deleted-row records, so the imported rows are
            ' the only content and carry no pending deletions.
            MainForm.DataSetWeb.WebPresets2.Clear()
            MainForm.DataSetWeb.WebPresets2.AcceptChanges()
            For Each RowWebPresets In MainForm.DataSetWeb.WebPresets
                'moves data to the backup table incase there is no link
                MainForm.DataSetWeb.WebPresets2.ImportRow(RowWebPresets)
            Next
            ' From here until the restore step, WebPresets is empty. If a later step fails, it
            ' holds at most the edited row, while WebPresets2 keeps the full copy.
            MainForm.DataSetWeb.WebPresets.Clear()
            MainForm.DataSetWeb.WebPresets.AcceptChanges()
        End If

        If Not ErrFlag Then
            ' The edited row is looked up again in the backup, because WebPresets was just
            ' cleared.
            If MainForm.DataSetWeb.WebPresets2.Rows.Contains(CRC32) Then
                RowWebPresets2 = MainForm.DataSetWeb.WebPresets2.Rows.Find(CRC32)
            Else
                ErrFlag = True
                MsgBox("Could not find the row in WebPresets2.", MsgBoxStyle.Information, MainForm.Title)
            End If
        End If

        If Not ErrFlag Then
            MainForm.DataSetWeb.WebPresets.ImportRow(RowWebPresets2)
        End If

        If Not ErrFlag Then
            Try
                ' Removes any old temp file first. A missing file or a failed delete is ignored.
                System.IO.File.Delete(MainForm.WebSubmitWin.TempPreset)
            Catch ex As Exception
            End Try

            Try
                MainForm.DataSetWeb.WebPresets.AcceptChanges()
                ' The XML written here contains only the single re-imported row.
                MainForm.DataSetWeb.WebPresets.WriteXml(MainForm.WebSubmitWin.TempPreset)
            Catch ex As Exception
                ErrFlag = True
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, MainForm.Title)
            End Try
        End If

        ' WebTimeout is in milliseconds. For example, 30000 / 1000 formats as "30". This status is
        ' written even when an earlier step failed.
        MainForm.WriteStatus("Logging IN may take up to " & Format(MainForm.WebSubmitWin.WebTimeout / 1000, "0") & " seconds.")
        MainForm.PresetStatusSec = 0

        If Not ErrFlag Then
            Try
                ' The file name is the decimal CRC32 plus ".xml", for example 123456 gives
                ' "123456.xml". After a failure the upload is retried exactly once, and only the
                ' second failure is reported.
                My.Computer.Network.UploadFile(MainForm.WebSubmitWin.TempPreset, MainForm.WebSubmitWin.EnglishPresetURL & Format(CRC32, "0") & ".xml", MainForm.WebSubmitWin.WebUsername, MainForm.WebSubmitWin.WebPassword, False, MainForm.WebSubmitWin.WebTimeout)
            Catch ex As Exception
                Try
                    My.Computer.Network.UploadFile(MainForm.WebSubmitWin.TempPreset, MainForm.WebSubmitWin.EnglishPresetURL & Format(CRC32, "0") & ".xml", MainForm.WebSubmitWin.WebUsername, MainForm.WebSubmitWin.WebPassword, False, MainForm.WebSubmitWin.WebTimeout)
                Catch ex2 As Exception
                    ErrFlag = True
                    MsgBox(ex2.Message & vbNewLine & vbNewLine & "Please check the internet connection.", MsgBoxStyle.OkOnly, MainForm.Title)
                End Try
            End Try
        End If

        If Not ErrFlag Then
            ' Runs only after a successful upload. It refills WebPresets from the backup and
            ' empties WebPresets2.
            MainForm.DataSetWeb.WebPresets.Clear()
            MainForm.DataSetWeb.WebPresets.AcceptChanges()

            'moves data from 2 to 1 incase there is link
            For Each RowWebPresets2 In MainForm.DataSetWeb.WebPresets2
                MainForm.DataSetWeb.WebPresets.ImportRow(RowWebPresets2)
            Next
            MainForm.DataSetWeb.WebPresets2.Clear()
            MainForm.DataSetWeb.WebPresets2.AcceptChanges()
        End If

        ' Called in every case, with ErrFlag telling MainForm whether the save failed.
        MainForm.SaveAllWeb(ErrFlag)

        If Not ErrFlag Then
            ' On failure the form stays open, but SaveBut remains disabled.
            Me.Hide()
            MainForm.BringToFront()
        End If
    End Sub

    Private Sub DeleteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBut.Click

        ' Unless developer mode is on, only the user whose stored UserName matches the preset's
        ' creator may delete it.
        If Not MainForm.ShowWebDeveloper And UserNameOUT.Text <> GetSetting("CHGM8 Viewer", "config", "UserName", "") Then
            MsgBox("Permission is needed to delete a preset that you didn't create.", MsgBoxStyle.Information, MainForm.Title)
            Exit Sub
        End If

        ' A non-empty TestedBy marks a factory-tested preset, which non-developers cannot delete.
        If Not MainForm.ShowWebDeveloper And TestedByBox.Text <> "" Then
            MsgBox("Can not delete factory tested presets.", MsgBoxStyle.Information, MainForm.Title)
            Exit Sub
        End If

        If MsgBox("Delete this preset from the web server?", MsgBoxStyle.YesNoCancel, MainForm.Title) = vbYes Then
            ' Only records the deletion request in MainForm.DeleteIDNum. The form stays visible.
            MainForm.DeleteIDNum = CRC32
            MainForm.BringToFront()
        End If
    End Sub

    Private Sub CopyPresetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPresetBut.Click
        Dim SafetyMessage As String
        Dim CellNum As Int16, ByteNum As Int16
        Dim PresetBad As Boolean = False

        Dim SPt2 As Int16

        ' A locked target slot blocks the copy unless both AdvancedProperties and ShowDeveloper
        ' are set.
        If (MainForm.LoadLockPresetVal(MainForm.PresetSelected) And Not (MainForm.AdvancedProperties.Checked And MainForm.ShowDeveloper)) Then
            MsgBox("Cannot edit or change a Locked Preset.", MsgBoxStyle.Information, MainForm.Title)
            Exit Sub
        End If

        ' The preset's charger name must equal MainForm.Title exactly.
        If ChargerOUT.Text <> MainForm.Title Then
            MsgBox("This preset will only run on the " & ChargerOUT.Text & vbNewLine & vbNewLine & "It can not be copied to the " & MainForm.Title & ".", MsgBoxStyle.Information, MainForm.Title)
            Exit Sub
        End If

        ' Untested presets need an extra explicit Yes. Any other answer sets PresetBad and skips
        ' the copy.
        If Trim(TestedByBox.Text) = "" Then
            SafetyMessage = "WARNING!  THIS PRESET HAS NOT BEEN FACTORY TESTED."
            SafetyMessage = SafetyMessage & vbNewLine & vbNewLine & "The PC software has automatically tested it for safety.  However, ZENVIVIA cannot anticipate every possible combination of settings that users will submit.  Just because this preset has passed the automatic PC based safety test, it doesn't mean that the preset is safe."
            SafetyMessage = SafetyMessage & "  Use this preset at your own risk!!!"
            SafetyMessage = SafetyMessage & "  You are probably already aware that ALL BATTERIES CAN CATCH ON FIRE. "
            SafetyMessage = SafetyMessage & "  Please charge on a non flammable area.  CHARGE AT YOUR OWN RISK!!!"
            SafetyMessage = SafetyMessage & vbNewLine & vbNewLine & "Most of all:  NEVER CHARGE UNATTENDED!"

            SafetyMessage = SafetyMessage & vbNewLine & vbNewLine & "Do you still want to copy this preset to your " & MainForm.Title & "?"
            If MsgBox(SafetyMessage, MsgBoxStyle.YesNoCancel, MainForm.Title) <> vbYes Then
                PresetBad = True
            End If
        End If

        If Not PresetBad Then
            SafetyMessage = "Copy  """ & Trim(LCD1)
            SafetyMessage = SafetyMessage & """ to " & MainForm.PresetNumText2(MainForm.PresetSelected) & "?"
            If MsgBox(SafetyMessage, MsgBoxStyle.YesNoCancel, MainForm.Title) = vbYes Then
                ' LoadBytesToTemp fills MainForm.PresetTemp from PresetData. A False result means
                ' the bytes could not be read.
                If MainForm.LoadBytesToTemp(PresetData, 1) Then
                    Dim PresetIsValid As Boolean = True
                    ' PresetIsValid is always True, so a False checksum result shows the error,
                    ' and a True result takes the copy branch.
                    If PresetIsValid <> MainForm.ValidPresetChecksum(1, True) Then
                        MsgBox("The preset checksum does not add up." & vbNewLine & "Could not load preset from the Web", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, MainForm.Title)
                    ElseIf PresetIsValid Then
                        SPt2 = PStart(MainForm.PresetSelected)
                        ' Copies 51 bytes for each of 16 cells, starting at the slot's PStart
                        ' offset. For example, a start of 102 writes bytes 102 to 152 from
                        ' PresetTemp bytes 0 to 50.
                        For ByteNum = SPt2 To (SPt2 + 50)
                            For CellNum = 0 To 15
                                MainForm.PresetData(ByteNum, CellNum) = MainForm.PresetTemp(ByteNum - SPt2, CellNum)
                            Next
                        Next

                        ' Reloads all presets so that the main window reflects the changed
                        ' PresetData.
                        MainForm.LoadAllPresets(False, False)

                        MainForm.WriteStatus(MainForm.PresetNumText2(MainForm.PresetSelected) & " Loaded")
                        MainForm.ChargerTabs.SelectTab("TabPresets")
                        MainForm.BringToFront()
                    End If
                Else
                    MsgBox("The Web Preset did not read correctly." & vbNewLine & "It may be corrupted.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, MainForm.Title)
                End If
            End If
        End If
    End Sub

    Private Sub ShowGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowGraphBut.Click
        MainForm.GraphsWin.CheckCellVolts()
        Call DownloadGraphNow()
    End Sub

    Private Sub ShowStatisticsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStatisticsBut.Click
        MainForm.GraphsWin.CheckStatistics()
        Call DownloadGraphNow()
    End Sub

    Private Sub DownloadGraphNow()
        ' Charging is assumed when the no-data counter is still below its limit and Mode(0) is
        ' non-zero.
        If MainForm.NoDataCNT < MainForm.NoDataMAX And MainForm.Mode(0) <> 0 Then
            MsgBox("Do not download graphs while the " & MainForm.Title & " is charging.", MsgBoxStyle.Information, MainForm.Title)
            Exit Sub
        End If

        ' Unsaved graph data from an earlier download is saved first, and the method stops there,
        ' so the user has to click again to download.
        If MainForm.DataSetRenrafen.Data.Rows.Count > 0 And MainForm.DataSetRenrafen.HasChanges And MainForm.DownloadedIDNum <> 0 Then
            MainForm.SaveFile()
            Exit Sub
        End If

        ' If this preset's graph is already loaded, it is only shown, with no new download.
        If MainForm.DownloadedIDNum = CRC32 Then
            MainForm.GraphsWin.Show()
            MainForm.GraphsWin.WindowState = FormWindowState.Normal
            MainForm.GraphsWin.ShowGraphs()
            MainForm.GraphsWin.BringToFront()
            Exit Sub
        End If

        MainForm.ErrorGraph = False
        ' These fields form a request that MainForm acts on. This method does not download
        ' anything itself.
        MainForm.DownloadGraphIDNum = CRC32
        MainForm.WebGraph = True
        MainForm.DownloadGraphName = DownloadGraphName
        MainForm.BringToFront()
    End Sub

    Private Sub LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ManLinkLabel.LinkClicked
        Try
            ' Any failure while opening the link is swallowed silently.
            OpenWebLink(Me.ManLinkLabel.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DistLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DistLinkLabel.LinkClicked
        Try
            OpenWebLink(Me.DistLinkLabel.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenWebLink(ByVal Link As String)
        Dim LinkUri As Uri = Nothing
        If Not Uri.TryCreate(Trim(Link), UriKind.Absolute, LinkUri) Then
            Uri.TryCreate("http://" & Trim(Link), UriKind.Absolute, LinkUri)
        End If
        ' Only http and https URIs are launched. File, mailto and other schemes are ignored.
        If LinkUri IsNot Nothing AndAlso (LinkUri.Scheme = Uri.UriSchemeHttp OrElse LinkUri.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(LinkUri.AbsoluteUri)
        End If
    End Sub

End Class
