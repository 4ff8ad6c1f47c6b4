' The released firmware images are not part of this source and cannot be had. Every LoadVnnn
' below therefore loads the same blank placeholder image: PlaceholderLen zero bytes. It lets a
' firmware update run end to end (StartUpdate, then OnTimedEvent in MainForm.SerialFormEvents.vb) against a
' charger stand-in; it is not working charger firmware.
Partial Module Firmware

    ''' <summary>
    ''' The image to send, bytes 0 to CodeLen - 1.
    ''' </summary>
    Public D() As Byte

    ''' <summary>
    ''' 4 blocks of 2048 bytes. OnTimedEvent sends 2048 bytes per block and judges the download
    ''' from the reply to a full last block, so the length is a whole number of blocks. Zero bytes
    ''' reach the wire unchanged whatever the port encoding.
    ''' </summary>
    Private Const PlaceholderLen As Integer = 4 * 2048

    Private Sub LoadPlaceholder()
        ReDim D(PlaceholderLen - 1)
        CodeLen = PlaceholderLen
    End Sub

    Public Sub LoadV320()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV321()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV322()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV324()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV325()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV329()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV330()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV331()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV332()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV333()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV334()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV335()
        LoadPlaceholder()
    End Sub

    Public Sub LoadV336()
        LoadPlaceholder()
    End Sub

End Module
