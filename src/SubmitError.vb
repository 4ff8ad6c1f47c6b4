Public Class SubmitError
    Public Busy As Boolean = False
    Public IDNum As Long
    Public SlaveNum As Short
    Public NewError As Boolean = True
    Public MemoryDump(0 To 511) As Byte
    Public PresetsDump(0 To 7679) As Byte
    Public EEPROMDump(0 To 191) As Byte
    Public TempError As String = Environment.CurrentDirectory & "\Errors.xml"
    Public UnCompressedError As String = Environment.CurrentDirectory & "\UnCompressedErrors.xml"
    Public TempGraph As String = Environment.CurrentDirectory & "\ErrorGraph.xml"
    Public ErrorLogURL As String = "ftp://ftp.example/applications/PowerLab_8v2_Errors/"
    Public ErrorGraphURL As String = "ftp://ftp.example/applications/PowerLab_8v2_Errors/Graphs/"
    Public WebUsername As String = "ftpuser"          'for webaccess
    Public WebPassword As String = "FTP_UPLOAD_PASSWORD"           'for webaccess
    Public WebTimeout As Integer = 5000 '5 seconds.

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SubmitError_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Leaving the report ends the core dump view, so logging and graphing resume.
        ShowCoreDump.Checked = False
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A new report (NewError) takes a new ID and the dumps read from charger SlaveNum: the memory
    ''' dump, all presets as sent by WrtP (low byte first) and EEPROM words 0-95 as read by PrsI
    ''' (high byte first). Then the boxes are refreshed for the report.
    ''' </summary>
    Public Sub UpdateAll()
        Dim i, b As Integer

        If NewError Then
            IDNum = MainForm.RandomIDNum()
            For i = 0 To 511
                MemoryDump(i) = MainForm.MemoryDump(i, 0)
            Next
            For i = 0 To 3839
                PresetsDump(i * 2) = 0
                PresetsDump(i * 2 + 1) = 0
                For b = 0 To 7
                    If MainForm.PresetData(i, b) Then PresetsDump(i * 2) = PresetsDump(i * 2) + 2 ^ b
                    If MainForm.PresetData(i, b + 8) Then PresetsDump(i * 2 + 1) = PresetsDump(i * 2 + 1) + 2 ^ b
                Next
            Next
            For i = 0 To 95
                EEPROMDump(i * 2) = MainForm.EEPROMmsb(i)
                EEPROMDump(i * 2 + 1) = MainForm.EEPROMlsb(i)
            Next
            UserNameBox.Text = GetSetting(MainForm.RegTitle, "config", "UserName", "")
            ContactInfoBox.Text = ""
            DescriptionBox.Text = ""
            BrandBox.Text = ""
            PossibleCauseBox.Text = ""
            ResolutionBox.Text = ""
            GraphAttached.Checked = MainForm.DataSetRenrafen.Data.Rows.Count > 0
            ErrorOUT.Text = "SAFETY CODE " & Format(MainForm.ErrorCode(SlaveNum), "0") & ":  " & MainForm.ErrorTXT(MainForm.ErrorCode(SlaveNum), SlaveNum)
        ElseIf MainForm.DataSetLog.ErrorLog.Rows.Contains(IDNum) Then
            Dim Record As DataSetLog.ErrorLogRow = MainForm.DataSetLog.ErrorLog.Rows.Find(IDNum)
            ErrorOUT.Text = "SAFETY CODE " & Format(Record.ErrorNum, "0") & ":  " & Record.ErrorText
        Else
            ErrorOUT.Text = ""
        End If

        IDNumOUT.Text = Format(IDNum, "000000000")
        ' Only a new report can attach the loaded graph; a saved one can show its graph.
        GraphAttached.Enabled = NewError
        ViewGraphBut.Enabled = GraphAttached.Checked And Not NewError
    End Sub

    ''' <summary>
    ''' Core dump view: the report's memory dump is handed to MainForm as the status frame of
    ''' charger 0 (its first 147 bytes are the frame data that MSInBytes holds after a poll).
    ''' </summary>
    Public Sub GetTelemetry()
        Dim w As Integer
        For w = 0 To 146
            MainForm.MSInBytes(0, w) = MemoryDump(w)
        Next
    End Sub

    ''' <summary>
    ''' Core dump view: the report's EEPROM words 0-95 replace the options read from the charger.
    ''' </summary>
    Public Sub GetEEPROM()
        Dim i As Integer
        For i = 0 To 95
            MainForm.EEPROMmsb(i) = EEPROMDump(i * 2)
            MainForm.EEPROMlsb(i) = EEPROMDump(i * 2 + 1)
            MainForm.EEPROM(i) = EEPROMDump(i * 2) * 256 + EEPROMDump(i * 2 + 1)
        Next
    End Sub

    Private Sub CancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBut.Click
        ShowCoreDump.Checked = False
        Me.Hide()
        MainForm.BringToFront()
    End Sub

    Private Sub ViewGraphBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewGraphBut.Click
        MainForm.ErrorGraph = True
        MainForm.DownloadGraphIDNum = IDNum
    End Sub

    ''' <summary>
    ''' Submit: saves the report (SaveReport) and uploads the file as ErrorLogURL + ID (nine digits)
    ''' + ".xml". A new report also queues the loaded graph for upload to ErrorGraphURL when
    ''' GraphAttached is checked, and clears the charger's log.
    ''' </summary>
    Private Sub SubmitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitBut.Click
        Dim ERROR1 As Boolean = False
        Dim AddRecord As Boolean

        Busy = True
        SubmitBut.Enabled = False
        Refresh()

        AddRecord = Not MainForm.DataSetLog.ErrorLog.Rows.Contains(IDNum)
        ERROR1 = Not SaveReport()

        'Upload
        If ERROR1 = False Then
            MainForm.WriteStatus("Uploading Safety Code...")
            MainForm.PresetStatusSec = 0
            Try
                My.Computer.Network.UploadFile(TempError, ErrorLogURL & Format(IDNum, "000000000") & ".xml", WebUsername, WebPassword, False, WebTimeout)

            Catch ex As Exception
                Try
                    MainForm.WriteStatus("Attempt 2: Uploading Safety Code...")
                    MainForm.PresetStatusSec = 0
                    My.Computer.Network.UploadFile(TempError, ErrorLogURL & Format(IDNum, "000000000") & ".xml", WebUsername, WebPassword, False, WebTimeout)

                Catch ex2 As Exception
                    ERROR1 = True
                    MsgBox(ex2.Message & vbNewLine & vbNewLine & "Please check the internet connection.", MsgBoxStyle.OkOnly, Title:=MainForm.Title)
                End Try
            End Try
        End If

        If ERROR1 = False Then
            If AddRecord Then
                ' The timer uploads the graph to ErrorGraphURL under the same ID.
                If GraphAttached.Checked And MainForm.DataSetRenrafen.Data.Rows.Count > 0 Then
                    MainForm.ErrorGraph = True
                    MainForm.UploadGraphIDNum = IDNum
                End If
                ' The log is sent, so it is cleared on the charger and the prompt does not return.
                If NewError Then
                    MainForm.DeleteErrorLog(SlaveNum) = True
                    MainForm.DeleteLogCNT(SlaveNum) = 0
                End If
            End If
            NewError = False
            ShowCoreDump.Checked = False
            Me.Hide()
            MainForm.BringToFront()
            MsgBox("Safety Code Successfully Uploaded!", MsgBoxStyle.OkOnly, Title:=MainForm.Title)
        Else
            Me.Show()
        End If
        SubmitBut.Enabled = True
        Busy = False
    End Sub

    ''' <summary>
    ''' Saves the boxes into the ErrorLog row IDNum, adding the row (with the dumps and the safety
    ''' code of charger SlaveNum) when it is not there, and writes that row alone to TempError.
    ''' False when the row or the file could not be written.
    ''' </summary>
    Public Function SaveReport() As Boolean
        Dim ERROR1 As Boolean = False
        Dim AddRecord As Boolean = False
        Dim CurrentRecord As DataSetLog.ErrorLogRow = Nothing

        Try
            If MainForm.DataSetLog.ErrorLog.Rows.Contains(IDNum) Then
                CurrentRecord = MainForm.DataSetLog.ErrorLog.Rows.Find(IDNum)
            Else
                AddRecord = True
                CurrentRecord = MainForm.DataSetLog.ErrorLog.NewRow()
                CurrentRecord.IDNum = IDNum
                CurrentRecord.DateTime = Date.Now
                ' Firmware version is stored times 100, so 336 becomes 3.36.
                CurrentRecord.Firmware = Math.Round(MainForm.FirmVersion(SlaveNum) / 100, 2)
                CurrentRecord.SerialNumber = 0
                CurrentRecord.ErrorNum = MainForm.ErrorCode(SlaveNum)
                CurrentRecord.ErrorText = MainForm.ErrorTXT(MainForm.ErrorCode(SlaveNum), SlaveNum)
                CurrentRecord.ErrorCNT = 0
                CurrentRecord.SaveCNT = 0
                CurrentRecord.Mode = MainForm.Mode(SlaveNum)
                CurrentRecord.PresetNum = MainForm.Preset(SlaveNum)
                CurrentRecord.Preset = MainForm.PresetNameL1Text(MainForm.Preset(SlaveNum))
                CurrentRecord.LCD = RemoveSpaces(MainForm.PresetChem4(MainForm.Preset(SlaveNum)) & MainForm.PresetNameL1Text(MainForm.Preset(SlaveNum))) & vbNewLine & MainForm.PresetNameL2AutoText(MainForm.Preset(SlaveNum))
                CurrentRecord.Chem = MainForm.LoadChemistryText(MainForm.Preset(SlaveNum))
                CurrentRecord.Running = MainForm.Mode(SlaveNum) = 6 Or MainForm.Mode(SlaveNum) = 7 Or MainForm.Mode(SlaveNum) = 8 Or MainForm.Mode(SlaveNum) = 9 Or MainForm.Mode(SlaveNum) = 11
                CurrentRecord.IgnoreError = False
                CurrentRecord("Delete") = False
                CurrentRecord.MemoryDump = MemoryDump.Clone()
                CurrentRecord.PresetsDump = PresetsDump.Clone()
                CurrentRecord.FlashDump = EEPROMDump.Clone()
            End If
            CurrentRecord.UserName = Trim(UserNameBox.Text)
            CurrentRecord.ContactInfo = Trim(ContactInfoBox.Text)
            CurrentRecord.Comments = Trim(DescriptionBox.Text)
            CurrentRecord.BrandName = Trim(BrandBox.Text)
            CurrentRecord.PossibleCause = Trim(PossibleCauseBox.Text)
            CurrentRecord.Resolution = Trim(ResolutionBox.Text)
            CurrentRecord.HasGraph = GraphAttached.Checked
            If AddRecord Then MainForm.DataSetLog.ErrorLog.Rows.Add(CurrentRecord)
            MainForm.DataSetLog.ErrorLog.AcceptChanges()
        Catch ex As Exception
            ERROR1 = True
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title:=MainForm.Title)
        End Try

        ' The file holds this record only; the other records wait in ErrorLog2 meanwhile.
        If ERROR1 = False Then
            MainForm.DataSetLog.ErrorLog2.Clear()
            MainForm.DataSetLog.ErrorLog2.AcceptChanges()
            For Each row As DataSetLog.ErrorLogRow In MainForm.DataSetLog.ErrorLog
                MainForm.DataSetLog.ErrorLog2.ImportRow(row)
            Next
            Try
                IO.File.Delete(TempError)
            Catch ex As Exception

            End Try

            MainForm.DataSetLog.ErrorLog.Clear()
            MainForm.DataSetLog.ErrorLog.AcceptChanges()

            Try
                MainForm.DataSetLog.ErrorLog.ImportRow(MainForm.DataSetLog.ErrorLog2.Rows.Find(IDNum))
                MainForm.DataSetLog.ErrorLog.AcceptChanges()
                MainForm.DataSetLog.ErrorLog.WriteXml(TempError)
            Catch ex As Exception
                ERROR1 = True
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Title:=MainForm.Title)
            End Try

            For Each row As DataSetLog.ErrorLog2Row In MainForm.DataSetLog.ErrorLog2
                If MainForm.DataSetLog.ErrorLog.Rows.Contains(row.IDNum) = False Then
                    MainForm.DataSetLog.ErrorLog.ImportRow(row)
                End If
            Next
            MainForm.DataSetLog.ErrorLog.AcceptChanges()
            MainForm.DataSetLog.ErrorLog2.Clear()
            MainForm.DataSetLog.ErrorLog2.AcceptChanges()
        End If

        Return Not ERROR1
    End Function
End Class
