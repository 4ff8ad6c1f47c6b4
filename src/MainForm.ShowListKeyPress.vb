' Filters keyboard input for many text-entry controls on the main form by rewriting each
' keystroke's character before the control receives it. The preset show-list handlers discard
' every typed character. The two greeting lines and the preset name-line-1 fields cap their
' right-trimmed length at 11, 16 or 28 characters while still letting backspace through, and
' report the cap through WriteStatus. The name-line-1 handlers also record in one form-level flag
' that typing happened there. For the T-series name fields, both the cap and that record depend on
' the AdvancedProperties check box and the ShowDeveloper switch at the moment of each key press.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "MainForm Variables"
    ''' <summary>
    ''' Declared Shared, so one value serves every MainForm instance, and other code can set it as
    ''' MainForm.ShowDeveloper without a form reference. It starts False. Together with
    ''' AdvancedProperties.Checked it decides whether the PresetT name fields below are
    ''' length-limited and whether typing in them raises NameL1KeyPressed. While it is False, those
    ''' fields accept text of any length.
    ''' </summary>
    Public Shared ShowDeveloper As Boolean
    ''' <summary>
    ''' A class-level Dim makes this a private instance field that starts False. Every keystroke in
    ''' a Preset1 to Preset25 name-line-1 field sets it True, while a PresetT keystroke overwrites
    ''' it with the current AdvancedProperties/ShowDeveloper condition. Its value therefore reflects
    ''' the outcome of the most recent name-line-1 keystroke rather than accumulating. Nothing in
    ''' this file resets it.
    ''' </summary>
    Dim NameL1KeyPressed As Boolean

#End Region

#Region "MainForm Events"

#Region "3 Line Fields"

    ''' <summary>
    ''' Each ShowList handler from here to PresetT50 has the same body, so no typed character ever
    ''' reaches these controls. Changes made by code or with the mouse are unaffected, because only
    ''' the KeyPress event is intercepted.
    ''' </summary>
    Private Sub Preset10ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset10ShowList.KeyPress

        ' Replacing KeyChar hands the control the null character ChrW(0) in place of the key, and
        ' a text control does not insert that character. Backspace, Enter and letters are all
        ' swallowed alike, because the key is never tested first.
        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset11ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset11ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset12ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset12ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset13ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset13ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset14ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset14ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset15ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset15ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset16ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset16ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset17ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset17ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset18ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset18ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset19ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset19ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset20ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset20ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset21ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset21ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset22ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset22ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset23ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset23ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset24ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset24ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub Preset25ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset25ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    ''' <summary>
    ''' The T-numbered show lists, T1 through T50, get exactly the same treatment as the numbered
    ''' ones above, so no keystroke of any kind is entered. Here the T prefix changes nothing. This
    ''' differs from the T name fields further down, where the cap and the flag depend on the
    ''' advanced and developer switches.
    ''' </summary>
    Private Sub PresetT1ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT1ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT2ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT2ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT3ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT3ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT4ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT4ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT5ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT5ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT6ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT6ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT7ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT7ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT8ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT8ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT9ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT9ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT10ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT10ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT11ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT11ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT12ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT12ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT13ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT13ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT14ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT14ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT15ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT15ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT16ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT16ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT17ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT17ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT18ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT18ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT19ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT19ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT20ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT20ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT21ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT21ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT22ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT22ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT23ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT23ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT24ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT24ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT25ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT25ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT26ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT26ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT27ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT27ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT28ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT28ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT29ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT29ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT30ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT30ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT31ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT31ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT32ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT32ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT33ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT33ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT34ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT34ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT35ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT35ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT36ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT36ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT37ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT37ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT38ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT38ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT39ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT39ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT40ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT40ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT41ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT41ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT42ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT42ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT43ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT43ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT44ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT44ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT45ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT45ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT46ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT46ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT47ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT47ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT48ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT48ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    Private Sub PresetT49ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT49ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub
    ''' <summary>
    ''' Last of the show-list handlers. Each handler is tied to one control through its Handles
    ''' clause, and nothing here loops over controls, so another show-list control would need its
    ''' own handler of this form.
    ''' </summary>
    Private Sub PresetT50ShowList_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT50ShowList.KeyPress

        e.KeyChar = ChrW(0) 'forces the keypresses to kill themselves

    End Sub

    ''' <summary>
    ''' GreetingL2 allows at most 11 counted characters. Because sender is typed Object, sender.Text
    ''' is resolved by late binding at run time, which requires Option Strict Off. If the sender had
    ''' no Text member, a run-time error would be raised here rather than a compile-time one.
    ''' </summary>
    Private Sub GreetingL2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GreetingL2.KeyPress

        ' The test runs before the key is applied, so it sees the text as it stood: at 10
        ' characters the 11th is accepted, and at 11 anything but backspace (ChrW(8)) becomes
        ' ChrW(0). RTrim drops trailing spaces from the count, so "HELLO" followed by 8 spaces
        ' counts as 5 and more can be typed, although the box already holds 13 characters. VB's
        ' And evaluates both sides, which is harmless here because neither side has side effects.
        If Len(RTrim(sender.Text)) >= 11 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("11 Characters Max")

    End Sub
    ''' <summary>
    ''' GreetingL1 follows the same rule as GreetingL2, with a 16-character cap. The two limits are
    ''' independent, one per line.
    ''' </summary>
    Private Sub GreetingL1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GreetingL1.KeyPress

        ' Both statements after Then belong to the single-line If, so WriteStatus runs only for a
        ' blocked key. Worked case: with 16 counted characters, typing "A" is blocked and "16
        ' Characters Max" is written again on every further attempt. Backspace still passes and
        ' brings the count to 15, after which the next character is accepted.
        If Len(RTrim(sender.Text)) >= 16 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("16 Characters Max")

    End Sub

#End Region

#Region "Presets Name Line 1"

    ''' <summary>
    ''' The Preset1 to Preset25 name-line-1 handlers share one body. Each applies a 28-character cap
    ''' to the right-trimmed text, always allows backspace, and marks unconditionally that the user
    ''' typed in a name-line-1 field.
    ''' </summary>
    Private Sub Preset1NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset1NameL1.KeyPress
        ' This uses the same pre-insertion check as the greeting lines. With 27 counted characters
        ' the 28th is accepted; with 28, the key becomes ChrW(0) and "28 Characters Max" goes to
        ' the status line. Only ChrW(8) is exempt, so at the cap Enter and the control characters
        ' produced by Ctrl key combinations are blocked as well.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        ' Because this line sits after the If, it runs for every key, including backspace and keys
        ' just blocked. The flag therefore records that a key was pressed in the field, not that
        ' its text changed.
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset2NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset2NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset3NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset3NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset4NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset4NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset5NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset5NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset6NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset6NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset7NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset7NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset8NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset8NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset9NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset9NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset10NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset10NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset11NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset11NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset12NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset12NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset13NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset13NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset14NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset14NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset15NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset15NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset16NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset16NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset17NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset17NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset18NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset18NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset19NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset19NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset20NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset20NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset21NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset21NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset22NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset22NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset23NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset23NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    Private Sub Preset24NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset24NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    ''' <summary>
    ''' Last numbered name handler. The limit 28 appears literally twice in each handler, once in
    ''' the comparison and once in the status message, so the two must be kept in step in every
    ''' handler.
    ''' </summary>
    Private Sub Preset25NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Preset25NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = True
    End Sub

    ''' <summary>
    ''' The PresetT1 to PresetT5 name fields differ from the numbered ones in one respect. Both
    ''' their cap and the flag depend on two switches read at key-press time:
    ''' AdvancedProperties.Checked and the shared ShowDeveloper.
    ''' </summary>
    Private Sub PresetT1NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT1NameL1.KeyPress
        ' All four conditions must hold for a key to be blocked, so with either switch off there
        ' is no limit at all. For example, with 28 counted characters and AdvancedProperties
        ' unchecked, typing "X" goes through and the text grows to 29. Turning the switches on
        ' later does not shorten existing text. It only blocks further non-backspace keys while
        ' the count stays at 28 or more.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) And AdvancedProperties.Checked = True And ShowDeveloper = True Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        ' Only the first = is an assignment; the others are comparisons that bind tighter than
        ' And, so the flag receives the Boolean result of the whole condition. With both switches
        ' on it becomes True; otherwise it becomes False. That also clears a True left by an
        ' earlier keystroke in a numbered name field.
        NameL1KeyPressed = AdvancedProperties.Checked = True And ShowDeveloper = True
    End Sub

    Private Sub PresetT2NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT2NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) And AdvancedProperties.Checked = True And ShowDeveloper = True Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = AdvancedProperties.Checked = True And ShowDeveloper = True
    End Sub

    Private Sub PresetT3NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT3NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) And AdvancedProperties.Checked = True And ShowDeveloper = True Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = AdvancedProperties.Checked = True And ShowDeveloper = True
    End Sub

    Private Sub PresetT4NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT4NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) And AdvancedProperties.Checked = True And ShowDeveloper = True Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = AdvancedProperties.Checked = True And ShowDeveloper = True
    End Sub

    ''' <summary>
    ''' Last of the T name handlers in this group. It behaves exactly like T1 to T4: the cap and the
    ''' flag follow the two switches, while backspace is never blocked.
    ''' </summary>
    Private Sub PresetT5NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT5NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> ChrW(8) And AdvancedProperties.Checked = True And ShowDeveloper = True Then e.KeyChar = ChrW(0) : WriteStatus("28 Characters Max")
        NameL1KeyPressed = AdvancedProperties.Checked = True And ShowDeveloper = True
    End Sub
#End Region

#End Region

End Class
