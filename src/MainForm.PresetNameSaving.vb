' Persists preset names and show-list text from the form's controls into numbered preset slots,
' and colours a per-preset indicator according to where spaces fall in the typed name.
' SaveOpenPresetName turns a slot number into the matching pair of controls and passes their text
' to SavePresetNameL1 and then SavePresetShow. The TextChanged handlers for name boxes 1 to 11 run
' on every edit. Each one first recomputes its indicator colour through ScrollBreak, then saves
' the new name at once, but only while the shared NameL1KeyPressed flag is True. Option Strict Off
' is what lets the handlers read Text from the untyped eventSender through late binding.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Slots 1 to 25 read from the Preset{n} controls and slots 26 to 75 from the PresetT{n-25}
    ''' controls, so slot 30 saves PresetT5NameL1 and PresetT5ShowList. For every slot the name is
    ''' saved before the show list.
    ''' </summary>
    Public Sub SaveOpenPresetName(ByVal PNum As Short)
        Select Case PNum
            Case 1
                SavePresetNameL1(1, Preset1NameL1.Text)
                SavePresetShow(1, Preset1ShowList.Text)
            Case 2
                SavePresetNameL1(2, Preset2NameL1.Text)
                SavePresetShow(2, Preset2ShowList.Text)
            Case 3
                SavePresetNameL1(3, Preset3NameL1.Text)
                SavePresetShow(3, Preset3ShowList.Text)
            Case 4
                SavePresetNameL1(4, Preset4NameL1.Text)
                SavePresetShow(4, Preset4ShowList.Text)
            Case 5
                SavePresetNameL1(5, Preset5NameL1.Text)
                SavePresetShow(5, Preset5ShowList.Text)
            Case 6
                SavePresetNameL1(6, Preset6NameL1.Text)
                SavePresetShow(6, Preset6ShowList.Text)
            Case 7
                SavePresetNameL1(7, Preset7NameL1.Text)
                SavePresetShow(7, Preset7ShowList.Text)
            Case 8
                SavePresetNameL1(8, Preset8NameL1.Text)
                SavePresetShow(8, Preset8ShowList.Text)
            Case 9
                SavePresetNameL1(9, Preset9NameL1.Text)
                SavePresetShow(9, Preset9ShowList.Text)
            Case 10
                SavePresetNameL1(10, Preset10NameL1.Text)
                SavePresetShow(10, Preset10ShowList.Text)
            Case 11
                SavePresetNameL1(11, Preset11NameL1.Text)
                SavePresetShow(11, Preset11ShowList.Text)
            Case 12
                SavePresetNameL1(12, Preset12NameL1.Text)
                SavePresetShow(12, Preset12ShowList.Text)
            Case 13
                SavePresetNameL1(13, Preset13NameL1.Text)
                SavePresetShow(13, Preset13ShowList.Text)
            Case 14
                SavePresetNameL1(14, Preset14NameL1.Text)
                SavePresetShow(14, Preset14ShowList.Text)
            Case 15
                SavePresetNameL1(15, Preset15NameL1.Text)
                SavePresetShow(15, Preset15ShowList.Text)
            Case 16
                SavePresetNameL1(16, Preset16NameL1.Text)
                SavePresetShow(16, Preset16ShowList.Text)
            Case 17
                SavePresetNameL1(17, Preset17NameL1.Text)
                SavePresetShow(17, Preset17ShowList.Text)
            Case 18
                SavePresetNameL1(18, Preset18NameL1.Text)
                SavePresetShow(18, Preset18ShowList.Text)
            Case 19
                SavePresetNameL1(19, Preset19NameL1.Text)
                SavePresetShow(19, Preset19ShowList.Text)
            Case 20
                SavePresetNameL1(20, Preset20NameL1.Text)
                SavePresetShow(20, Preset20ShowList.Text)
            Case 21
                SavePresetNameL1(21, Preset21NameL1.Text)
                SavePresetShow(21, Preset21ShowList.Text)
            Case 22
                SavePresetNameL1(22, Preset22NameL1.Text)
                SavePresetShow(22, Preset22ShowList.Text)
            Case 23
                SavePresetNameL1(23, Preset23NameL1.Text)
                SavePresetShow(23, Preset23ShowList.Text)
            Case 24
                SavePresetNameL1(24, Preset24NameL1.Text)
                SavePresetShow(24, Preset24ShowList.Text)
            Case 25
                SavePresetNameL1(25, Preset25NameL1.Text)
                SavePresetShow(25, Preset25ShowList.Text)
            ' From this case on, the slot number is the control suffix plus 25, so PresetT1 is
            ' slot 26 and PresetT50 is slot 75. Keep that offset when adding or changing a case,
            ' or the text will be saved under another preset's slot.
            Case 26
                SavePresetNameL1(26, PresetT1NameL1.Text)
                SavePresetShow(26, PresetT1ShowList.Text)
            Case 27
                SavePresetNameL1(27, PresetT2NameL1.Text)
                SavePresetShow(27, PresetT2ShowList.Text)
            Case 28
                SavePresetNameL1(28, PresetT3NameL1.Text)
                SavePresetShow(28, PresetT3ShowList.Text)
            Case 29
                SavePresetNameL1(29, PresetT4NameL1.Text)
                SavePresetShow(29, PresetT4ShowList.Text)
            Case 30
                SavePresetNameL1(30, PresetT5NameL1.Text)
                SavePresetShow(30, PresetT5ShowList.Text)
            Case 31
                SavePresetNameL1(31, PresetT6NameL1.Text)
                SavePresetShow(31, PresetT6ShowList.Text)
            Case 32
                SavePresetNameL1(32, PresetT7NameL1.Text)
                SavePresetShow(32, PresetT7ShowList.Text)
            Case 33
                SavePresetNameL1(33, PresetT8NameL1.Text)
                SavePresetShow(33, PresetT8ShowList.Text)
            Case 34
                SavePresetNameL1(34, PresetT9NameL1.Text)
                SavePresetShow(34, PresetT9ShowList.Text)
            Case 35
                SavePresetNameL1(35, PresetT10NameL1.Text)
                SavePresetShow(35, PresetT10ShowList.Text)
            Case 36
                SavePresetNameL1(36, PresetT11NameL1.Text)
                SavePresetShow(36, PresetT11ShowList.Text)
            Case 37
                SavePresetNameL1(37, PresetT12NameL1.Text)
                SavePresetShow(37, PresetT12ShowList.Text)
            Case 38
                SavePresetNameL1(38, PresetT13NameL1.Text)
                SavePresetShow(38, PresetT13ShowList.Text)
            Case 39
                SavePresetNameL1(39, PresetT14NameL1.Text)
                SavePresetShow(39, PresetT14ShowList.Text)
            Case 40
                SavePresetNameL1(40, PresetT15NameL1.Text)
                SavePresetShow(40, PresetT15ShowList.Text)
            Case 41
                SavePresetNameL1(41, PresetT16NameL1.Text)
                SavePresetShow(41, PresetT16ShowList.Text)
            Case 42
                SavePresetNameL1(42, PresetT17NameL1.Text)
                SavePresetShow(42, PresetT17ShowList.Text)
            Case 43
                SavePresetNameL1(43, PresetT18NameL1.Text)
                SavePresetShow(43, PresetT18ShowList.Text)
            Case 44
                SavePresetNameL1(44, PresetT19NameL1.Text)
                SavePresetShow(44, PresetT19ShowList.Text)
            Case 45
                SavePresetNameL1(45, PresetT20NameL1.Text)
                SavePresetShow(45, PresetT20ShowList.Text)
            Case 46
                SavePresetNameL1(46, PresetT21NameL1.Text)
                SavePresetShow(46, PresetT21ShowList.Text)
            Case 47
                SavePresetNameL1(47, PresetT22NameL1.Text)
                SavePresetShow(47, PresetT22ShowList.Text)
            Case 48
                SavePresetNameL1(48, PresetT23NameL1.Text)
                SavePresetShow(48, PresetT23ShowList.Text)
            Case 49
                SavePresetNameL1(49, PresetT24NameL1.Text)
                SavePresetShow(49, PresetT24ShowList.Text)
            Case 50
                SavePresetNameL1(50, PresetT25NameL1.Text)
                SavePresetShow(50, PresetT25ShowList.Text)
            Case 51
                SavePresetNameL1(51, PresetT26NameL1.Text)
                SavePresetShow(51, PresetT26ShowList.Text)
            Case 52
                SavePresetNameL1(52, PresetT27NameL1.Text)
                SavePresetShow(52, PresetT27ShowList.Text)
            Case 53
                SavePresetNameL1(53, PresetT28NameL1.Text)
                SavePresetShow(53, PresetT28ShowList.Text)
            Case 54
                SavePresetNameL1(54, PresetT29NameL1.Text)
                SavePresetShow(54, PresetT29ShowList.Text)
            Case 55
                SavePresetNameL1(55, PresetT30NameL1.Text)
                SavePresetShow(55, PresetT30ShowList.Text)
            Case 56
                SavePresetNameL1(56, PresetT31NameL1.Text)
                SavePresetShow(56, PresetT31ShowList.Text)
            Case 57
                SavePresetNameL1(57, PresetT32NameL1.Text)
                SavePresetShow(57, PresetT32ShowList.Text)
            Case 58
                SavePresetNameL1(58, PresetT33NameL1.Text)
                SavePresetShow(58, PresetT33ShowList.Text)
            Case 59
                SavePresetNameL1(59, PresetT34NameL1.Text)
                SavePresetShow(59, PresetT34ShowList.Text)
            Case 60
                SavePresetNameL1(60, PresetT35NameL1.Text)
                SavePresetShow(60, PresetT35ShowList.Text)
            Case 61
                SavePresetNameL1(61, PresetT36NameL1.Text)
                SavePresetShow(61, PresetT36ShowList.Text)
            Case 62
                SavePresetNameL1(62, PresetT37NameL1.Text)
                SavePresetShow(62, PresetT37ShowList.Text)
            Case 63
                SavePresetNameL1(63, PresetT38NameL1.Text)
                SavePresetShow(63, PresetT38ShowList.Text)
            Case 64
                SavePresetNameL1(64, PresetT39NameL1.Text)
                SavePresetShow(64, PresetT39ShowList.Text)
            Case 65
                SavePresetNameL1(65, PresetT40NameL1.Text)
                SavePresetShow(65, PresetT40ShowList.Text)
            Case 66
                SavePresetNameL1(66, PresetT41NameL1.Text)
                SavePresetShow(66, PresetT41ShowList.Text)
            Case 67
                SavePresetNameL1(67, PresetT42NameL1.Text)
                SavePresetShow(67, PresetT42ShowList.Text)
            Case 68
                SavePresetNameL1(68, PresetT43NameL1.Text)
                SavePresetShow(68, PresetT43ShowList.Text)
            Case 69
                SavePresetNameL1(69, PresetT44NameL1.Text)
                SavePresetShow(69, PresetT44ShowList.Text)
            Case 70
                SavePresetNameL1(70, PresetT45NameL1.Text)
                SavePresetShow(70, PresetT45ShowList.Text)
            Case 71
                SavePresetNameL1(71, PresetT46NameL1.Text)
                SavePresetShow(71, PresetT46ShowList.Text)
            Case 72
                SavePresetNameL1(72, PresetT47NameL1.Text)
                SavePresetShow(72, PresetT47ShowList.Text)
            Case 73
                SavePresetNameL1(73, PresetT48NameL1.Text)
                SavePresetShow(73, PresetT48ShowList.Text)
            Case 74
                SavePresetNameL1(74, PresetT49NameL1.Text)
                SavePresetShow(74, PresetT49ShowList.Text)
            Case 75
                SavePresetNameL1(75, PresetT50NameL1.Text)
                SavePresetShow(75, PresetT50ShowList.Text)
            ' Any number outside 1 to 75, including 0 and negatives, lands here and saves nothing,
            ' with no error raised, so a wrong slot number gives the caller no feedback.
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the indicator colour from the text's layout: green when the text is blank or has a
    ''' space at character 12 or 13 (1-based), red otherwise. The colour comes back through the
    ''' ByRef BreakColor. When a caller passes a control property such as Preset1Break.ForeColor, VB
    ''' copies the value in and writes it back to the property after the sub returns, which is how
    ''' the label changes colour.
    ''' </summary>
    Public Sub ScrollBreak(ByVal TStr As String, ByRef BreakColor As System.Drawing.Color)
        ' Padding to 28 characters makes sure Mid at positions 12 and 13 always finds a character.
        ' For example, "HELLO" becomes "HELLO" plus 23 spaces. TStr is ByVal, so the padding never
        ' reaches the caller's text. Text longer than 28 characters is left as it is, and still
        ' only positions 12 and 13 are checked.
        If Len(TStr) < 28 Then TStr = TStr & Space(28 - Len(TStr))
        ' Select Case True takes the first Case whose condition is True, so the order of the
        ' branches sets their priority and the final Case True acts as the default.
        Select Case True
            ' Empty or all-space text counts as green; after the padding above, an empty string
            ' becomes 28 spaces, which trims to an empty string.
            Case Trim(TStr) = ""
                BreakColor = System.Drawing.Color.Green
            ' Worked examples: "HELLO WORLD" is 11 characters, so after padding character 12 is a
            ' pad space and the result is green. "ABCDEFGHIJK LMNOP" has its space at 12, so
            ' green. "ABCDEFGHIJKLMNOP" has L and M at 12 and 13, so it falls through to red.
            Case Mid(TStr, 12, 1) = " " Or Mid(TStr, 13, 1) = " "
                BreakColor = System.Drawing.Color.Green
            ' Reached only when the text is not blank and characters 12 and 13 are both
            ' non-spaces.
            Case True
                BreakColor = System.Drawing.Color.Red
        End Select

    End Sub
	''' <summary>
	''' Runs on every change to the first name box, whether typed or set from code. The indicator
	''' colour is always refreshed. The name is written to slot 1 only while NameL1KeyPressed is
	''' True, so a change made while that flag is False updates the colour without a save.
	''' </summary>
	Private Sub Preset1NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset1NameL1.TextChanged
		' eventSender is declared as Object, so .Text is resolved by late binding at run time.
		' This compiles only because Option Strict is Off, and it needs the sender to have a Text
		' property.
		ScrollBreak(eventSender.Text, Preset1Break.ForeColor)
		' The lowercase .text reaches the same late-bound member, because VB late-bound member
		' lookup ignores case. The slot number here must match the one SaveOpenPresetName uses for
		' this control: 1 for Preset1NameL1.
		If NameL1KeyPressed = True Then SavePresetNameL1(1, eventSender.text)
	End Sub
	''' <summary>
	''' Same pattern as the slot 1 handler: the hard-coded slot 2 and the Preset2Break label must
	''' stay paired with Preset2NameL1.
	''' </summary>
	Private Sub Preset2NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset2NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset2Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(2, eventSender.text)
	End Sub
	Private Sub Preset3NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset3NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset3Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(3, eventSender.text)
	End Sub
	Private Sub Preset4NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset4NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset4Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(4, eventSender.text)
	End Sub
	Private Sub Preset5NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset5NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset5Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(5, eventSender.text)
	End Sub
	Private Sub Preset6NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset6NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset6Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(6, eventSender.text)
	End Sub
	Private Sub Preset7NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset7NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset7Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(7, eventSender.text)
	End Sub
	Private Sub Preset8NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset8NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset8Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(8, eventSender.text)
	End Sub
	Private Sub Preset9NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset9NameL1.TextChanged
		ScrollBreak(eventSender.Text, Preset9Break.ForeColor)
		If NameL1KeyPressed = True Then SavePresetNameL1(9, eventSender.text)
	End Sub
    ''' <summary>
    ''' Slots 10 and 11 follow the same pattern. When copying a handler for another box, change the
    ''' control in Handles, the Break label and the slot number passed to SavePresetNameL1 together,
    ''' as nothing checks that they agree.
    ''' </summary>
    Private Sub Preset10NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset10NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset10Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(10, eventSender.text)
    End Sub
    ''' <summary>
    ''' Slot 11 pairs Preset11NameL1 with Preset11Break and saves to the same slot that Case 11 in
    ''' SaveOpenPresetName uses.
    ''' </summary>
    Private Sub Preset11NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset11NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset11Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(11, eventSender.text)
    End Sub
End Class
