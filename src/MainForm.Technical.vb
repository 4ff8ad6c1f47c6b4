Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Technical tab commands "

    ' The Technical tab's manual commands, one per button in this order: BP12, BP34, BP56, BP78,
    ' PWM, DSCHPWM, Cells, Flags, Reset, End and Slave Mode. Each is sent as these four header
    ' letters, the channel and two words high byte first (9 bytes). The charger echoes the 9
    ' bytes and adds the CRC, high byte first, of the channel and the two words from TechCRCSeed.
    Private ReadOnly TechHeaders() As String = {"Man1", "Man3", "Man5", "Man7", "ManP", "ManD", "ManC", "ManF", "ManR", "ManE", "ManS"}
    Private Const TechCRCSeed As Int32 = 1500

    ' Pending requests: a button sets its flag with the channel and the values of the inputs beside
    ' it, and DoWork sends one request per call and clears its flag.
    Private TechNext(10) As Boolean
    Private TechSlave(10) As Int16
    Private TechWord1(10) As Int32, TechWord2(10) As Int32

    Private Sub TechRequest(ByVal Num As Int16, ByVal Word1 As Int32, ByVal Word2 As Int32)
        TechSlave(Num) = SlaveTextToNum(TechSlaveNumBox.Text)
        TechWord1(Num) = Word1
        TechWord2(Num) = Word2
        TechNext(Num) = True
    End Sub

    ''' <summary>
    ''' The check boxes as one flags word, at the bits ConvertData reads from General Flags #2.
    ''' </summary>
    Private Function TechFlags() As Integer
        Dim bin(15) As Boolean
        bin(0) = CheckShuntFET.Checked
        bin(1) = CheckDschEnable.Checked
        bin(4) = CheckRegenEnable.Checked
        bin(5) = CheckFastAVG.Checked
        bin(6) = CheckRenrafenEnable.Checked
        bin(7) = CheckBPEnable.Checked
        bin(8) = CheckUseNodes.Checked
        bin(10) = CheckAmpsLowRange.Checked
        bin(11) = CheckAmpsDschRange.Checked
        TechFlags = bintoint(bin)
    End Function

    Private Sub BP12But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP12But.Click
        TechRequest(0, BPPWM1.Value, BPPWM2.Value)
    End Sub

    Private Sub BP34But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP34But.Click
        TechRequest(1, BPPWM3.Value, BPPWM4.Value)
    End Sub

    Private Sub BP56But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP56But.Click
        TechRequest(2, BPPWM5.Value, BPPWM6.Value)
    End Sub

    Private Sub BP78But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP78But.Click
        TechRequest(3, BPPWM7.Value, BPPWM8.Value)
    End Sub

    Private Sub PWMBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWMBut.Click
        TechRequest(4, ManualPWM.Value, 0)
    End Sub

    Private Sub DSCHPWMBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSCHPWMBut.Click
        TechRequest(5, ManualDSCHPWM.Value, 0)
    End Sub

    Private Sub CellsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CellsBut.Click
        TechRequest(6, SetCh1Cells.Value, 0)
    End Sub

    Private Sub FlagsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlagsBut.Click
        TechRequest(7, TechFlags(), 0)
    End Sub

    Private Sub ResetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBut.Click
        TechRequest(8, 0, 0)
    End Sub

    Private Sub EndBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndBut.Click
        TechRequest(9, 0, 0)
    End Sub

    Private Sub SlaveModeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlaveModeBut.Click
        TechRequest(10, 0, 0)
    End Sub

    ''' <summary>
    ''' Sends Technical tab command Num as SetButton sends a button, up to 3 tries. A valid reply is
    ''' 11 bytes whose last two, high byte first, equal the CRC of bytes 4 to 8 as sent.
    ''' </summary>
    Private Sub SetTechnical(ByVal Num As Int16)
        Dim TXPacket(8) As Byte
        Dim RXPacket(20) As Byte
        Dim CRC As Int32
        Dim I, TryNum As Short

        CommandBusy = True
        For I = 0 To 3
            TXPacket(I) = Asc(TechHeaders(Num).Chars(I))
        Next I
        TXPacket(4) = TechSlave(Num)
        TXPacket(5) = (TechWord1(Num) >> 8) And &HFF
        TXPacket(6) = TechWord1(Num) And &HFF
        TXPacket(7) = (TechWord2(Num) >> 8) And &HFF
        TXPacket(8) = TechWord2(Num) And &HFF
        CRC = TechCRCSeed
        For I = 4 To 8
            CRC16Byte(TXPacket(I), CRC)
        Next I

        For TryNum = 1 To 3
            Try
                RXThresholdNum(11)
                SerialPort1.Write(TXPacket, 0, 9)
            Catch ex As Exception
            End Try

            WaitRXData(10)

            For I = 0 To 20
                RXPacket(I) = 0
            Next I

            Try
                SerialPort1.Read(RXPacket, 0, 11)
            Catch ex As Exception
            End Try

            If (RXPacket(9) * 256 + RXPacket(10)) = CRC Then
                NoDataCNT = 0
                Exit For
            End If
            WriteLogBox(TechHeaders(Num) & " Error")
        Next TryNum

        CommandBusy = False
    End Sub

#End Region

End Class
