' Chooses a firmware loader from UpdateVersion. LoadFirmware clears CodeLen, calls the LoadV
' routine that matches a recognized version, sets ProductCode, and returns whether any version
' matched. Callers must set UpdateVersion before calling it.
Partial Module Firmware

    ''' <summary>
    ''' LoadFirmware sets this to zero on every call, before any loader runs.
    ''' </summary>
    Public CodeLen As Integer

    Public UpdateVersion As Short
    ''' <summary>
    ''' Assigned only when a version matches, so after an unrecognized version it keeps its earlier
    ''' value.
    ''' </summary>
    Public ProductCode As String

    Public Function LoadFirmware() As Boolean

        Dim loadOK As Boolean = False

        ' Reset first, so an unrecognized version leaves CodeLen at zero.
        CodeLen = 0

        ' Select Case True checks each equality in order. Versions not listed, such as 323 or 326,
        ' match no case, so loadOK stays False.
        Select Case True
            Case UpdateVersion = 320
                Call LoadV320()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 321
                Call LoadV321()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 322
                Call LoadV322()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 324
                Call LoadV324()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 325
                Call LoadV325()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 329
                Call LoadV329()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 330
                Call LoadV330()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 331
                Call LoadV331()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 332
                Call LoadV332()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 333
                Call LoadV333()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 334
                Call LoadV334()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 335
                Call LoadV335()
                ProductCode = "8"
                loadOK = True
            Case UpdateVersion = 336
                Call LoadV336()
                ProductCode = "8"
                loadOK = True
        End Select

        ' False means no loader ran and ProductCode was left unchanged.
        Return loadOK

    End Function

End Module
