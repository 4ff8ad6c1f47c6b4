' Turns charger error codes into display text, runs a serial-port scan paced by repeated calls,
' and fills the form's battery-setting combo boxes. ScanPorts acts on every fourth call, using
' ScanDelay as the counter and stepping ScanItemNum through CommList, either for a firmware check
' or for an automatic charger search. Choosing a battery type rebuilds the cut-off, charge-limit,
' regen-amps and regen-volts lists from ranges set per type, and marks one entry "Recommended".
' The single-value loaders then select a stored code in those lists by matching its text prefix,
' adding the text if it is missing. Codes count half-amps for currents, and tenths of a volt above
' 10 V for voltages.
Imports System
Imports System.Threading
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.IO
Imports System.Array
Imports System.Collections.Generic
Imports System.Deployment
Imports System.Deployment.Application
Imports System.ApplicationException
Imports System.ComponentModel.ByteConverter
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into CommList of the next port the scan will try. Zero means "not started", and the
    ''' scan turns it into 1.
    ''' </summary>
    Private ScanItemNum As Short
    ''' <summary>
    ''' Call counter that paces ScanPorts. A port is tried only after the counter passes 4, and the
    ''' counter stops rising at 1000 so the Short cannot overflow.
    ''' </summary>
    Private ScanDelay As Short
    ''' <summary>
    ''' Set while the firmware-update port scan is running. ScanPorts clears it after the last port
    ''' has been tried.
    ''' </summary>
    Private ScanFirmware As Boolean

    ''' <summary>
    ''' Display names for battery types 0 to 6. LoadBatteryTypeRange loads them in this order, so a
    ''' name's list index is the BType code that the range loaders receive.
    ''' </summary>
    Private Const B0Type As String = "12/24V Standard Car Battery (50% DOD)"
    Private Const B1Type As String = "12/24V Small AGM Pb 7Ahr (95% DOD)"
    ''' <summary>
    ''' Top of the charge-limit list for battery type 1 in LoadBatteryCLimitRange.
    ''' </summary>
    Private Const B1MaxAmpsMax As Single = 14
    Private Const B2Type As String = "12/24V Flooded Deep Cycle (50% DOD)"
    Private Const B3Type As String = "12/24V Flooded Pb Motorcyle Battery (50% DOD)"
    Private Const B4Type As String = "12/24V Optima AGM Pb Car Battery (95% DOD)"
    ''' <summary>
    ''' Recommended and maximum regen voltage for battery type 4 in LoadRegenVSetRange.
    ''' </summary>
    Private Const B4RenrafenVoltsRec As Single = 15.6
    Private Const B4RenrafenVoltsMax As Single = 15.8
    Private Const B5Type As String = "13.2V(4S)/26.4v(8S) A123 2P 4600mAh"
    ''' <summary>
    ''' Recommended and maximum regen amps for battery type 5 in LoadRegenMaxAmpsRange. The list
    ''' shows these values negated.
    ''' </summary>
    Private Const B5RenrafenAmpsRec As Single = 37
    Private Const B5RenrafenAmpsMax As Single = 46
    Private Const B6Type As String = "13.2V(4S)/26.4v(8S) A123 4P 9200mAh"
    ''' <summary>
    ''' Voltage step used to build both the cut-off voltage list and the regen voltage list.
    ''' </summary>
    Private Const BalanceStartVoltsStp As Single = 0.1

    ''' <summary>
    ''' Maps an error code to fixed text with a Select Case. Codes not listed (for example 0, 53 to
    ''' 77, 91, 101 to 104) leave Text empty. The fallback then shows the number stored in
    ''' ErrorCode(SlaveNum), not the Code argument itself.
    ''' </summary>
    Public Function ErrorTXT(ByVal Code As Short, ByVal SlaveNum As Short) As String
        Dim Text As String = ""

        Select Case Code
            Case 1
                Text = "Increase Supply"
            Case 2
                Text = "Supply Less than 10V"
            Case 3
                Text = "Supply Above 32 volts"
            Case 4
                Text = "Supply Unstable"
            Case 5
                Text = "Preset not for 8S"
            Case 6
                Text = "Bad Preset Version"
            Case 7
                Text = "NiCd Amps HiTemp"
            Case 8
                Text = "Possible Series Chargers"
            Case 9
                Text = "Preset Library Empty"
            Case 10
                Text = "Low Voltage Cell"
            Case 11
                Text = "Preset is Hidden"
            Case 12
                Text = "Reverse Polarity"
            Case 13
                Text = "Preset is Empty"
            Case 14
                Text = "ENTER not Pressed"
            Case 15
                Text = "System SOFTSTART"
            Case 16
                Text = "Preset is Locked"
            Case 17
                Text = "Cells No Add Up"
            Case 18
                Text = "Max Cells Error"
            Case 19
                Text = "No Pack"
            Case 20
                Text = "Bad Cell Count"
            Case 21
                Text = "Bad Expansion Channel Number"
            Case 22
                Text = "Cells Exceeded"
            Case 23
                Text = "Un-Bal. Only"
            Case 24
                Text = "Charge Timeout"
            Case 25
                Text = "Cell Count Changed"
            Case 26
                Text = "NiCd Detected"
            Case 27
                Text = "Cells Count not Correct"
            Case 28
                Text = "Cell Over Voltage"
            Case 29
                Text = "High Temperature"
            Case 30
                Text = "Supply Increased 33%"
            Case 31
                Text = "Expansion Channel Comm. Error"
            Case 32
                Text = "Safety Charge Stop"
            Case 33
                Text = "Low Dsch. Volts"
            Case 34
                Text = "Wrong Cell Count"
            Case 35
                Text = "Supply V. down 37%"
            Case 36
                Text = "Supply < Low Limit"
            Case 37
                Text = "Options Corrupt"
            Case 38
                Text = "High Node V. Drop"
            Case 39
                Text = "Expansion Ch. Comm. Error"
            Case 40
                Text = "Node Over Amps"
            Case 41
                Text = "1 Master allowed"
            Case 42
                Text = "Error on Expansion Ch."
            Case 43
                Text = "Error on Master"
            Case 44
                Text = "Banana Over Amps"
            Case 45
                Text = "WDT System Reset"
            Case 46
                Text = "SVS System Reset"
            Case 47
                Text = "Bananas Removed"
            Case 48
                Text = "Negative Amps"
            Case 49
                Text = "Charge not Allowed"
            Case 50
                Text = "Cell Too High or Low"
            Case 51
                Text = "Pack Below 3.0V"
            Case 52
                Text = "Low Volt (Replace Bad Pack)"
            Case 78
                Text = "High Voltage When off"
            Case 79
                Text = "CH1 Cell Count out of Range"
            Case 80
                Text = "Regen High Volt is corrupt"
            Case 81
                Text = "CHSNUMBER stuck in a loop"
            Case 82
                Text = "Amps Out of Range"
            Case 83
                Text = "Low Supply Volt is corrupt"
            Case 84
                Text = "Regen and Charge are Enabled"
            Case 85
                Text = "Amps Negative in Charge"
            Case 86
                Text = "Amps Positive in Dischage"
            Case 87
                Text = "Regen with no Discharge"
            Case 88
                Text = "AMPSDSCHRANGE in Charge Mode"
            Case 89
                Text = "Supply Battery has changed"
            Case 90
                Text = "Unknown Screen Number"
            Case 92
                Text = "Mux Number Error"
            Case 93
                Text = "Calibration Checksum is Bad"
            Case 94
                Text = "Bad EEPROM Write"
            Case 95
                Text = "Bypass Overvolt"
            Case 96
                Text = "PWM Ratio Too High"
            Case 97
                Text = "Amps were not read on Startup"
            Case 98
                Text = "P_RAMPRESET not Master"
            Case 99
                Text = "Bad Mode Number"
            Case 100
                Text = "Temp Out of Range"
            Case 105
                Text = "Preset not Validated"
            Case 106
                Text = "Preset number out of Range"
            Case 107
                Text = "Charge Timeout out of Range"
            Case 108
                Text = "Preset Loaded while Charging"
            Case 109
                Text = "Charge Termination Unknown"
            Case 110
                Text = "Exp. Ch. found in Mode 30"
            Case 111
                Text = "Preset Cell OverVolts too High"
            Case 112
                Text = "MEASUREDDUTY > 1024"
            Case 113
                Text = "Charge PWM not Regulating"
            Case 114
                Text = "Bad Preset Checksum while Running"
            Case 115
                Text = "Bad Preset Checksum on Start"
            Case 116
                Text = "Bad Ram Checksum on Start"
            Case 117
                Text = "Bad Segment Checksum on Start"
            Case 118
                Text = "Bad Segment Checksum Running"
            Case 119
                Text = "Banans Connected while charging"
            Case 120
                Text = "Cell Count not Verified"
            Case 121
                Text = "Shunt FET off while Renrafen./Dsch."
            Case 122
                Text = "Unknown Chemistry"
            Case 123
                Text = "No Charge Screens to Show"
            Case 124
                Text = "Bad Run Screen Number"
            Case 125
                Text = "Cell Count is Zero"
            Case 126
                Text = "Recursive Overflow"
            Case 127
                Text = "Discharge Mode Timeout"
            Case 128
                Text = "Peek Detect set past 15 minutes"
            Case 129
                Text = "NiCd Chem must use FallBack"
            Case 130
                Text = "Lithium chem must not use FallBack"
            Case 131
                Text = "Oscillator Calibration Erased"
            Case 132
                Text = "Bad Amps Calibration"
            Case 133
                Text = "PWM Duty cycle Too Low"
            Case 134
                Text = "Bad Options on Exp. Ch."
            Case 135
                Text = "Zero Amps PWM Too High"
            Case 136
                Text = "Charge and Discharge Enabled"
            Case 137
                Text = "Bad Preset Checksum in Ram "
            Case 138
                Text = "Discharge Amps are Positive"
            Case 139
                Text = "Discharge over 120 Watts"
            Case 140
                Text = "Charge A. Set Too Low"
            Case 141
                Text = "Cell Detection Min is Zero"
            Case 142
                Text = "No Prev Charge Screens to Show"
            Case 143
                Text = "Corrupt Charge Voltage"
            Case 144
                Text = "Copy Preset Error"
            Case 145
                Text = "Discharge Set Amps Out of Range"
            Case 146
                Text = "Discharge Cutoff Volts Error"
            Case 147
                Text = "Discharge and Bypass are Enabled"
            Case 149
                Text = "Bypass and Discharge @ Same Time"
            Case 151
                Text = "PWMOUT16 is Zero"
            Case 152
                Text = "Switching Frequency Changed"
            Case 153
                Text = "Available"
            Case 154
                Text = "Bad Expansion Ch. Preset CRC"
            Case 155
                Text = "Exp. Ch. Start Error 1"
            Case 156
                Text = "Network Buffer Full"
            Case 157
                Text = "Unknown NETBUFFER Command"
            Case 158
                Text = "Available"
            Case 159
                Text = "Discharge Over Current"
            Case 200
                Text = "Memory Dump Location 0"
            Case 201
                Text = "Memory Dump Location 1"
            Case 202
                Text = "Memory Dump Location 2"
            Case 203
                Text = "Manual Memory Dump"
            Case 204
                Text = "Memory Dump Location 4"
            Case 205
                Text = "Memory Dump Location 5"
            Case 206
                Text = "Memory Dump Location 6"
            Case 207
                Text = "Memory Dump Location 7"
            Case 208
                Text = "Memory Dump Location 8"
            Case 209
                Text = "Memory Dump Location 9"
            Case 210
                Text = "Memory Dump Location 10"
        End Select

        ' Only reached with an empty Text when no case matched. The "0" format prints the stored
        ' code as a whole number.
        If Text = "" Then Text = Format(ErrorCode(SlaveNum), "0")

        ErrorTXT = Text

    End Function


    ''' <summary>
    ''' Behaviour depends on the first true condition. While SendCode is set, only ScanDelay
    ''' advances. A firmware scan opens each listed port and calls StartUpdate. An open port with a
    ''' found charger only watches the no-data counter. "Auto" mode hands the next port name to
    ''' openportfast on a new thread. Any other state reports no data.
    ''' </summary>
    Private Sub ScanPorts()
        'this subroutine opens a com port and sends and reads data to see if the port has a
        'charger through that port. The program then waits until either the data is received or
        'it times out
        If SendCode Then
        ElseIf ScanFirmware Then
            ' ScanDelay is reset to 1 and then incremented at the end of the call. It reaches 5
            ' again after four more calls, so one port is tried every fourth call.
            If ScanDelay > 4 Then
                ScanDelay = 1  'restart counter
                Dim CommName As String = ""

                ' Index 0 is never tried. The scan starts at 1, and after the last index it wraps
                ' back to 1.
                If ScanItemNum = 0 Then ScanItemNum = 1
                'set commname to the next possible port name
                'if we have tried all the possible names then shut off port scanning
                If ScanItemNum <= CommList.Items.Count Then
                    ' A failed open is reported in FirmwareBox and the scan carries on.
                    ' StartUpdate runs only if the port actually ended up open.
                    Try
                        CommName = CommList.Items(ScanItemNum)
                        openport(CommName)
                        FirmwareBox.Text = FirmwareBox.Text & vbCrLf & "Checking Port " & CommName & " for firmware update..."
                    Catch e As Exception
                        FirmwareBox.Text = FirmwareBox.Text & vbCrLf & "ERROR opening Port " & CommName
                    End Try

                    If SerialPort1.IsOpen Then StartUpdate()

                    'if we have finished a scan then setup for another
                    If ScanFirmware Then
                        ' The index only advances if ScanFirmware is still set after StartUpdate
                        ' returns. With 4 items, ports 1, 2 and 3 are tried. After port 3 the
                        ' index becomes 4, which is greater than 3, so it resets to 1, the problem
                        ' steps are shown and scanning stops.
                        ScanItemNum = ScanItemNum + 1
                        If ScanItemNum > CommList.Items.Count - 1 Then
                            ScanItemNum = 1
                            ShowProblemSteps()
                            ScanFirmware = False
                        End If
                    End If
                Else
                    ' An index past the end of the list, which the wrap above keeps from
                    ' happening, resets the scan to its starting state.
                    ScanItemNum = 0
                End If
            End If
        ElseIf (ChargerFound(0) And SerialPort1.IsOpen) Then 'the port is open and gpcharger is as sloted
            ' With a charger found on the open port, the status message changes only after
            ' NoDataCNT passes NoDataMAX.
            If NoDataCNT > NoDataMAX Then Status.Text = "No Data from " & Title
        ElseIf CommList.Text = "Auto" Then 'scan until a charger is found

            ' Same every-fourth-call pacing as the firmware scan. Here the list wraps to index 1
            ' and the scan never stops while CommList reads "Auto".
            If ScanDelay > 4 Then
                ScanDelay = 1  'restart counter
                ' Cleared first so that a failed lookup in the Try below leaves it empty. The
                ' empty name keeps the test thread from starting.
                AutoCommName = "" 'clear the commname

                'if firstime through then start at 1
                If ScanItemNum = 0 Then ScanItemNum = 1
                'set commname to the next possible port name
                'if we have tried all the possible names then start at the first name
                If ScanItemNum <= CommList.Items.Count Then
                    Try
                        AutoCommName = CommList.Items(ScanItemNum)
                    Catch e As Exception

                    End Try

                    ' With 4 items the order is 1, 2, 3, 1, 2, …. Index 3 is used, and then the
                    ' index wraps.
                    ScanItemNum = ScanItemNum + 1
                    If ScanItemNum > CommList.Items.Count - 1 Then ScanItemNum = 1
                Else
                    ScanItemNum = 0
                End If

                ' The port attempt runs on a separate thread, so the UI thread is not blocked
                ' while a port is opened and tested.
                Dim tstart As New ThreadStart(AddressOf openportfast)
                Dim dotest As New Thread(tstart)
                If Not AutoCommName = "" Then
                    dotest.Start()
                End If
            End If
        Else
            ' The condition is always true, so this branch always sets the no-data status.
            If True Then Status.Text = "No Data from " & Title
        End If

        ' Runs on every call, including the SendCode case, so the pacing counter keeps moving.
        If ScanDelay < 1000 Then ScanDelay = ScanDelay + 1
    End Sub
    ''' <summary>
    ''' Splits EEPROM(c) into a high byte and a low byte. For 1000, Int(1000/256)=3, so msb is 3 and
    ''' lsb is 1000-768=232. Int floors, so -1 gives msb -1 and lsb 255.
    ''' </summary>
    Public Sub CalcEEPROMHL(c As Integer)
        EEPROMmsb(c) = CShort(Int(EEPROM(c) / 256))
        EEPROMlsb(c) = EEPROM(c) - EEPROMmsb(c) * 256
    End Sub

    ''' <summary>
    ''' The two check boxes are kept opposite. Setting the other box raises its handler, which
    ''' writes back the value this box already has. No further CheckedChanged fires, so the exchange
    ''' stops after one bounce.
    ''' </summary>
    Private Sub SupplyEnabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles SupplyEnabled.CheckedChanged
        BatteryEnabled.Checked = Not SupplyEnabled.Checked
    End Sub

    Private Sub BatteryEnabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BatteryEnabled.CheckedChanged
        SupplyEnabled.Checked = Not BatteryEnabled.Checked
    End Sub

    ''' <summary>
    ''' Replaces the list contents with the seven type names, so index 0 to 6 matches the BType
    ''' cases used below.
    ''' </summary>
    Private Sub LoadBatteryTypeRange()
        Dim NewStr(6) As String
        NewStr(0) = B0Type
        NewStr(1) = B1Type
        NewStr(2) = B2Type
        NewStr(3) = B3Type
        NewStr(4) = B4Type
        NewStr(5) = B5Type
        NewStr(6) = B6Type

        BatteryTypeList.Items.Clear()
        BatteryTypeList.Items.AddRange(NewStr)
    End Sub

    ''' <summary>
    ''' Builds the cut-off list from RecVolt up to MaxVolt in steps of BalanceStartVoltsStp. The
    ''' entry equal to MinVolt is marked "Recommended". Every case repeats the defaults, so each
    ''' type gets 10.00V to 12.50V, which is 26 entries with 11.00V marked. With ShowRec set, the
    ''' marked entry is selected.
    ''' </summary>
    Private Sub LoadBatteryCutOffRange(BType As Short, ShowRec As Boolean)
        Dim i As Short
        Dim NewStr(0) As String
        Dim TempStr As String = ""
        i = 0

        Dim RecVolt As Single = 10.0
        Dim MinVolt As Single = 11.0
        Dim MaxVolt As Single = 12.5

        ' Types 0 and any unlisted code keep the default values set above.
        Select Case BType
            Case 1
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5
            Case 2
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5

            Case 3
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5

            Case 4
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5

            Case 5
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5
            Case 6
                RecVolt = 10.0
                MinVolt = 11.0
                MaxVolt = 12.5

        End Select

        ' The loop variable is a Single that adds 0.1 each pass and may not land exactly on the
        ' limit. The +0.01 keeps the final value in the list.
        For CutVolts As Single = RecVolt To (MaxVolt + 0.01) Step BalanceStartVoltsStp
            ReDim Preserve NewStr(i)

            ' A tolerance is used instead of equality because the accumulated Single may differ
            ' slightly from MinVolt. If no entry matches, TempStr stays empty.
            If Math.Abs(CutVolts - MinVolt) < 0.001 Then
                ' The literal text becomes part of the format, so the recommended item reads like
                ' "11.00V     Recommended". The single-value loaders depend on that prefix.
                NewStr(i) = Format(CutVolts, "0.00V" & "     Recommended")
                TempStr = NewStr(i)
            Else
                NewStr(i) = Format(CutVolts, "0.00V")
            End If
            i = i + 1

        Next

        BatteryCutOffList.Items.Clear()
        BatteryCutOffList.Items.AddRange(NewStr)
        ' Setting Text to the saved recommended string selects it among the rebuilt items.
        If ShowRec Then BatteryCutOffList.Text = TempStr

    End Sub

    ''' <summary>
    ''' Charge-limit list in whole amps from RecAmps to MaxAmps, with MinAmps marked. Type 1 gives
    ''' 1.0A to 14.0A with 7.0A marked. Type 6 gives 1.0A to 60.0A with the last entry, 60.0A,
    ''' marked. Type 0 uses the defaults, with 30.0A marked.
    ''' </summary>
    Private Sub LoadBatteryCLimitRange(BType As Short, ShowRec As Boolean)
        Dim i As Short
        Dim NewStr(0) As String

        Dim TempStr As String = ""
        i = 0

        Dim RecAmps As Single = 1.0
        Dim MinAmps As Single = 30
        Dim MaxAmps As Single = 60

        Select Case BType
            Case 1
                RecAmps = 1
                MinAmps = 7
                MaxAmps = B1MaxAmpsMax

            Case 2
                RecAmps = 1
                MinAmps = 50
                MaxAmps = 60

            Case 3
                RecAmps = 1
                MinAmps = 20
                MaxAmps = 60

            Case 4
                RecAmps = 1
                MinAmps = 50
                MaxAmps = 60

            Case 5
                RecAmps = 1
                MinAmps = 40
                MaxAmps = 60
            Case 6
                RecAmps = 1
                MinAmps = 60
                MaxAmps = 60

        End Select

        ' Whole-amp steps. Because of this, an odd half-amp code later fails to match and is
        ' appended by LoadBatteryCLimit.
        For CutAmps As Single = RecAmps To (MaxAmps + 0.01) Step 1.0
            ReDim Preserve NewStr(i)

            If Math.Abs(CutAmps - MinAmps) < 0.001 Then
                NewStr(i) = Format(CutAmps, "0.0A" & "     Recommended")
                TempStr = NewStr(i)
            Else
                NewStr(i) = Format(CutAmps, "0.0A")
            End If
            i = i + 1

        Next

        BatteryCLimitList.Items.Clear()
        BatteryCLimitList.Items.AddRange(NewStr)
        If ShowRec Then BatteryCLimitList.Text = TempStr
    End Sub

    ''' <summary>
    ''' Same scheme as the charge-limit list, but each value is shown negated. Type 5 gives -1.0A to
    ''' -46.0A with -37.0A marked, and type 1 gives -1.0A to -7.0A with -3.0A marked.
    ''' </summary>
    Private Sub LoadRegenMaxAmpsRange(BType As Short, ShowRec As Boolean)
        Dim i As Short
        Dim NewStr(0) As String

        Dim TempStr As String = ""
        i = 0

        Dim RecAmps As Single = 1.0
        Dim MinAmps As Single = 20
        Dim MaxAmps As Single = 60

        Select Case BType
            Case 1
                RecAmps = 1
                MinAmps = 3
                MaxAmps = 7

            Case 2
                RecAmps = 1
                MinAmps = 30
                MaxAmps = 60

            Case 3
                RecAmps = 1
                MinAmps = 10
                MaxAmps = 30

            Case 4
                RecAmps = 1
                MinAmps = 50
                MaxAmps = 60

            Case 5
                RecAmps = 1
                MinAmps = B5RenrafenAmpsRec
                MaxAmps = B5RenrafenAmpsMax
            Case 6
                RecAmps = 1
                MinAmps = 60
                MaxAmps = 60

        End Select

        For CutAmps As Single = RecAmps To (MaxAmps + 0.01) Step 1.0
            ReDim Preserve NewStr(i)

            If Math.Abs(CutAmps - MinAmps) < 0.001 Then
                ' Negating here means the text matches what LoadRegenMaxAmps builds from -c*0.5.
                NewStr(i) = Format(-CutAmps, "0.0A" & "     Recommended")
                TempStr = NewStr(i)
            Else
                NewStr(i) = Format(-CutAmps, "0.0A")
            End If
            i = i + 1

        Next

        RegenMaxAmpsList.Items.Clear()
        RegenMaxAmpsList.Items.AddRange(NewStr)
        If ShowRec Then RegenMaxAmpsList.Text = TempStr
    End Sub

    ''' <summary>
    ''' Regen voltage list from 12.00V in 0.1 V steps. Most types run to 15.00V (31 entries) with
    ''' 14.40V marked. Type 4 runs to 15.80V with 15.60V marked. Types 5 and 6 stop at 14.40V, so
    ''' the marked entry is the last one.
    ''' </summary>
    Private Sub LoadRegenVSetRange(BType As Short, ShowRec As Boolean)
        Dim i As Short
        Dim NewStr(0) As String
        Dim TempStr As String = ""
        i = 0

        Dim RecVolt As Single = 12
        Dim MinVolt As Single = 14.4
        Dim MaxVolt As Single = 15.0

        Select Case BType
            Case 1
                RecVolt = 12
                MinVolt = 14.4
                MaxVolt = 15.0
            Case 2
                RecVolt = 12
                MinVolt = 14.4
                MaxVolt = 15.0

            Case 3
                RecVolt = 12
                MinVolt = 14.4
                MaxVolt = 15.0
            Case 4
                RecVolt = 12
                MinVolt = B4RenrafenVoltsRec
                MaxVolt = B4RenrafenVoltsMax
            Case 5
                RecVolt = 12
                MinVolt = 14.4
                MaxVolt = 14.4
            Case 6
                RecVolt = 12
                MinVolt = 14.4
                MaxVolt = 14.4

        End Select

        For CutVolts As Single = RecVolt To (MaxVolt + 0.01) Step BalanceStartVoltsStp
            ReDim Preserve NewStr(i)

            If Math.Abs(CutVolts - MinVolt) < 0.001 Then
                NewStr(i) = Format(CutVolts, "0.00V" & "     Recommended")
                TempStr = NewStr(i)
            Else
                NewStr(i) = Format(CutVolts, "0.00V")
            End If
            i = i + 1

        Next

        RegenVSetList.Items.Clear()
        RegenVSetList.Items.AddRange(NewStr)
        If ShowRec Then RegenVSetList.Text = TempStr
    End Sub
    ''' <summary>
    ''' Only sets the WarnDOD box, and only when ShowRec is True. Types 2 and 3, plus type 0 and
    ''' unlisted codes through the default, check it. Types 1, 4, 5 and 6 clear it.
    ''' </summary>
    Private Sub LoadWarnDODRange(BType As Short, ShowRec As Boolean)

        Dim Yes As Boolean = True
        Select Case BType
            Case 1
                Yes = False

            Case 2
                Yes = True

            Case 3
                Yes = True

            Case 4
                Yes = False


            Case 5
                Yes = False

            Case 6
                Yes = False

        End Select

        If ShowRec Then WarnDOD.Checked = Yes
    End Sub

    ''' <summary>
    ''' c counts half-amps: 14 gives "7.0A". Items are matched on their leading characters, so "7.0A
    ''' Recommended" is found. The suffix is then added back so that Text equals the full item. A
    ''' value with no match, such as c=15 giving "7.5A", is appended to the list and then shown.
    ''' </summary>
    Private Sub LoadBatteryCLimit(ByVal c As Short)
        'displays the values in the discharge amps comboboxes
        'for cbox value is one for every .5 amp
        Dim TempBatAmps As String = Format(c * 0.5, "0.0A")
        Dim foundit As Boolean = False  'found a matching value
        Dim Reccomended As Boolean = False

        For Each item As String In BatteryCLimitList.Items
            ' Comparing only the first Len characters still tells "1.0A" from "11.0A", because the
            ' first four characters of "11.0A" are "11.0".
            If (TempBatAmps = Mid(item, 1, Len(TempBatAmps))) Then
                If InStr(item, "Recommended", CompareMethod.Text) > 0 Then Reccomended = True
                foundit = True
                Exit For
            End If
        Next
        If Reccomended Then TempBatAmps = TempBatAmps & "     Recommended"

        If Not foundit Then
            BatteryCLimitList.Items.Add(TempBatAmps)
        End If

        BatteryCLimitList.Text = TempBatAmps
    End Sub
    ''' <summary>
    ''' Same lookup as LoadBatteryCLimit, against the negated regen list. For example, c=74 gives
    ''' "-37.0A", which matches the recommended entry for type 5.
    ''' </summary>
    Private Sub LoadRegenMaxAmps(ByVal c As Short)
        'displays the values in the discharge amps comboboxes
        'for cbox value is one for every .5 amp
        Dim TempBatAmps As String = Format(-c * 0.5, "0.0A")
        Dim foundit As Boolean = False  'found a matching value
        Dim Reccomended As Boolean = False

        For Each item As String In RegenMaxAmpsList.Items
            If (TempBatAmps = Mid(item, 1, Len(TempBatAmps))) Then
                If InStr(item, "Recommended", CompareMethod.Text) > 0 Then Reccomended = True
                foundit = True
                Exit For
            End If
        Next
        If Reccomended Then TempBatAmps = TempBatAmps & "     Recommended"

        If Not foundit Then
            RegenMaxAmpsList.Items.Add(TempBatAmps)
        End If

        RegenMaxAmpsList.Text = TempBatAmps
    End Sub
    ''' <summary>
    ''' Exact match only. This list has no "Recommended" suffix to allow for, and a missing value is
    ''' appended before being shown.
    ''' </summary>
    Private Sub LoadSupplyCLimit(ByVal c As Short)
        'displays the values in the supply amps comboboxes
        'for cbox value is one for every .5 amp
        Dim TempSupplyAmps As String = Format(c * 0.5, "0.0A")
        Dim foundit As Boolean = False  'found a matching value

        For Each item As String In SupplyCLimitList.Items
            If item = TempSupplyAmps Then
                foundit = True
                Exit For
            End If
        Next

        If Not foundit Then
            SupplyCLimitList.Items.Add(TempSupplyAmps)
        End If

        SupplyCLimitList.Text = TempSupplyAmps
    End Sub

    ''' <summary>
    ''' The code is turned into text by NumtoSupplyCutOffVolts, so c=10 gives "11.00V", the
    ''' recommended cut-off. It is matched by prefix, with the same suffix handling as the amps
    ''' loaders.
    ''' </summary>
    Private Sub LoadBatteryCutOff(ByVal c As Short)
        'display cutoff voltage for battery or supply
        Dim TempBatVolt As String = NumtoSupplyCutOffVolts(c)
        Dim foundit As Boolean = False  'found a matching value
        Dim Reccomended As Boolean = False


        For Each item As String In BatteryCutOffList.Items
            If (TempBatVolt = Mid(item, 1, Len(TempBatVolt))) Then
                If InStr(item, "Recommended", CompareMethod.Text) > 0 Then Reccomended = True
                foundit = True
                Exit For
            End If
        Next

        If Reccomended Then TempBatVolt = TempBatVolt & "     Recommended"

        If Not foundit Then
            BatteryCutOffList.Items.Add(TempBatVolt)
        End If

        BatteryCutOffList.Text = TempBatVolt
    End Sub
    ''' <summary>
    ''' Uses the same tenth-volt conversion for the regen voltage list. For example, c=44 gives
    ''' "14.40V", the recommended entry for most types.
    ''' </summary>
    Private Sub LoadRegenVSet(ByVal c As Short)
        'display cutoff voltage for battery or supply
        Dim TempBatVolt As String = NumtoSupplyCutOffVolts(c)
        Dim foundit As Boolean = False  'found a matching value
        Dim Reccomended As Boolean = False


        For Each item As String In RegenVSetList.Items
            If (TempBatVolt = Mid(item, 1, Len(TempBatVolt))) Then
                If InStr(item, "Recommended", CompareMethod.Text) > 0 Then Reccomended = True
                foundit = True
                Exit For
            End If
        Next

        If Reccomended Then TempBatVolt = TempBatVolt & "     Recommended"

        If Not foundit Then
            RegenVSetList.Items.Add(TempBatVolt)
        End If

        RegenVSetList.Text = TempBatVolt
    End Sub

    ''' <summary>
    ''' Exact-text lookup in the supply cut-off list. A missing voltage is appended and then shown.
    ''' </summary>
    Private Sub LoadSupplyCutOff(ByVal c As Short)
        'display cutoff voltage for battery or supply
        Dim TempSupplyVolt As String = NumtoSupplyCutOffVolts(c)
        Dim foundit As Boolean = False  'found a matching value

        For Each item As String In SupplyCutOffList.Items
            If TempSupplyVolt = item Then
                foundit = True
                Exit For
            End If
        Next

        If Not foundit Then
            SupplyCutOffList.Items.Add(TempSupplyVolt)
        End If

        SupplyCutOffList.Text = TempSupplyVolt
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires on a user choice, not when code changes the selection. Every
    ''' dependent list is therefore rebuilt, with its recommended entry shown, only when the user
    ''' picks a type.
    ''' </summary>
    Private Sub BatteryTypeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BatteryTypeList.SelectionChangeCommitted
        LoadBatteryCutOffRange(BatteryTypeList.SelectedIndex, True)
        LoadBatteryCLimitRange(BatteryTypeList.SelectedIndex, True)
        LoadRegenMaxAmpsRange(BatteryTypeList.SelectedIndex, True)
        LoadRegenVSetRange(BatteryTypeList.SelectedIndex, True)
        LoadWarnDODRange(BatteryTypeList.SelectedIndex, True)

    End Sub
    ''' <summary>
    ''' Performs the same rebuild of all dependent lists and the WarnDOD box as a committed type
    ''' selection, using the current selection.
    ''' </summary>
    Private Sub Use2x12V_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadBatteryCutOffRange(Me.BatteryTypeList.SelectedIndex, True)
        LoadBatteryCLimitRange(Me.BatteryTypeList.SelectedIndex, True)
        LoadRegenMaxAmpsRange(Me.BatteryTypeList.SelectedIndex, True)
        LoadRegenVSetRange(Me.BatteryTypeList.SelectedIndex, True)
        LoadWarnDODRange(Me.BatteryTypeList.SelectedIndex, True)
    End Sub
    ''' <summary>
    ''' Looks up the type name by list position. A code equal to or beyond the item count returns an
    ''' empty string.
    ''' </summary>
    Public Function NumtoBatteryType(ByVal c As Short) As String
        'convert integer to battery type
        Dim Str As String = ""

        'see the .xls file for conversion Num to batttype
        If c < BatteryTypeList.Items.Count Then Str = BatteryTypeList.Items(c)

        Return Str
    End Function
    ''' <summary>
    ''' The Str argument is not read. The result is the list's current selection, and "no selection"
    ''' (-1) is returned as 255.
    ''' </summary>
    Public Function BatteryTypetoNum(ByVal Str As String) As Short
        'convert BatteryType Mode Name to number

        Dim c As Short = 0

        'get index of selected item, -1=None
        c = BatteryTypeList.SelectedIndex

        'if -1 then value is a big number
        If c < 0 Then c = c + 256

        'see the .xls file for conversion
        Return c
    End Function

    ''' <summary>
    ''' Reverses the tenth-volt encoding. If RVal gives 11.0, then 11.0*10-100=10, which
    ''' NumtoSupplyCutOffVolts turns back into "11.00V".
    ''' </summary>
    Public Function SupplyCutOffVoltstoNum(ByVal Str As String) As Short
        Dim c As Short = 0

        c = Math.Round((RVal(Str) * 10) - 100, 0)
        Return c
    End Function
    ''' <summary>
    ''' Example: c=25 gives 25/10+10=12.5, formatted as "12.50V". The two-decimal form must match
    ''' the list items built by the range loaders, or the lookups append duplicates.
    ''' </summary>
    Public Function NumtoSupplyCutOffVolts(ByVal c As Short) As String
        'convert integer to a big string of numbers
        Dim Str As String = ""
        Str = Format((c / 10) + 10, "0.00") + "V"
        Return Str
    End Function

End Class
