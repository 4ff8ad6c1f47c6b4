Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Diagnostics

' Round trips through the FTP stand-in (stubs/ftp/start.sh, started here if it is not running),
' with the program's own upload and download code, against its starting library (stubs/ftp/library).
Public Class WebLibraryTests

    Private Shared StandInStarted As Boolean
    ' The presets of the starting library: the CRC32 names of its single files.
    Private Shared ReadOnly LibraryIDs As New List(Of Long)

    Public Sub New()
        If Not StandInStarted Then
            Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            While folder IsNot Nothing AndAlso Not File.Exists(Path.Combine(folder.FullName, "stubs", "ftp", "start.sh"))
                folder = folder.Parent
            End While
            Assert.NotNull(folder)
            Dim info As New ProcessStartInfo("bash", """" & Path.Combine(folder.FullName, "stubs", "ftp", "start.sh") & """")
            info.UseShellExecute = False
            Using p As Process = Process.Start(info)
                p.WaitForExit()
                Assert.Equal(0, p.ExitCode)
            End Using
            For Each f As String In Directory.GetFiles(Path.Combine(folder.FullName, "stubs", "ftp", "library"), "*.xml")
                If Path.GetFileName(f) <> "WebPresets.xml" Then LibraryIDs.Add(CLng(Path.GetFileNameWithoutExtension(f)))
            Next
            StandInStarted = True
        End If
    End Sub

    ' The code ends its uploads with a MsgBox; under Mono a message box is a form, and this timer
    ' (ticking inside the box's modal loop) closes it as a user pressing OK would.
    Private Shared Function CloseMessageBoxes() As Timer
        Dim t As New Timer()
        t.Interval = 200
        AddHandler t.Tick, Sub(sender As Object, e As EventArgs)
                               Dim open As New List(Of Form)
                               For Each w As Form In Application.OpenForms
                                   open.Add(w)
                               Next
                               For Each w As Form In open
                                   If w.GetType().Name.Contains("MessageBox") Then w.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub DeleteOnServer(ByVal Url As String, ByVal User As String, ByVal Password As String)
        Try
            Dim request As FtpWebRequest = CType(WebRequest.Create(Url), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.DeleteFile
            request.Credentials = New NetworkCredential(User, Password)
            request.GetResponse().Close()
        Catch ex As Exception
        End Try
    End Sub

    <Fact>
    Public Sub WebPresetUploadsDownloadsBackAndIsDeleted()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim web As NordaVo.WebSubmit = CType(Member(main, "WebSubmitWin"), NordaVo.WebSubmit)
        ' Fewer than nine digits: the preset's file name is the bare ID, its graph's is padded.
        Dim crc As Long = New Random().Next(1000000, 99999999)
        Dim presetName As String = Format(crc, "0") & ".xml"
        Dim graphUrl As String = web.EnglishGraphURL & Format(crc, "000000000") & ".xml"
        Dim description As String = "round trip " & Format(crc, "0")
        Dim localFile As String = Path.GetTempFileName()
        Dim backFile As String = Path.GetTempFileName()
        Dim closer As Timer = CloseMessageBoxes()
        Try
            ' A single-row WebPresets file, as WebSubmit writes it for its upload.
            Dim sent As DataSet = New NordaVo.DataSetWeb()
            Dim row As DataRow = sent.Tables("WebPresets").NewRow()
            For Each column As DataColumn In sent.Tables("WebPresets").Columns
                If column.DataType Is GetType(String) Then row(column) = "Test" Else If column.DataType Is GetType(Date) Then row(column) = Date.Now Else If column.DataType IsNot GetType(Byte()) Then row(column) = 0
            Next
            row("CRC32") = crc
            row("Description") = description
            sent.Tables("WebPresets").Rows.Add(row)
            sent.Tables("WebPresets").AcceptChanges()
            sent.Tables("WebPresets").WriteXml(localFile)

            Assert.True(main.UploadWebFile(web.EnglishPresetURL & presetName, localFile))
            Assert.True(main.UploadWebFile(graphUrl, localFile))

            Assert.Contains(presetName, main.GetPresetFileNames())
            Assert.True(main.DownloadWebFile(web.EnglishPresetURL & presetName, backFile))
            Dim back As DataSet = New NordaVo.DataSetWeb()
            back.Tables("WebPresets").ReadXml(backFile)
            Dim found As DataRow = back.Tables("WebPresets").Rows.Find(crc)
            Assert.NotNull(found)
            Assert.Equal(description, CStr(found("Description")))

            ' Download Presets: the listing, WebPresets.xml and every single preset file.
            main.DownloadAllWeb(False)
            Dim library As DataSet = CType(Member(main, "DataSetWeb"), DataSet)
            found = library.Tables("WebPresets").Rows.Find(crc)
            Assert.NotNull(found)
            Assert.Equal(description, CStr(found("Description")))
            For Each id As Long In LibraryIDs
                Assert.NotNull(library.Tables("WebPresets").Rows.Find(id))
            Next
            ' Show Graph's download of a library preset's graph.
            Assert.True(main.DownloadWebFile(web.EnglishGraphURL & Format(LibraryIDs(0), "000000000") & ".xml", backFile))
            ' A graph the server lists but refuses to send (unreadable in the stand-in's tree): the
            ' download fails, and the timer and busy flag are given back.
            Process.Start("chmod", "000 ""/tmp/ftp-stand-in/root" & Uri.UnescapeDataString(New Uri(graphUrl).AbsolutePath) & """").WaitForExit()
            Assert.False(main.DownloadWebFile(graphUrl, backFile))
            Assert.False(NordaVo.MainForm.WebBusy)
            Assert.True(CType(Member(main, "Timer1"), Timer).Enabled)

            ' WebEdit's Delete: the preset's file and its graph go, and the list is saved without it.
            NordaVo.MainForm.DeleteIDNum = crc
            Run(main, "DeleteWebPreset")
            Assert.DoesNotContain(presetName, main.GetPresetFileNames())
            Assert.Equal(-1L, main.GetFileSize(graphUrl))
            main.DownloadAllWeb(False)
            Assert.Null(library.Tables("WebPresets").Rows.Find(crc))
            Assert.NotNull(library.Tables("WebPresets").Rows.Find(LibraryIDs(0)))
        Finally
            closer.Stop()
            DeleteOnServer(web.EnglishPresetURL & presetName, web.WebUsername, web.WebPassword)
            DeleteOnServer(graphUrl, web.WebUsername, web.WebPassword)
            File.Delete(localFile)
            File.Delete(backFile)
        End Try
    End Sub

    ' Upload Graph's battery tree: picking a battery whose presets were sent without a cost.
    <Fact>
    Public Sub WebSubmitShowsABatteryListedWithoutACost()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim web As NordaVo.WebSubmit = CType(Member(main, "WebSubmitWin"), NordaVo.WebSubmit)
        Dim library As NordaVo.DataSetWeb = CType(Member(main, "DataSetWeb"), NordaVo.DataSetWeb)
        library.Clear()
        Dim row As NordaVo.DataSetWeb.WebPresetsRow = CType(library.WebPresets.NewRow(), NordaVo.DataSetWeb.WebPresetsRow)
        row.CRC32 = 1 : row.Chemistry = "LiPo" : row.BrandName = "Brand" : row.RatedCapacity = "1000mAh"
        row.ManufacturerLink = "" : row.DistributorLink = "https://shop.example/cells" : row.RatedDschC = "20C"
        library.WebPresets.AddWebPresetsRow(row)
        Run(main, "PopulateWebSubmitTree")
        Dim tree As TreeView = CType(Member(web, "TreeViewWeb"), TreeView)
        tree.SelectedNode = tree.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
        web.GetSelectedNode()
        web.ShowSelectedNode()
        Assert.Equal("https://shop.example/cells", CType(Member(web, "DistLinkBox"), TextBox).Text)
        Assert.Equal("", CType(Member(web, "CostPerCellBox"), TextBox).Text)
        library.Clear()
    End Sub

    ' The Upload window follows the selected preset; a preset picked after Close Graph has no
    ' measured average discharge voltage.
    <Fact>
    Public Sub WebSubmitFollowsAPresetPickedWithNoGraphLoaded()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim web As NordaVo.WebSubmit = CType(Member(main, "WebSubmitWin"), NordaVo.WebSubmit)
        CType(Member(main, "DataSetRenrafen"), DataSet).Clear()
        web.Show()
        Try
            web.PresetNum = NordaVo.MainForm.PresetSelected + 1
            main.ShowPresetNumber()
            Assert.Equal("0.000V @ 0.0C", CType(Member(web, "AvgDschVoltsOUT"), Label).Text)
        Finally
            web.Hide()
        End Try
    End Sub

    ' The Error Log tab's Download Errors: a wrong password stops before the server is contacted.
    <Fact>
    Public Sub DownloadErrorsWithAWrongPasswordContactsNoServer()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim answer As New Timer With {.Interval = 300}
        AddHandler answer.Tick, Sub()
                                    For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        Dim box As Control = FuelTableTests.Find(w, GetType(TextBox))
                                        Dim ok As Control = FuelTableTests.Find(w, GetType(Button), "OK")
                                        If w IsNot main And box IsNot Nothing And ok IsNot Nothing Then box.Text = "wrong" : CType(ok, Button).PerformClick()
                                    Next
                                End Sub
        main.WriteStatus("")
        answer.Start()
        Try
            Run(main, "DownloadErrorsBut_Click", Nothing, EventArgs.Empty)
            Assert.Equal("", CType(Member(main, "PresetStatus"), Control).Text)
        Finally
            answer.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub PCErrorReportUploadsAndDownloadsBack()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim web As NordaVo.WebSubmit = CType(Member(main, "WebSubmitWin"), NordaVo.WebSubmit)
        Dim pc As NordaVo.SubmitPCError = CType(Member(main, "SubmitPCWin"), NordaVo.SubmitPCError)
        Dim log As Object = Member(main, "DataSetLog")
        Dim idNum As Long = New Random().Next(100000000, 999999999)
        Dim reportName As String = Format(idNum, "000000000") & ".xml"
        Dim comments As String = "round trip " & reportName
        Dim closer As Timer = CloseMessageBoxes()
        Try
            ' The record as MyApplication.SubmitPCError builds it.
            log.PCErrorLog.Clear()
            log.PCErrorLog.AcceptChanges()
            log.PCErrorLog.AddPCErrorLogRow(idNum, Date.Now, False, CSng(main.FirmVersion(0) / 100), main.PCVersion, Environment.OSVersion.VersionString, "test report", "", "", False, main.NoDataCNT, "test exception")
            log.PCErrorLog.AcceptChanges()

            ' SubmitPCError's Upload button.
            pc.IDNum = idNum
            CType(Member(pc, "DescriptionBox"), TextBox).Text = comments
            Run(pc, "UploadBut_Click", Nothing, EventArgs.Empty)
            Assert.Contains(reportName, main.GetPCErrorFileNames())

            ' The technical tab's Download PC Errors button.
            log.Clear()
            log.AcceptChanges()
            Run(main, "DownloadPCErrorsBut_Click", Nothing, EventArgs.Empty)
            Dim found As DataRow = CType(log.PCErrorLog, DataTable).Rows.Find(idNum)
            Assert.NotNull(found)
            Assert.Equal(comments, CStr(found("Comments")))
        Finally
            closer.Stop()
            DeleteOnServer(pc.PCErrorLogURL & reportName, web.WebUsername, web.WebPassword)
        End Try
    End Sub

End Class
