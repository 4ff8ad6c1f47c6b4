Imports NordaVo

''' <summary>
''' A firmware update against the charger stand-in (stubs/charger), through the program's own
''' code: the firmware list, the UPDATE FIRMWARE button, TXTimer's blocks (OnTimedEvent) and the
''' result shown by the next Timer1 tick. The image is the blank placeholder of Firmware.Images.vb.
''' </summary>
<Collection("MainForm")>
Public Class FirmwareTests
    Implements IClassFixture(Of ChargerLine)

    Private ReadOnly Line As ChargerLine

    Public Sub New(ByVal Line As ChargerLine)
        Me.Line = Line
    End Sub

    ' Under Mono a message box is a form, and this timer (ticking inside the box's modal loop)
    ' answers it as a user would: Yes where there is a Yes, else OK. Each box's text is kept
    ' (msgbox_text and buttons are fields of Mono's message box form).
    Private Shared Function AnswerMessageBoxes(ByVal Texts As List(Of String)) As Timer
        Dim t As New Timer()
        t.Interval = 200
        AddHandler t.Tick, Sub(sender As Object, e As EventArgs)
                               Dim open As New List(Of Form)
                               For Each w As Form In Application.OpenForms
                                   If w.GetType().Name.Contains("MessageBox") Then open.Add(w)
                               Next
                               For Each w As Form In open
                                   Texts.Add(CStr(w.GetType().GetField("msgbox_text", Flags).GetValue(w)))
                                   Dim Yes As Button = Nothing
                                   For Each b As Button In CType(w.GetType().GetField("buttons", Flags).GetValue(w), Button())
                                       If b IsNot Nothing AndAlso b.Text.Replace("&", "") = "Yes" Then Yes = b
                                   Next
                                   If Yes IsNot Nothing Then Yes.PerformClick() Else w.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub FirmwareUpdateCompletes()
        Dim Texts As New List(Of String)
        Dim F As New MainForm()
        Dim Answer As Timer = AnswerMessageBoxes(Texts)
        Dim Clock As Stopwatch = Stopwatch.StartNew()
        Try
            ' Form1_Load adds TXTimer's handler. Timer1 is stopped, so no poll or port scan runs
            ' in the background; its one tick that matters is run below.
            CType(Member(F, "Timer1"), Timer).Stop()
            F.Show()
            Application.DoEvents()
            Run(F, "openport", Line.Port)
            Threading.Thread.Sleep(500)

            ' The firmware tab: choose V3.36 and click UPDATE FIRMWARE, answering Yes.
            CType(Member(F, "ChargerTabs"), TabControl).SelectTab("TabFirmware")
            Application.DoEvents()
            CType(Member(F, "FirmwareList"), ListBox).SelectedItem = "Click to install V3.36 firmware"
            CType(Member(F, "UpdateFirm"), Button).PerformClick()
            Assert.True(MainForm.SendCode, "no download started: " & String.Join(" | ", Texts) & vbCrLf & CStr(Member(F, "FirmLog")))

            ' TXTimer sends the blocks on its own thread; the last one ends SendCode.
            Do While MainForm.SendCode And Clock.ElapsedMilliseconds < 20000
                Threading.Thread.Sleep(50)
            Loop
            Assert.False(MainForm.SendCode, "download still running: " & CStr(Member(F, "FirmLog")))

            ' The next Timer1 tick shows the result; with NoDataCNT at NoDataMAX its DoWork only
            ' polls.
            F.NoDataCNT = F.NoDataMAX
            Run(F, "Timer1_Tick", Nothing, EventArgs.Empty)
            Assert.True(Texts.Contains("Firmware Programming Complete!"), String.Join(" | ", Texts) & vbCrLf & CStr(Member(F, "FirmLog")))
            Assert.Contains("Download Passed!", CStr(Member(F, "FirmLog")))
        Finally
            Answer.Stop()
            ' A poll DoWork may still have on the line ends before the port closes.
            For i As Integer = 1 To 100
                If Not CBool(Member(F, "DoWorkBusy")) Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Run(F, "openport", "")
            F.Dispose()
        End Try
    End Sub

End Class
