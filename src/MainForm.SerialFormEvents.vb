' Manages the main form's serial link, firmware upload and window lifetime. openport probes a port
' by sending a fixed test string at 115200 baud and comparing the echo. That probe uses
' RXThreshold, WaitRXData and the DataReceived handler, which share the EndRXWait flag, and its
' result sets FUIM3Detected. While SendCode is set, OnTimedEvent writes the next block of up to
' 2048 bytes from Firmware.D on each TXTimer tick and re-arms the timer; after the last block it
' checks the device's reply. The closing and resize handlers stop the timers, release the port,
' and hide or restore the child windows.
Imports System
Imports System.ComponentModel

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.IO
Imports System.IO.Ports
Imports System.Net.NetworkInformation

Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Threading.AutoResetEvent
Imports System.Windows
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Net.Mail
Imports System.Security.Cryptography

Imports Microsoft.Win32


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Application title used as the registry key under which MainForm_Closing saves the WebViewN
    ''' settings.
    ''' </summary>
    Public Const RegTitle As String = "CHGM8 Viewer"

    ''' <summary>
    ''' Set by openport when the 115200 baud echo test passes and Firmware19KBS is unchecked.
    ''' OnTimedEvent then uses 400 mS pacing and an 88 second time estimate instead of 1200 mS and
    ''' 240 seconds.
    ''' </summary>
    Dim FUIM3Detected As Boolean

    ''' <summary>
    ''' Gates ScaleForm in MainForm_Resize so that resizes before startup finishes do not rescale
    ''' the form.
    ''' </summary>
    Dim StartupDone As Boolean

    ''' <summary>
    ''' Set True by SerialPort1_DataReceived and cleared by RXThreshold and RXThresholdNum.
    ''' WaitRXData polls it to stop waiting early.
    ''' </summary>
    Dim EndRXWait As Boolean

    ''' <summary>
    ''' Saved to the registry in MainForm_Closing whether or not the close is cancelled.
    ''' </summary>
    Dim WebViewN1 As Integer
    Dim WebViewN2 As Integer
    Dim WebViewN3 As Integer

    ''' <summary>
    ''' While True, each TXTimer tick sends another firmware block; OnTimedEvent clears it after the
    ''' final block.
    ''' </summary>
    Public Shared SendCode As Boolean

    'Programming
    Dim SentBits As Integer
    ''' <summary>
    ''' SentBits counts the firmware bytes already sent, which is also the index into Firmware.D of
    ''' the next byte. DataString holds the block being built for the current write.
    ''' </summary>
    Dim DataString As String

    ''' <summary>
    ''' Only logged here, in the completion message.
    ''' </summary>
    Dim DownloadSecCount As Integer

    'TX Timer

    Dim SoftwareLog As String

    ''' <summary>
    ''' Set once by OnTimedEvent when a transfer ends, to record whether the reply check passed or
    ''' failed.
    ''' </summary>
    Dim ShowDownloadComplete As Boolean
    Dim ShowDownloadCorrupt As Boolean

    ''' <summary>
    ''' Remember which child windows were visible when the form was shrunk below 50 pixels high, so
    ''' MainForm_Resize can reshow only those.
    ''' </summary>
    Dim ShowStartWin As Boolean
    Dim ShowChooseCycleWin As Boolean
    Dim ShowFuelWizardWin As Boolean
    Dim ShowWebSubmitWin As Boolean
    Dim ShowWebEditWin As Boolean
    Dim ShowSubmitWin As Boolean
    Dim ShowSubmitPCWin As Boolean
    Dim ShowGraphsWin As Boolean
    Dim ShowCalibrationWin As Boolean
    Dim ShowVersionWin As Boolean
    Dim ShowIxtaroWin As Boolean


    ''' <summary>
    ''' Sends one firmware block per tick and schedules the next. Each call appends bytes from
    ''' Firmware.D to DataString until 2048 are taken or Firmware.CodeLen is reached, then shows a
    ''' time estimate, writes the block and either re-arms TXTimer or runs the final reply check.
    ''' Serial errors are caught so a failing port never escapes the timer.
    ''' </summary>
    Private Sub OnTimedEvent(ByVal source As Object, ByVal e As System.Timers.ElapsedEventArgs)

        ' The tick count at entry lets the pacing step subtract the time this block took.
        Dim TStart As Integer
        TStart = My.Computer.Clock.TickCount

        Dim Packet As Short
        Dim LeftoverPackets As Short

        Dim SendEndCode As Boolean

        Dim RXStr As String
        RXStr = ""
        Dim PassDownload As Boolean

        SendEndCode = False

        If SendCode = True Then
            ' Logging is limited to the first blocks, while fewer than 1280 bytes have gone out,
            ' to keep the log short.
            If SentBits < 1280 Then WriteLog("Start Send Packet")

            DataString = ""
            For Packet = 1 To 2048

                DataString = DataString & Chr(Firmware.D(SentBits))

                SentBits = SentBits + 1


                ' Setting Packet to 2048 on the last byte makes Next end the loop after this pass,
                ' so the final block may be shorter than 2048 bytes.
                If SentBits = Firmware.CodeLen Then
                    'Eeprom End Code
                    Packet = 2048

                    SendEndCode = True
                End If
            Next Packet

            ' The estimate scales the unsent fraction to a full transfer of 88 or 240 seconds. For
            ' example, CodeLen 20480 with 10240 sent on the slow link gives 240 * 10240 / 20480 =
            ' 120, which the next check labels as minutes.
            If Firmware.CodeLen > 0 Then
                If FUIM3Detected = True Then
                    LeftoverPackets = (88 * (Firmware.CodeLen - SentBits)) / Firmware.CodeLen
                Else
                    LeftoverPackets = (240 * (Firmware.CodeLen - SentBits)) / Firmware.CodeLen
                End If
            Else
                ' An empty firmware image reports zero remaining instead of dividing by zero.
                LeftoverPackets = 0
            End If


            If LeftoverPackets < 0 Then LeftoverPackets = 0

            ' Above 59 the estimate is labelled in minutes, otherwise in seconds; the value passed
            ' to MinSec is the same in both cases.
            If LeftoverPackets > 59 Then
                WriteStatus("Programming V" & Format(Firmware.UpdateVersion / 100, "0.00") & _
                            "  (" & MinSec(LeftoverPackets) & " Min. Remain)")
            Else
                WriteStatus("Programming V" & Format(Firmware.UpdateVersion / 100, "0.00") & _
                            "  (" & MinSec(LeftoverPackets) & " Sec. Remain)")
            End If

            ' The input buffer is emptied before each write, so after the last block ReadExisting
            ' returns only what arrived since that block was sent.
            Try
                If SerialPort1.IsOpen = True Then
                    SerialPort1.DiscardInBuffer()
                End If
            Catch ex As Exception

            End Try

            Try
                If Len(DataString) > 0 And SerialPort1.IsOpen = True Then
                    SerialPort1.Write(DataString)
                End If
            Catch ex As Exception
                ' A write failure sets SendEndCode, which ends the transfer through the completion
                ' branch; the reply check then decides the reported result from whatever was
                ' received.
                LeftoverPackets = 128
                SendEndCode = True
                WriteStatus("COMM PORT ERROR!")
            End Try

            If SentBits < 1280 Then WriteLog("End Send Packet")


            If SendEndCode = False Then
                ' The next block is paced so that one block starts every 400 mS on the fast link
                ' or 1200 mS on the slow one, less the time this block took. The result is clamped
                ' to 100 to 500 mS on the fast link and 100 to 1200 mS on the slow one. For
                ' example, on the slow link a 300 mS send gives 900.
                LeftoverPackets = My.Computer.Clock.TickCount - TStart
                ' A negative elapsed time, for example from a tick count wrap, is treated as zero
                ' so the interval never exceeds its upper bound.
                If LeftoverPackets < 0 Then LeftoverPackets = 0

                If FUIM3Detected = True Then
                    LeftoverPackets = 400 - LeftoverPackets
                    If LeftoverPackets < 100 Then LeftoverPackets = 100
                    If LeftoverPackets > 500 Then LeftoverPackets = 500
                    TXTimer.Interval = LeftoverPackets
                Else
                    LeftoverPackets = 1200 - LeftoverPackets
                    If LeftoverPackets < 100 Then LeftoverPackets = 100
                    If LeftoverPackets > 1200 Then LeftoverPackets = 1200
                    TXTimer.Interval = LeftoverPackets
                End If

                ' The timer is re-armed here after each non-final block; the completion branch
                ' never restarts it.
                TXTimer.Start()

            Else
                WriteLog("Download completed in " & Format(DownloadSecCount, "0") & " Seconds.")

                'Wait for serial port to flush data
                Thread.Sleep(200)

                ' The 200 mS sleep above lets the last bytes reach the device before the reply is
                ' read.
                RXStr = ""

                Try
                    If SerialPort1.IsOpen = True Then RXStr = SerialPort1.ReadExisting
                Catch ex As Exception

                End Try

                WriteLog("Len(RXSTR)=" & Format(Len(RXStr), ""))

                PassDownload = False

                ' Passing needs at least 2049 received characters with a "P" at 1-based position
                ' 2049 or 2050. Any shorter reply fails the download, and the characters around
                ' that position are logged for diagnosis.
                If Len(RXStr) >= 2049 Then
                    WriteLog("RXSTR(2048)= (" & Format(Asc(Mid(RXStr, 2048, 1)), "0") & ")")
                    WriteLog("RXSTR(2049)= (" & Format(Asc(Mid(RXStr, 2049, 1)), "0") & ")")
                    If Len(RXStr) >= 2050 Then WriteLog("RXSTR(2050)= (" & Format(Asc(Mid(RXStr, 2050, 1)), "0") & ")")
                    If Len(RXStr) >= 2051 Then WriteLog("RXSTR(2051)= (" & Format(Asc(Mid(RXStr, 2051, 1)), "0") & ")")
                    If Len(RXStr) >= 2052 Then WriteLog("RXSTR(2052)= (" & Format(Asc(Mid(RXStr, 2052, 1)), "0") & ")")

                    If Mid(RXStr, 2049, 1) = "P" Then PassDownload = True
                    If Len(RXStr) >= 2050 AndAlso Mid(RXStr, 2050, 1) = "P" Then PassDownload = True
                End If

                If PassDownload = False Then
                    ' A failed check waits an extra 3.3 seconds before reporting.
                    System.Threading.Thread.Sleep(3300)
                End If


                If PassDownload = True Then
                    WriteStatus("Download Complete!")
                    WriteLog("Download Passed!")
                    ShowDownloadComplete = True
                Else
                    WriteStatus("Errors in Download")
                    WriteLog("Download Failed")
                    ShowDownloadCorrupt = True
                End If

                ' Clearing SendCode makes any later tick take the branch that disables TXTimer.
                SendCode = False
            End If
        Else
            ' Reached only when a tick arrives with no transfer active, and stops further ticks.
            TXTimer.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Same as RXThreshold but with a byte count instead of a text length.
    ''' </summary>
    Private Sub RXThresholdNum(ByVal NumBytes As Integer)

        Try
            SerialPort1.ReadExisting()
            Thread.Sleep(100)

            SerialPort1.ReceivedBytesThreshold = NumBytes
        Catch ex As Exception
            WriteLogBox("ERROR Setting ReceivedBytesThreshold")
        End Try

        EndRXWait = False


    End Sub


    ''' <summary>
    ''' Arms the port to expect Len(Txt) bytes. Pending input is drained and given 100 mS, the
    ''' DataReceived threshold is set, and EndRXWait is cleared last so that data arriving before
    ''' arming is not counted. It must run before the matching write.
    ''' </summary>
    Private Sub RXThreshold(ByVal Txt As String)

        Try
            SerialPort1.ReadExisting()
            Thread.Sleep(100)

            SerialPort1.ReceivedBytesThreshold = Len(Txt)
        Catch ex As Exception
            WriteLogBox("ERROR Setting ReceivedBytesThreshold")
        End Try

        EndRXWait = False


    End Sub


    ''' <summary>
    ''' Polls every 50 mS until the armed byte count is buffered, DataReceived has fired, or the
    ''' timeout runs out, then always sleeps another 50 mS. Errors end the wait silently.
    ''' </summary>
    Private Sub WaitRXData(ByVal Pad50mS As Short)

        'Waits for data or until the timeout lapses, then will exit.
        'Pad50mS in increments of 50mS to add as pad time to the absolute minimum
        Dim t As Short
        Dim TimeOut As Short

        Try


            ' TimeOut counts 50 mS polls: the pad plus 200 * threshold / baud rate. For example, a
            ' threshold of 1152 at 115200 baud adds 2, so a pad of 2 gives 4 polls, about 200 mS.
            ' The result is rounded into a Short.
            TimeOut = Pad50mS + (20 * SerialPort1.ReceivedBytesThreshold * 10) / SerialPort1.BaudRate

            For t = 1 To TimeOut

                Thread.Sleep(50)

                If EndRXWait = True Or SerialPort1.BytesToRead >= SerialPort1.ReceivedBytesThreshold Then Exit For


            Next t

            'Pad time
            Thread.Sleep(50)


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the port's event thread once bytes reach ReceivedBytesThreshold, and only raises the
    ''' flag that WaitRXData checks.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        EndRXWait = True
    End Sub

    ''' <summary>
    ''' Opens the named port and tests the fast link unless P is empty or "Auto". Up to three times
    ''' it switches to 115200, sends CheckText, waits for the echo and compares it. A match, or
    ''' ProductionReady being visible, sets FUIM3Detected and stops retrying. After each attempt the
    ''' baud rate returns to 19200, so the port is left at 19200 either way.
    ''' </summary>
    Private Sub openport(ByVal P As String)

        'This will also set the globals as to which firmware
        Dim y As Short
        Dim PortOpen As Boolean
        Dim FailedWriteTimeout As Boolean
        Dim CheckText As String
        Dim DepStr As String

        PortOpen = False
        FailedWriteTimeout = False

        ' Fixed test pattern whose exact echo proves the 115200 baud link.
        CheckText = "asdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jlasdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jlasdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jlasdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jlasdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jlasdjsdfkjsernalslkjsdflkuasdgjjLKJALSDKUAOIETNJGIONJ234O525484R98HDSOLHAGLKJASDFLKJF280957350897230JSDLFKJAGOIUSGLKEWRKLUWETOIU230958793528OEHDOGOSIOGlohadgoiueklhjfgouweotjuojg0o04379407udt" + _
            "jl"

        ' Cleared first so a failed or skipped probe leaves the slow-link settings in
        ' OnTimedEvent.
        FUIM3Detected = False

        Try
            SerialPort1.Close()
        Catch e As Exception
        End Try

        If P <> "" And P <> "Auto" Then
            Try
                SerialPort1.PortName = P
                SerialPort1.Open()
                SoftwareLog = SoftwareLog & vbCrLf & P & " Opened  "
                PortOpen = True

                WriteStatusNoRefresh("Open Port " & P)

            Catch e As Exception
                SoftwareLog = SoftwareLog & vbCrLf & P & " FAILED to open " & TimeString
            End Try

            If PortOpen = True Then

                'If this works, will switch to 115.2kbs
                y = 1

                Do While y <= 3

                    Thread.Sleep(100)

                    Try
                        SerialPort1.BaudRate = 115200
                        SerialPort1.DiscardInBuffer()
                        SerialPort1.DiscardOutBuffer()
                        Thread.Sleep(100)

                        RXThreshold(CheckText)

                        ' The 50 mS write timeout turns a stalled port into an exception instead
                        ' of a hang; -1 restores the default wait afterwards.
                        SerialPort1.WriteTimeout = 50

                        SerialPort1.Write(CheckText)

                        SerialPort1.WriteTimeout = -1
                    Catch e As Exception
                        ' This flag is never reset, so once a write fails the remaining attempts
                        ' skip the echo check and the port is closed after the loop.
                        FailedWriteTimeout = True
                    End Try

                    If FailedWriteTimeout = False Then


                        WaitRXData(2)

                        DepStr = ""
                        Try
                            DepStr = SerialPort1.ReadExisting
                        Catch e As Exception
                        End Try

                        If DepStr = CheckText Or ProductionReady.Visible = True Then
                            FUIM3Detected = (Firmware19KBS.Checked = False)
                            SoftwareLog = SoftwareLog & " 115.2Kbs PASSED " & TimeString
                            ' Setting y to 3 makes the increment below end the loop after this
                            ' attempt.
                            y = 3
                        Else
                            SoftwareLog = SoftwareLog & " 19.2Kbs " & TimeString
                        End If

                        Try
                            SerialPort1.BaudRate = 19200
                        Catch e As Exception
                        End Try
                    End If

                    y = y + 1
                Loop

            End If

            If FailedWriteTimeout = True Then

                Try
                    SoftwareLog = SoftwareLog & " WriteTimeout CLOSING PORT" & TimeString
                    SerialPort1.Close()
                Catch e As Exception
                End Try

            End If

            If PortOpen = True Then

                ' The label shows the port name only when the user's choice is "Auto".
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
        End If

    End Sub

    ''' <summary>
    ''' Opens AutoCommName directly at 19200 baud with no echo test, leaving FUIM3Detected
    ''' unchanged. Failures are only logged.
    ''' </summary>
    Private Sub openportfast()

        Dim PortOpen As Boolean

        PortOpen = False

        Try
            SerialPort1.Close()
        Catch e As Exception
        End Try

        Try
            SerialPort1.PortName = AutoCommName
            SerialPort1.BaudRate = 19200

            SerialPort1.Open()
            SoftwareLog = SoftwareLog & vbCrLf & AutoCommName & " Opened  "
            PortOpen = True

            WriteStatusNoRefresh("Open Port " & AutoCommName)

        Catch e As Exception
            SoftwareLog = SoftwareLog & vbCrLf & AutoCommName & " FAILED to open " & TimeString
        End Try

    End Sub

    ''' <summary>
    ''' Confirms before closing during a transfer, where any answer but Yes cancels, then lets
    ''' CheckCloseData cancel. On a real close it stops both timers so no tick touches the port,
    ''' closes and disposes SerialPort1, and closes the child windows, each in its own Try so one
    ''' failure does not stop the rest.
    ''' </summary>
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If SendCode = True Then
            If MsgBox("Canceling Download will require a download later." & vbCrLf & "Are you sure you want to close?", MsgBoxStyle.YesNoCancel, "Update") <> MsgBoxResult.Yes Then e.Cancel = True
        End If

        If e.Cancel = False Then e.Cancel = CheckCloseData()

        SaveSetting(RegTitle, "config", "WebViewN1", Format(WebViewN1, "0"))
        SaveSetting(RegTitle, "config", "WebViewN2", Format(WebViewN2, "0"))
        SaveSetting(RegTitle, "config", "WebViewN3", Format(WebViewN3, "0"))



        If e.Cancel = False Then

            FormClosingNow = True

            Timer1.Enabled = False
            TXTimer.Enabled = False

            Try
                SerialPort1.Close()
            Catch ex As Exception
            End Try

            Try
                SerialPort1.Dispose()
            Catch ex As Exception
            End Try

            Try
                GraphsWin.Close()
            Catch ex As Exception

            End Try

            Try
                StartWin.Close()
            Catch ex As Exception

            End Try

            Try
                ChooseCycleWin.Close()
            Catch ex As Exception

            End Try

            Try
                FuelWizardWin.Close()
            Catch ex As Exception

            End Try

            Try
                WebSubmitWin.Close()
            Catch ex As Exception

            End Try

            Try
                WebEditWin.Close()
            Catch ex As Exception

            End Try

            Try
                SubmitWin.Close()
            Catch ex As Exception

            End Try

            Try
                SubmitPCWin.Close()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' A height below 50 pixels is treated as minimized. Each child window's visibility is recorded
    ''' and the window hidden; on a larger size, only the windows recorded as visible are shown
    ''' again. The form is rescaled only once startup is done.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Me.Height < 50 Then
            ShowGraphsWin = GraphsWin.Visible
            GraphsWin.Hide()
        ElseIf ShowGraphsWin = True Then
            GraphsWin.Show()
        End If

        If Me.Height < 50 Then
            ShowStartWin = StartWin.Visible
            StartWin.Hide()
        ElseIf ShowStartWin = True Then
            StartWin.Show()
        End If

        If Me.Height < 50 Then
            ShowChooseCycleWin = ChooseCycleWin.Visible
            ChooseCycleWin.Hide()
        ElseIf ShowChooseCycleWin = True Then
            ChooseCycleWin.Show()
        End If

        If Me.Height < 50 Then
            ShowFuelWizardWin = FuelWizardWin.Visible
            FuelWizardWin.Hide()
        ElseIf ShowFuelWizardWin = True Then
            FuelWizardWin.Show()
        End If

        If Me.Height < 50 Then
            ShowWebSubmitWin = WebSubmitWin.Visible
            WebSubmitWin.Hide()
        ElseIf ShowWebSubmitWin = True Then
            WebSubmitWin.Show()
        End If

        If Me.Height < 50 Then
            ShowWebEditWin = WebEditWin.Visible
            WebEditWin.Hide()
        ElseIf ShowWebEditWin = True Then
            WebEditWin.Show()
        End If

        'NotePad Errors

        If Me.Height < 50 Then
            ShowSubmitWin = SubmitWin.Visible
            SubmitWin.Hide()
        ElseIf ShowSubmitWin = True Then
            SubmitWin.Show()
        End If

        If Me.Height < 50 Then
            ShowSubmitPCWin = SubmitPCWin.Visible
            SubmitPCWin.Hide()
        ElseIf ShowSubmitPCWin = True Then
            SubmitPCWin.Show()
        End If

        If Me.Height < 50 Then
            ShowCalibrationWin = CalibrationWin.Visible
            CalibrationWin.Hide()
        ElseIf ShowCalibrationWin = True Then
            CalibrationWin.Show()
        End If

        'Firmware version
        If Me.Height < 50 Then
            ShowVersionWin = VersionWin.Visible
            VersionWin.Hide()
        ElseIf ShowVersionWin = True Then
            VersionWin.Show()
        End If

        If Me.Height < 50 Then
            ShowIxtaroWin = IxtaroWin.Visible
            IxtaroWin.Hide()
        ElseIf ShowIxtaroWin = True Then
            IxtaroWin.Show()
        End If

        If StartupDone = True Then ScaleForm()


    End Sub

    ''' <summary>
    ''' On the first run of a ClickOnce network deployment, copies the Start menu shortcut file to
    ''' the desktop, overwriting any existing copy. A failed copy is ignored.
    ''' </summary>
    Private Sub CreateDesktopIcon()
        Dim DeskTopStr As String
        Dim IconDir As String

        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            If (System.Deployment.Application.ApplicationDeployment.CurrentDeployment.IsFirstRun) Then
                DeskTopStr = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\\PowerLab 8v2.appref-ms"
                IconDir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs) & "\ZENVIVIA Direct\PowerLab 8v2.appref-ms"

                Try
                    System.IO.File.Copy(IconDir, DeskTopStr, True)
                Catch e As Exception

                End Try


            End If

        End If

    End Sub

End Class
