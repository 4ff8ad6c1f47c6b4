Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Drives the START, ChooseCycle and SubmitError windows directly, without showing them, and checks
''' their results against the program's own source and data.
''' </summary>
Public Class FormsTests

    ' Raises a button's Click as a press would; PerformClick does nothing on a hidden form.
    Private Shared Sub Click(win As Form, name As String)
        ' Controls(name) searches only the form's direct children by Name. A button nested in a
        ' container would give Nothing here.
        Dim but As Button = CType(win.Controls(name), Button)
        ' OnClick is protected, so it is reached through reflection with Instance and NonPublic
        ' flags. Invoking it raises Click without checking visibility.
        GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(but, New Object() {EventArgs.Empty})
    End Sub

    ' The start letters DoWork sends for each START.Command, read from src/MainForm.DoWorkPolling.vb:
    ' upper case (UseBananas checked) first, then lower case.
    Private Shared Function DoWorkLetters() As Dictionary(Of Short, String)
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' The loop climbs parent folders until one holds the source file. folder ends as Nothing
        ' if none does.
        While folder IsNot Nothing AndAlso Not File.Exists(Path.Combine(folder.FullName, "src", "MainForm.DoWorkPolling.vb"))
            folder = folder.Parent
        End While
        Assert.NotNull(folder)
        Dim letters As New Dictionary(Of Short, String)
        ' cmd stays 0 until the first "If StartWin.Command = n Then" line. SetButton lines before
        ' that are skipped by the cmd > 0 check.
        Dim cmd As Short = 0
        For Each line As String In File.ReadAllLines(Path.Combine(folder.FullName, "src", "MainForm.DoWorkPolling.vb"))
            ' The pattern takes a single digit, so only commands 1 to 9 are recognised.
            Dim m As Match = Regex.Match(line, "If StartWin\.Command = (\d) Then")
            If m.Success Then
                cmd = CShort(m.Groups(1).Value)
            Else
                ' Each SetButton(StartWin.PackStr, "x"c) line adds its letter to the current
                ' command, in source order. For example, "C" then "c" under command 1 gives "Cc".
                m = Regex.Match(line, "SetButton\(StartWin\.PackStr, ""(\w)""c\)")
                If m.Success And cmd > 0 Then
                    If Not letters.ContainsKey(cmd) Then letters(cmd) = ""
                    letters(cmd) &= m.Groups(1).Value
                End If
            End If
        Next
        Return letters
    End Function

    <Fact>
    Public Sub StartChoicesGiveTheCommandsDoWorkSends()
        Dim letters As Dictionary(Of Short, String) = DoWorkLetters()
        ' Each command's string must hold the upper-case letter first. The choice loop below takes
        ' Chars(0) for bananas checked and Chars(1) for unchecked.
        Assert.Equal("Cc", letters(1))
        Assert.Equal("Dd", letters(2))
        Assert.Equal("Mm", letters(3))
        Assert.Equal("Yy", letters(4))

        Dim win As New NordaVo.START()
        Dim packs As ComboBox = CType(win.Controls("PacksList"), ComboBox)
        Dim bananas As CheckBox = CType(win.Controls("UseBananas"), CheckBox)
        ' Each entry gives a button name, the Command its click must set, and the string DoWork
        ' would send for pack "3" with bananas checked. StoreBut sets Command 1, the same as
        ' charging.
        Dim choices() As Tuple(Of String, Short, String) = {
            Tuple.Create("ChargeBut", 1S, "Se3C"),
            Tuple.Create("DisChargeBut", 2S, "Se3D"),
            Tuple.Create("MonitorBut", 3S, "Se3M"),
            Tuple.Create("CycleBut", 4S, "Se3Y"),
            Tuple.Create("StoreBut", 1S, "Se3C")}

        packs.Text = "3P"
        Assert.Equal("3"c, win.PackStr)
        bananas.Checked = True
        For Each choice As Tuple(Of String, Short, String) In choices
            ' Command is reset before every click, so a button that fails to set it cannot pass on
            ' the previous choice's value.
            win.Command = 0
            Click(win, choice.Item1)
            Assert.Equal(choice.Item2, win.Command)
            ' DoWork sends SetButton(PackStr, letter): "Se" + PackStr + letter.
            Assert.Equal(choice.Item3, "Se" & win.PackStr & letters(win.Command).Chars(0))
        Next

        packs.Text = "None"
        Assert.Equal("l"c, win.PackStr)
        ' With bananas unchecked the lower-case letter is used: "Se" + "l" + "c" gives "Selc".
        bananas.Checked = False
        Click(win, "ChargeBut")
        Assert.Equal("Selc", "Se" & win.PackStr & letters(win.Command).Chars(1))

        ' After the reset, CancelBut must leave Command at 0.
        win.Command = 0
        Click(win, "CancelBut")
        Assert.Equal(0S, win.Command)
    End Sub

    <Fact>
    Public Sub ChooseCycleListsTheCyclesOfTheGraph()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim graph As NordaVo.DataSetRenrafen = CType(Member(main, "DataSetRenrafen"), NordaVo.DataSetRenrafen)
        ' Data is emptied first, so only the five rows added below are listed.
        graph.Data.Clear()
        ' The cycles 1, 1, 1, 2, 2 must come out as one list item per distinct cycle, in order,
        ' giving two items.
        For Each cycle As Integer In New Integer() {1, 1, 1, 2, 2}
            Dim row As NordaVo.DataSetRenrafen.DataRow = graph.Data.NewDataRow()
            row("DateTime") = Date.Now
            row.Cycle = cycle
            graph.Data.AddDataRow(row)
        Next

        main.ChooseCycleWin.LoadTests()

        Dim tests As ListBox = CType(main.ChooseCycleWin.Controls("TestsList"), ListBox)
        Assert.Equal(2, tests.Items.Count)
        Assert.Equal("Cycle 1", tests.Items(0).ToString)
        Assert.Equal("Cycle 2", tests.Items(1).ToString)
    End Sub

    <Fact>
    Public Sub SubmitErrorSavesAnErrorLogRowThatReadsBack()
        Dim main As NordaVo.MainForm = DefaultMainForm()
        Dim log As NordaVo.DataSetLog = CType(Member(main, "DataSetLog"), NordaVo.DataSetLog)
        Dim win As New NordaVo.SubmitError()
        ' The report goes to a fixed temporary file that is read back and then deleted.
        win.TempError = Path.Combine(Path.GetTempPath(), "FormsTestsErrors.xml")
        win.NewError = True
        win.SlaveNum = 0
        win.UpdateAll()
        ' Known values at index 5 of MemoryDump and index 3 of EEPROMDump show where each dump is
        ' stored. EEPROMDump comes back as the row's FlashDump.
        win.MemoryDump(5) = 55
        win.EEPROMDump(3) = 33
        CType(win.Controls("UserNameBox"), TextBox).Text = "Tester"
        CType(win.Controls("DescriptionBox"), TextBox).Text = "Stopped during charge"

        Assert.True(win.SaveReport())

        ' Finding the row in the main form's DataSetLog shows that SaveReport adds the row there,
        ' as well as writing TempError.
        Dim row As NordaVo.DataSetLog.ErrorLogRow = CType(log.ErrorLog.Rows.Find(win.IDNum), NordaVo.DataSetLog.ErrorLogRow)
        Assert.NotNull(row)
        Assert.Equal("Stopped during charge", row.Comments)

        Dim saved As New NordaVo.DataSetLog()
        ' The file is read into a fresh DataSetLog, so the row count and values below come only
        ' from what SaveReport wrote.
        saved.ErrorLog.ReadXml(win.TempError)
        Assert.Equal(1, saved.ErrorLog.Rows.Count)
        Dim back As NordaVo.DataSetLog.ErrorLogRow = CType(saved.ErrorLog.Rows.Find(win.IDNum), NordaVo.DataSetLog.ErrorLogRow)
        Assert.NotNull(back)
        Assert.Equal("Tester", back.UserName)
        Assert.Equal("Stopped during charge", back.Comments)
        Assert.Equal(55, CInt(back.MemoryDump(5)))
        Assert.Equal(33, CInt(back.FlashDump(3)))
        ' PresetsDump is saved at a fixed length of 7680 bytes, although the test filled none of
        ' it.
        Assert.Equal(7680, back.PresetsDump.Length)

        File.Delete(win.TempError)
    End Sub

End Class
