' Reader stand-in: a plain AcroRd32.exe for the program's Help items, which start
' "AcroRd32.exe /n/a ""page=N&zoom=...&navpanes=1&pagemode=..."" ""<help file>""".
' It shows nothing; it appends one line "<help file><TAB>page=N" to AcroRd32.log in the
' working folder (the program's current folder) and ends.
Module AcroRd32

    Sub Main(ByVal Args() As String)
        Dim HelpFile As String = ""
        Dim Page As String = ""
        Dim NextIsOpenParameters As Boolean = False

        For Each Arg As String In Args
            If NextIsOpenParameters Then
                ' The open parameters are "name=value" pairs joined by "&".
                For Each Pair As String In Split(Arg, "&")
                    If LCase(Left(Pair, 5)) = "page=" Then Page = Mid(Pair, 6)
                Next
                NextIsOpenParameters = False
            ElseIf LCase(Arg) = "/a" OrElse LCase(Arg) = "/n/a" Then
                NextIsOpenParameters = True
            End If
        Next
        ' The file comes last on the command line.
        If Args.Length > 0 Then HelpFile = Args(Args.Length - 1)

        IO.File.AppendAllText(IO.Path.Combine(Environment.CurrentDirectory, "AcroRd32.log"), HelpFile & vbTab & "page=" & Page & vbLf)
    End Sub

End Module
