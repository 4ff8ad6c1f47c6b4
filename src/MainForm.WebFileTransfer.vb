' Moves graphs and web preset listings between the local data sets and an FTP server, and fills
' the editor windows from rows clicked in the error, PC error and web preset grids.
' UploadErrorGraph writes DataSetRenrafen to XML, compresses it and passes it to UploadWebFile.
' DownloadErrorGraph calls DownloadWebFile, which first asks GetFileSize for the length, and then
' uncompresses the result and reads it back into DataSetRenrafen. The shared fields
' UploadGraphIDNum, DownloadGraphIDNum and DeleteIDNum carry the target ID into these routines,
' which zero them once used, and ErrorGraph picks the remote folder. WebBusy is raised while a
' transfer runs, and Timer1 is switched off around file and network work and then switched back
' on.
Option Explicit On

Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ID of the graph UploadErrorGraph sends; that routine copies it and resets it to zero before
    ''' doing anything else.
    ''' </summary>
    Public Shared UploadGraphIDNum As Long
    ''' <summary>
    ''' ID read and zeroed by DownloadErrorGraph; after a successful download it is copied into
    ''' DownloadedIDNum.
    ''' </summary>
    Public Shared DownloadGraphIDNum As Long
    ''' <summary>
    ''' When set, a successful upload also calls DownloadAllWeb(False); UploadErrorGraph clears it
    ''' on both its success and failure endings.
    ''' </summary>
    Public Shared UploadingWebGraph As Boolean
    ''' <summary>
    ''' File name copied into DFile after a successful graph download.
    ''' </summary>
    Public Shared DownloadGraphName As String
    ''' <summary>
    ''' Selects the remote folder for graph transfers: True uses SubmitWin.ErrorGraphURL and False
    ''' uses WebSubmitWin.EnglishGraphURL, for both upload and download.
    ''' </summary>
    Public Shared ErrorGraph As Boolean
    ''' <summary>
    ''' ID of the listing DeleteWebPreset removes; it names the remote preset file, the remote graph
    ''' file and the WebPresets row, and is reset to zero when that routine ends.
    ''' </summary>
    Public Shared DeleteIDNum As Long
    ''' <summary>
    ''' When True, ShowWebPreset shows and enables the delete and save buttons in WebEditWin and
    ''' makes its TestedBy and Description boxes editable.
    ''' </summary>
    Public Shared ShowWebDeveloper As Boolean

    '--------------------------------------------------
    'LibraryDirectory: List of graphs & presets    
    '--------------------------------------------------
    '--------------------------------------------------
    '--------------------------------------------------
    Private Sub DeleteWebPreset()
        ' Removes the web listing named by DeleteIDNum. It deletes the preset file and then the
        ' graph file, each with its own FTP DeleteFile request, then drops the row from WebPresets
        ' and runs SaveAllWeb. Only a failure of the first request stops the routine; the graph
        ' delete may fail without notice, so a listing with no graph file is still removed.
        Dim FtpRequest As System.Net.FtpWebRequest = Nothing
        Dim FtpResponse As System.Net.WebResponse = Nothing
        Dim FtpStream As IO.Stream = Nothing
        Dim FtpReader As IO.StringWriter = Nothing
        Dim Cancel As Boolean = False

        FtpResponse = Nothing
        FtpStream = Nothing

        WriteStatus("Deleting Web Preset...")
        PresetStatusSec = 0
        WebBusy = True

        Try
            ' The preset file name is the bare ID, so 1234 gives "1234.xml", while the graph name
            ' below pads to nine digits and gives "000001234.xml".
            FtpRequest = CType(WebRequest.Create(WebSubmitWin.EnglishPresetURL & Format(DeleteIDNum, "0") & ".xml"), FtpWebRequest)
            FtpRequest.Method = WebRequestMethods.Ftp.DeleteFile
            FtpRequest.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            ' FtpWebRequest.Timeout is in milliseconds; every request in this file uses the same
            ' sum of the shared web timeout and WebTimeoutLonger.
            FtpRequest.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
            FtpResponse = FtpRequest.GetResponse()
            FtpStream = FtpResponse.GetResponseStream()
        Catch ex As Exception
            ' Setting Cancel skips the graph delete and the table update, and leads to the second
            ' message further down.
            Cancel = True
            WebBusy = False
            MsgBox(ex.Message & vbCrLf & vbCrLf & "Please check the internet connection.", MsgBoxStyle.OkOnly, Title)
        End Try

        If Not Cancel Then
            Try
                FtpRequest = CType(WebRequest.Create(WebSubmitWin.EnglishGraphURL & Format(DeleteIDNum, "000000000") & ".xml"), FtpWebRequest)
                FtpRequest.Method = WebRequestMethods.Ftp.DeleteFile
                FtpRequest.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
                FtpRequest.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
                FtpResponse = FtpRequest.GetResponse()
                FtpStream = FtpResponse.GetResponseStream()
            Catch ex As Exception

            End Try
        End If

        ' Closes the stream and response of the last request that returned; any exception from
        ' closing, including when nothing was opened, is ignored.
        Try
            FtpStream.Close()
            FtpResponse.Close()
        Catch ex As Exception

        End Try

        If Cancel Then
            WebBusy = False
            MsgBox("Could not delete the web preset.", MsgBoxStyle.Information, Title)
        Else
            ' Find looks the row up by the WebPresets primary key. AcceptChanges commits the
            ' deletion so the row is gone rather than only marked deleted before SaveAllWeb runs.
            DataSetWeb.WebPresets.Rows.Find(DeleteIDNum).Delete()
            DataSetWeb.WebPresets.AcceptChanges()
            SaveAllWeb(Cancel)
            WebEditWin.Hide()
        End If

        ' Clears the pending ID on both endings so a later call cannot act on this listing again.
        DeleteIDNum = 0
        WebBusy = False

    End Sub
    '--------------------------------------------------
    Private Sub UploadErrorGraph()
        ' Writes DataSetRenrafen to XML, compresses it into TempGraph and uploads it under the ID taken
        ' from UploadGraphIDNum.
        Dim Cancel As Boolean = False
        ' The ID is taken into a local and the shared field is zeroed at once, so one queued ID
        ' drives a single upload attempt.
        Dim IDNum As Long = UploadGraphIDNum

        UploadGraphIDNum = 0
        WriteStatus("Uploading Graph...")
        PresetStatusSec = 0
        WebBusy = True

        'If the noted was change since last edit, set the .notes with the new info
        If DataSetRenrafen.Info.Rows.Count > 0 Then
            ' The notes are written back only when the trimmed box text differs from NotesTxt.
            ' DownloadErrorGraph fills the box with NotesTxt when a graph has no Info row, so
            ' placeholder text is not stored as notes.
            If Trim(GraphsWin.Notes.Text) <> GraphsWin.NotesTxt Then
                DataSetRenrafen.Info(0).Notes = Trim(GraphsWin.Notes.Text)
            End If
        End If

        Try
            ' Removes the previous uncompressed copy before WriteXml; a failure here, such as the
            ' file not existing, is ignored.
            File.Delete(UnCompressedGraph)
        Catch ex As Exception

        End Try

        Try
            ' Timer1 stays off during the write and is turned back on in both the success path and
            ' the Catch.
            Timer1.Enabled = False

            DataSetRenrafen.WriteXml(UnCompressedGraph)
            Timer1.Enabled = True
        Catch ex As Exception
            Timer1.Enabled = True
            Cancel = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        End Try

        If Not Cancel Then
            'Compress xml data
            Timer1.Enabled = False
            ' Cancel goes into CompressXML and is tested again right after, so a failed
            ' compression leaves TempGraph unsent.
            CompressXML(UnCompressedGraph, SubmitWin.TempGraph, Cancel)
            Timer1.Enabled = True
        End If

        If Not Cancel Then
            If ErrorGraph Then
                ' The remote name pads the ID to nine digits; ID 42 becomes "000000042.xml" in the
                ' folder ErrorGraph selects.
                Cancel = Not UploadWebFile(SubmitWin.ErrorGraphURL & Format(IDNum, "000000000") & ".xml", SubmitWin.TempGraph)
            Else
                Cancel = Not UploadWebFile(WebSubmitWin.EnglishGraphURL & Format(IDNum, "000000000") & ".xml", SubmitWin.TempGraph)
            End If
        End If

        If Not Cancel Then
            WriteStatus("Graph Uploaded to the Web")
            ' The flag is cleared before DownloadAllWeb(False) runs, so the listing refresh
            ' happens once per flagged upload.
            If UploadingWebGraph Then
                UploadingWebGraph = False
                DownloadAllWeb(False)
            End If
        Else
            UploadingWebGraph = False
            WriteStatus("Could not upload graph")
        End If

        ' Cleared here as well, because the status and refresh steps above run after UploadWebFile
        ' has already cleared it.
        WebBusy = False
    End Sub
    '--------------------------------------------------
    Public Function UploadWebFile(ByVal RFN As String, ByVal LFN As String) As Boolean
        ' Sends LFN to RFN over FTP in binary mode. Returns False if the local file is missing or
        ' a read, a write or the closing of the transfer throws. Timer1 and WebBusy are restored
        ' on every path that reaches the end.
        Timer1.Enabled = False
        WebBusy = True
        ' A missing local file sets Cancel before any request is built, so the function returns
        ' False without contacting the server.
        Dim Cancel As Boolean = Not File.Exists(LFN)
        Dim FtpStream As Stream = Nothing
        If Not Cancel Then
            Dim FtpRequest As FtpWebRequest = DirectCast(WebRequest.Create(RFN), FtpWebRequest)
            FtpRequest.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            ' KeepAlive False ends the control connection after this request. UseBinary sends the
            ' bytes unchanged, which the compressed TempGraph needs.
            FtpRequest.KeepAlive = False
            FtpRequest.UseBinary = True
            FtpRequest.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
            FtpRequest.Method = WebRequestMethods.Ftp.UploadFile

            'Create Stream for File
            ' The login happens here, so a refused login (a wrong password) fails the upload as a
            ' failed write does.
            Try
                FtpStream = FtpRequest.GetRequestStream()
            Catch ex As Exception
                Cancel = True
            End Try
        End If
        If Not Cancel Then
            Dim FtpFileStream As New FileStream(LFN, FileMode.Open, FileAccess.Read)

            ' Each pass reads up to 2048 bytes and writes exactly BytesRead of them, so the last
            ' short chunk is sent without padding.
            Dim FileInBytes As Byte() = New Byte(2047) {}
            Dim BytesRead As Integer = 0
            Dim StrTemp As String = ""
            Dim BytesDone As Long = 0
            Dim FileSize, DownloadAmount As Long
            FileSize = FtpFileStream.Length
            Dim SW As New Stopwatch
            SW.Reset()
            SW.Start()
            Do
                Try
                    ' Read returns 0 only at the end of the file; that pass writes zero bytes and
                    ' the loop condition then stops.
                    BytesRead = FtpFileStream.Read(FileInBytes, 0, 2048)
                    BytesDone = BytesDone + BytesRead
                    FtpStream.Write(FileInBytes, 0, BytesRead)
                Catch ex As Exception
                    Cancel = True
                    Exit Do
                End Try

                ' The status line refreshes at most about once a second. With a 100,000-byte file
                ' and 30,720 bytes sent, 69,280 / 1024 is about 67.66, shown as "68 KB".
                If SW.ElapsedMilliseconds > 1000 Then
                    SW.Reset()
                    SW.Start()
                    DownloadAmount = FileSize - BytesDone
                    StrTemp = "Uploading...  ( " & Format(DownloadAmount / 1024, "0 KB") & " Remain )"
                    WriteStatus(StrTemp)
                End If

            Loop While Not (BytesRead = 0)

            'Close Streams
            ' Closing ends the transfer; a server that refuses it then fails the upload.
            Try
                FtpStream.Close()
                FtpStream.Dispose()
            Catch ex As Exception
                Cancel = True
            End Try
            ' Errors from flushing or closing the local file do not change the result.
            Try
                FtpFileStream.Flush()
            Catch ex As Exception

            End Try
            Try
                FtpFileStream.Close()
            Catch ex As Exception

            End Try
        End If
        Timer1.Enabled = True
        WebBusy = False
        Return Not Cancel
    End Function
    '--------------------------------------------------
    Public Function GetFileSize(ByVal url As String) As Long
        'This is the function that gets the file size by URL.
        Dim fs As Long
        ' Asks the server for the file length with an FTP size request and returns the response's
        ' ContentLength. Any exception, such as a missing file or a refused login, yields -1;
        ' DownloadWebFile treats 0 or less as failure.
        Dim request As System.Net.FtpWebRequest = Nothing
        Dim response As System.Net.WebResponse = Nothing
        Try
            request = CType(WebRequest.Create(url), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.GetFileSize
            request.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            request.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
            response = request.GetResponse()
            fs = response.ContentLength
            response.Close()
            Return fs
        Catch ex As Exception
            Return -1
        End Try

    End Function
    '--------------------------------------------------
    Public Function DownloadWebFile(ByVal RFN As String, ByVal LFN As String) As Boolean
        ' Saves RFN to LFN. Returns False if the size request fails, the download is refused or a
        ' read or write throws.
        Timer1.Enabled = False
        WebBusy = True
        Dim Cancel As Boolean
        ' The length is fetched by a separate request first, so a missing file (-1) or an empty
        ' one (0) fails the download before LFN is touched.
        Dim BytesSize As Long = GetFileSize(RFN)
        Cancel = BytesSize <= 0

        If Not Cancel Then
            Dim FtpRequest As FtpWebRequest = DirectCast(WebRequest.Create(RFN), FtpWebRequest)
            FtpRequest.Credentials = New NetworkCredential(WebSubmitWin.WebUsername, WebSubmitWin.WebPassword)
            FtpRequest.KeepAlive = False
            FtpRequest.UseBinary = True

            FtpRequest.Timeout = WebSubmitWin.WebTimeout + WebTimeoutLonger
            FtpRequest.Method = WebRequestMethods.Ftp.DownloadFile

            ' The old local file is removed first; if that fails, FileMode.Create below still
            ' truncates it.
            If File.Exists(LFN) Then
                Try
                    File.Delete(LFN)
                Catch ex As Exception

                End Try

            End If

            ' A refused or dropped download fails it as a failed read does.
            Try
                Using Response As FtpWebResponse = CType(FtpRequest.GetResponse(), FtpWebResponse)
                    Using ResponseStream As Stream = Response.GetResponseStream()
                        Dim Size As String = CStr(Response.ContentLength)
                        Using FileStream As New FileStream(LFN, FileMode.Create)
                            ' Same 2048-byte chunking as the upload; only BytesRead bytes of each
                            ' chunk are written.
                            Dim FileInBytes As Byte() = New Byte(2047) {}
                            Dim BytesRead As Integer = 0
                            Dim StrTemp As String = ""
                            Dim DownloadAmount, BytesDone As Long
                            BytesDone = 0
                            Dim SW As New Stopwatch
                            SW.Reset()
                            SW.Start()
                            Do
                                Try
                                    BytesRead = ResponseStream.Read(FileInBytes, 0, FileInBytes.Length)
                                    BytesDone = BytesDone + BytesRead
                                    FileStream.Write(FileInBytes, 0, BytesRead)
                                Catch ex As Exception
                                    ' A failed read or write stops the loop, but the bytes already
                                    ' written stay in LFN; callers go by the return value.
                                    Cancel = True
                                    Exit Do
                                End Try

                                If SW.ElapsedMilliseconds > 1000 Then
                                    SW.Reset()
                                    SW.Start()
                                    ' The remaining amount is based on the size from GetFileSize;
                                    ' 50,000 bytes left shows as "49 KB".
                                    DownloadAmount = BytesSize - BytesDone
                                    StrTemp = "Downloading...  ( " & Format(DownloadAmount / 1024, "0 KB") & " Remain )"
                                    WriteStatus(StrTemp)
                                End If
                            Loop While Not BytesRead = 0
                            ' Errors while closing are ignored. The Using blocks dispose the same
                            ' objects again on exit, and any exception there falls to the outer
                            ' Catch.
                            Try
                                ResponseStream.Close()
                            Catch ex As Exception

                            End Try
                            Try
                                FileStream.Flush()
                            Catch ex As Exception

                            End Try
                            Try
                                FileStream.Close()
                            Catch ex As Exception

                            End Try
                        End Using
                        ResponseStream.Close()
                    End Using
                End Using
            Catch ex As Exception
                Cancel = True
            End Try
        End If

        Timer1.Enabled = True
        WebBusy = False
        Return Not Cancel
    End Function
    '--------------------------------------------------
    Private Sub DownloadErrorGraph()
        ' Downloads the compressed graph for DownloadGraphIDNum, unpacks it into DataSetRenrafen and
        ' shows it in the graph window. The shared ID is zeroed at once, so it drives only one
        ' attempt.
        Dim Cancel As Boolean = False
        Dim IDNum As Long
        Dim NumOfMin As Short = 10

        IDNum = DownloadGraphIDNum
        DownloadGraphIDNum = 0
        PresetStatusSec = 0
        WebBusy = True

        WriteStatus("Downloading Graph...")

        Try
            ' Removes the previous compressed copy first; errors, such as the file not existing,
            ' are ignored.
            File.Delete(SubmitWin.TempGraph)
        Catch ex As Exception

        End Try

        If ErrorGraph Then
            ' Same nine-digit file name and folder choice as in UploadErrorGraph.
            Cancel = Not DownloadWebFile(SubmitWin.ErrorGraphURL & Format(IDNum, "000000000") & ".xml", SubmitWin.TempGraph)
        Else
            Cancel = Not DownloadWebFile(WebSubmitWin.EnglishGraphURL & Format(IDNum, "000000000") & ".xml", SubmitWin.TempGraph)
        End If
        ' Any failure in DownloadWebFile, whether from the size request, the transfer or the
        ' writes, gives this single message.
        If Cancel Then MsgBox("Please check the internet connection.", MsgBoxStyle.Information, Title)

        'Clear Graph --------------------------------------
        DataSetRenrafen.Clear()
        ' The graph data has already been cleared before the result is checked, so a failed
        ' download leaves the data set empty rather than holding the previous graph.
        DataSetRenrafen.AcceptChanges()
        'Read downloaded xml file -------------------------
        If Not Cancel Then
            WriteStatus("Reading Graph...")
            Timer1.Enabled = False
            ' Cancel goes into UnCompressXML and is checked right after, so a failed unpack skips
            ' reading the XML.
            UnCompressXML(SubmitWin.TempGraph, UnCompressedGraph, Cancel)
            Timer1.Enabled = True
        End If
        If Not Cancel Then
            Try
                ' A schema load failure is ignored. ReadXml below runs either way, and only its
                ' failure cancels the routine.
                DataSetRenrafen.ReadXmlSchema(LibraryDirectory & "\RenrafenSchema.xml")
            Catch ex As Exception

            End Try
            Try
                Timer1.Enabled = False
                DataSetRenrafen.ReadXml(UnCompressedGraph)
                Timer1.Enabled = True
            Catch ex As Exception
                Cancel = True
                Timer1.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
            End Try
        End If
        If Not Cancel Then

            DataSetRenrafen.AcceptChanges()
            If DataSetRenrafen.Info.Rows.Count > 0 Then
                ' With no Info row the box gets NotesTxt, the value UploadErrorGraph compares
                ' against to detect edited notes.
                GraphsWin.Notes.Text = DataSetRenrafen.Info(0).Notes
            Else
                GraphsWin.Notes.Text = GraphsWin.NotesTxt
            End If
            '--Get min/max values in the data------------------------------
            GetAllMinMax(True)
            ' The window is only shown and restored when it is hidden; ShowGraphs runs in both
            ' cases.
            If Not GraphsWin.Visible Then
                GraphsWin.Show()
                GraphsWin.WindowState = FormWindowState.Normal
                GraphsWin.BringToFront()
            End If
            GraphsWin.ShowGraphs()

            If DataSetRenrafen.Info.Rows.Count > 0 Then
                NumOfMin = DataSetRenrafen.Info(0).DataInterval
            End If

            GraphsWin.WindowState = FormWindowState.Normal
            GraphsWin.BringToFront()
        End If
        WebBusy = False
        If Cancel Then
            WriteStatus("Could not download graph")
        Else
            ' DFile and DownloadedIDNum change only on success, so a failed download keeps the
            ' previous graph's name and ID.
            DFile = DownloadGraphName
            DownloadedIDNum = IDNum
            AppendStatus("Done")
        End If
    End Sub
    '--------------------------------------------------
    Private Sub DataGridErrors_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridErrors.CellClick
        Dim Cancel As Boolean = False

        If True Then
            Dim DataRow As DataSetLog.ErrorLogRow = Nothing
            Dim IDNum As Long
            Dim i As Short
            'Edit the current row-------------------------
            If e.RowIndex < 0 Then
                ' RowIndex is -1 for a column header, so clicking a header does nothing.
                Exit Sub
            End If
            If DataSetLog.ErrorLog.Rows.Count = 0 Then
                MsgBox("There are no errors to edit.", MsgBoxStyle.Information, Title)
            Else
                ' The ID comes from the grid's current row. An ID of 0, or one not in ErrorLog,
                ' ends the handler without a message.
                IDNum = CLng(DataGridErrors.CurrentRow.Cells("IDNumDataGridViewTextBoxColumn").Value)
                If IDNum = 0 Then Cancel = True
                If Not Cancel Then
                    If Not DataSetLog.ErrorLog.Rows.Contains(IDNum) Then
                        Cancel = True
                    End If
                End If
                If Not Cancel Then
                    DataRow = DirectCast(DataSetLog.ErrorLog.Rows.Find(IDNum), DataSetLog.ErrorLogRow)
                    ' The bounds are inclusive, so the three loops copy 512 memory bytes, 7,680
                    ' preset bytes and 192 bytes from FlashDump into EEPROMDump.
                    For i = 0 To 511
                        SubmitWin.MemoryDump(i) = DataRow.MemoryDump(i)
                    Next
                    For i = 0 To 7679
                        SubmitWin.PresetsDump(i) = DataRow.PresetsDump(i)
                    Next
                    For i = 0 To 191
                        SubmitWin.EEPROMDump(i) = DataRow.FlashDump(i)
                    Next
                    SubmitWin.IDNum = DataRow.IDNum
                    SubmitWin.SlaveNum = 0
                    SubmitWin.UserNameBox.Text = DataRow.UserName
                    SubmitWin.ContactInfoBox.Text = DataRow.ContactInfo
                    SubmitWin.DescriptionBox.Text = DataRow.Comments
                    SubmitWin.BrandBox.Text = DataRow.BrandName
                    SubmitWin.PossibleCauseBox.Text = DataRow.PossibleCause
                    SubmitWin.NewError = False
                    SubmitWin.ResolutionBox.Text = DataRow.Resolution
                    SubmitWin.ShowCoreDump.Checked = False
                    SubmitWin.GraphAttached.Checked = DataRow.HasGraph
                    ' All fields are filled before UpdateAll and Show, so the window opens with
                    ' this row's data.
                    SubmitWin.UpdateAll()
                    SubmitWin.Show()
                    SubmitWin.BringToFront()
                    SubmitWin.Instructions.SelectionLength = 0
                End If
            End If
        End If
    End Sub
    '--------------------------------------------------
    Private Sub DataGridWeb_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridWeb.CellClick
        If True Then
            ' Header clicks (RowIndex -1) are ignored, as in the error grid.
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            If DataSetWeb.WebPresets.Rows.Count = 0 Then
                MsgBox("There are no web listing to show/edit.", MsgBoxStyle.Information, Title)
            Else
                ShowWebPreset()
            End If
        End If
    End Sub
    '--------------------------------------------------
    Private Sub ShowWebPreset()
        Dim Cancel As Boolean = False
        Dim NodeIDNum As Long
        Dim DataRow As DataSetWeb.WebPresetsRow = Nothing
        ' The row is found by the CRC32 column value, which Contains and Find use as the
        ' WebPresets primary key; 0 or an unknown key shows nothing.
        NodeIDNum = CLng(DataGridWeb.CurrentRow.Cells("CRC32DataGridViewTextBoxColumn").Value)

        If NodeIDNum = 0 Then Cancel = True
        If Not Cancel Then
            If Not DataSetWeb.WebPresets.Rows.Contains(NodeIDNum) Then
                Cancel = True
            End If
        End If
        If Not Cancel Then
            DataRow = DirectCast(DataSetWeb.WebPresets.Rows.Find(NodeIDNum), DataSetWeb.WebPresetsRow)
            WebEditWin.CRC32 = DataRow.CRC32
            WebEditWin.CustomFuel.Checked = DataRow.CustomFuel
            ' Each nullable column is tested for DBNull before its typed property is read, since
            ' the typed accessor throws on a null value. For example, 4.2 volts with a ChargeCRate
            ' of 1 shows "4.200V @ 1.0C".
            If Not DBNull.Value.Equals(DataRow.Item("RenrafenVolts")) Then
                WebEditWin.RenrafenVoltsOUT.Text = Format(DataRow.RenrafenVolts, "0.000V")
                If Not DBNull.Value.Equals(DataRow.Item("ChargeCRate")) Then
                    WebEditWin.RenrafenVoltsOUT.Text = WebEditWin.RenrafenVoltsOUT.Text & " @ " & Format(DataRow.ChargeCRate, "0.0C")
                End If
            Else
                WebEditWin.RenrafenVoltsOUT.Text = "n/a"
            End If

            If Not DBNull.Value.Equals(DataRow.Item("DschVolts")) Then
                ' Discharge volts use two decimals, so 3.6 shows "3.60V", and the C rate is added
                ' only when present.
                WebEditWin.DschVoltsOUT.Text = Format(DataRow.DschVolts, "0.00V")
                If Not DBNull.Value.Equals(DataRow.Item("DschCRate")) Then
                    WebEditWin.DschVoltsOUT.Text = WebEditWin.DschVoltsOUT.Text & " @ " & Format(DataRow.DschCRate, "0.0C")
                End If
            Else
                WebEditWin.DschVoltsOUT.Text = "n/a"
            End If

            If Not DBNull.Value.Equals(DataRow.Item("AvgDschVolts")) Then
                WebEditWin.AvgDschVoltsOUT.Text = DataRow.AvgDschVolts
            Else
                WebEditWin.AvgDschVoltsOUT.Text = "n/a"
            End If

            WebEditWin.PresetSummary.Text = DataRow.LCD1 & vbCrLf & DataRow.LCD2
            WebEditWin.LCD1 = DataRow.LCD1
            WebEditWin.LCD2 = DataRow.LCD2
            WebEditWin.PresetData = DataRow.PresetData
            WebEditWin.TestedByBox.Text = DataRow.TestedBy
            WebEditWin.TestedBy = DataRow.TestedBy
            WebEditWin.ChargerOUT.Text = DataRow.Charger
            If Not DBNull.Value.Equals(DataRow.Item("CostPerWh")) Then
                ' The cost is rounded to cents, so 0.0456 shows "$0.05".
                WebEditWin.CostPerWhOUT.Text = "$" & Format(DataRow.CostPerWh, "0.00")
            Else
                WebEditWin.CostPerWhOUT.Text = "n/a"
            End If
            WebEditWin.NodeInfoOUT.Text = DataRow.Chemistry & " \ " & DataRow.BrandName & " \ " & DataRow.RatedCapacity
            ' The suggested download file name joins brand and capacity with two spaces, passes
            ' them through ValidDOSName and appends ".CP8".
            WebEditWin.DownloadGraphName = ValidDOSName(DataRow.BrandName & "  " & DataRow.RatedCapacity) & ".CP8"
            WebEditWin.ManLinkLabel.Text = DataRow.ManufacturerLink
            WebEditWin.DistLinkLabel.Text = DataRow.DistributorLink
            If Not DBNull.Value.Equals(DataRow.Item("RatedDschC")) Then
                ' A rated discharge value that RVal reads as 0 or less is shown as "n/a", just
                ' like a null one.
                If RVal(DataRow.RatedDschC) > 0 Then
                    WebEditWin.RatedDschCOUT.Text = DataRow.RatedDschC
                Else
                    WebEditWin.RatedDschCOUT.Text = "n/a"
                End If
            Else
                WebEditWin.RatedDschCOUT.Text = "n/a"
            End If
            WebEditWin.TemperatureOUT.Text = DataRow.TempTested
            ' CyclesTested is only shown when CycleLife80 is present; otherwise both fields show
            ' "n/a".
            If Not DBNull.Value.Equals(DataRow.Item("CycleLife80")) Then
                WebEditWin.CycleLife80OUT.Text = CStr(DataRow.CycleLife80)
                If Not DBNull.Value.Equals(DataRow.Item("CyclesTested")) Then
                    WebEditWin.CyclesTestedOUT.Text = CStr(DataRow.CyclesTested)
                Else
                    WebEditWin.CyclesTestedOUT.Text = "n/a"
                End If

            Else
                WebEditWin.CycleLife80OUT.Text = "n/a"
                WebEditWin.CyclesTestedOUT.Text = "n/a"
            End If

            WebEditWin.DateOUT.Text = Format(DataRow.DateTime.Date, "")
            WebEditWin.UserNameOUT.Text = DataRow.UserName
            WebEditWin.DescriptionBox.Text = DataRow.Description
            WebEditWin.Description = DataRow.Description
            WebEditWin.CopyPresetBut.Enabled = DataRow.HasPreset
            WebEditWin.ShowStatisticsBut.Enabled = DataRow.HasGraph
            WebEditWin.ShowGraphBut.Enabled = DataRow.HasGraph
            ' Save starts disabled each time a listing is loaded.
            WebEditWin.SaveBut.Enabled = False

            WebEditWin.DeleteBut.Enabled = ShowWebDeveloper
            WebEditWin.DeleteBut.Visible = ShowWebDeveloper
            WebEditWin.SaveBut.Visible = ShowWebDeveloper
            If ShowWebDeveloper Then
                WebEditWin.TestedByBox.ReadOnly = False
                WebEditWin.DescriptionBox.ReadOnly = False
            Else
                WebEditWin.TestedByBox.ReadOnly = True
                WebEditWin.DescriptionBox.ReadOnly = True
            End If
            WebEditWin.Show()
            WebEditWin.BringToFront()
            WebEditWin.PresetSummary.Focus()
            ' Clears the selection after focusing, so the summary is not shown highlighted.
            WebEditWin.PresetSummary.SelectionLength = 0
        End If
    End Sub
    '--------------------------------------------------
    Private Sub DataGridPCErrors_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridPCErrors.CellClick
        Dim Cancel As Boolean = False
        If True Then
            Dim IDNum As Long
            Dim DataRow As DataSetLog.PCErrorLogRow = Nothing
            'Edit the current row-------------------------
            If DataSetLog.PCErrorLog.Rows.Count = 0 Then
                MsgBox("There are no PC errors to edit.", MsgBoxStyle.Information, Title)
            Else
                ' The ID comes from the current row of the PC error grid. An ID of 0, or one not
                ' in PCErrorLog, ends the handler silently.
                IDNum = CLng(DataGridPCErrors.CurrentRow.Cells("IDNumDataGridViewTextBoxColumn1").Value)
                If IDNum = 0 Then Cancel = True
                If Not Cancel Then
                    If Not DataSetLog.PCErrorLog.Rows.Contains(IDNum) Then
                        Cancel = True
                    End If
                End If

                If Not Cancel Then
                    DataRow = DirectCast(DataSetLog.PCErrorLog.Rows.Find(IDNum), DataSetLog.PCErrorLogRow)
                    SubmitPCWin.IDNum = DataRow.IDNum
                    SubmitPCWin.DescriptionBox.Text = DataRow.Comments
                    SubmitPCWin.PossibleCauseBox.Text = DataRow.PossibleCause
                    SubmitPCWin.ResolutionBox.Text = DataRow.Resolution
                    SubmitPCWin.ExceptionOUT.Text = DataRow.Exception
                    SubmitPCWin.UpdateAll()
                    SubmitPCWin.Show()
                    SubmitPCWin.BringToFront()
                    SubmitPCWin.ExceptionOUT.SelectionLength = 0
                End If
            End If
        End If
    End Sub
    '-------------------------------------------------- 
    Private Sub SaveWebBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveWebBut.Click
        Dim Cancel As Boolean = False

        WebBusy = True
        ' SaveAllWeb receives Cancel, and the changes are accepted and success reported only when
        ' Cancel is still False afterwards.
        SaveAllWeb(Cancel)
        WebBusy = False
        If Not Cancel Then
            DataSetWeb.AcceptChanges()
            MsgBox("All Web Presets Successfully Uploaded!", MsgBoxStyle.OkOnly, Title)
        End If
    End Sub

    '--------------------------------------------------
    Private Sub SaveErrorsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveErrorBut.Click
        Dim Cancel As Boolean = False

        WebBusy = True
        ' Same pattern as the web save: DataSetLog changes are accepted only when SaveAllErrors
        ' leaves Cancel False.
        SaveAllErrors(Cancel)
        WebBusy = False
        If Not Cancel Then
            DataSetLog.AcceptChanges()
            MsgBox("All Safety Codes Successfully Uploaded!", MsgBoxStyle.OkOnly, Title)
        End If
    End Sub
    ''' <summary>
    ''' Counts every grid row as an error and counts a serial number each time it differs from the
    ''' previous row's. Serials 5, 5, 7 in that order give 3 errors and 2 serial numbers.
    ''' </summary>
    Private Sub CountErrorBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountErrorBut.Click
        Dim DataRow As DataGridViewRow
        Dim SerialNumber, SerialNumberTemp, Counter, CounterTemp As Integer
        Dim MsgStr As String
        SerialNumberTemp = 0
        SerialNumber = 0
        Counter = 0
        CounterTemp = 0
        MsgStr = ""
        For Each DataRow In DataGridErrors.Rows
            SerialNumber = CInt(DataRow.Cells("SerialNumberDataGridViewTextBoxColumn").Value)
            CounterTemp = CounterTemp + 1
            If Not SerialNumber = SerialNumberTemp Then
                SerialNumberTemp = SerialNumber
                Counter = Counter + 1
            End If
        Next
        MsgStr = "Counted " & CounterTemp.ToString & " total errors."
        MsgStr = MsgStr & vbCrLf
        MsgStr = MsgStr & vbCrLf & "Counted " & Counter.ToString & " unique serial numbers."
        MsgBox(MsgStr, MsgBoxStyle.Information, Title)
    End Sub
End Class
