Option Strict Off
Option Explicit On


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the keystroke rule for preset T6's first name line. Handlers T6 through T46 repeat
    ''' this exact body, each bound to its own box through Handles. Changing the limit, the exempt
    ''' key or the message means changing all of them alike.
    ''' </summary>
    Private Sub PresetT6NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT6NameL1.KeyPress
        ' The length is measured on the text before this key is added, and trailing spaces are not
        ' counted. With 27 characters the key is let through, giving 28, and the next key is
        ' refused. "Lead" followed by 30 spaces counts as 4, so typing goes on. An empty box
        ' counts as 0. Backspace, Chr(8), is the only key exempt, so at the limit Enter and other
        ' control characters are refused too.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            ' Changing the character to Chr(0) in the event args, instead of raising an error,
            ' means this keystroke inserts nothing into the box.
            e.KeyChar = Chr(0)
            ' This is written on every refused key, so a held-down key repeats the message. Its
            ' text must stay in step with the 28 used in the test above.
            WriteStatus("28 Characters Max")
        End If
        ' This runs after the test on every keystroke, refused or not. It always ends up equal to
        ' the mode condition at the moment of the last key, never to the outcome of the length
        ' check.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    ''' <summary>
    ''' PresetT7NameL1 is bound to this handler only through its Handles clause, so renaming or
    ''' replacing that control in the designer needs the clause changed too, or the box loses its
    ''' limit.
    ''' </summary>
    Private Sub PresetT7NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT7NameL1.KeyPress
        ' Option Strict Off lets sender.Text be resolved at run time on a System.Object, so this
        ' works for any sender with a Text property and raises a MissingMemberException for one
        ' without.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT8NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT8NameL1.KeyPress
        ' VB's And does not short-circuit, so all three operands are evaluated on every key,
        ' including the read of sender.Text, even when the mode is off.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' NameL1KeyPressed is one field written by every handler here, so after a key in T7 and
        ' then one in T8 it holds only the T8 result and does not record which box was typed in.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT9NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT9NameL1.KeyPress
        ' The limit is enforced only while AdvancedProperties is checked and ShowDeveloper is
        ' true; with either false, a 40-character name is typed in with no refusal and no status
        ' message.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT10NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT10NameL1.KeyPress
        ' Text already longer than the limit, say 35 characters set without typing, still blocks
        ' every key but Backspace, and the user must delete down to 27 before one more character
        ' is accepted.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT11NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT11NameL1.KeyPress
        ' The test measures the current text, not what the key would produce, so with 28 counted
        ' characters and some of them selected, typing over the selection is refused even though
        ' the length would not grow.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT12NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT12NameL1.KeyPress
        ' Delete and the arrow keys raise no KeyPress, so they never reach this handler; at the
        ' limit they still move the caret and remove characters, along with Backspace.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT13NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT13NameL1.KeyPress
        ' Changes that raise no KeyPress, such as setting Text in code, are not measured here, so
        ' only typing is bounded by this test.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT14NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT14NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            ' The refusal works only on the character in the event args; this handler never writes
            ' to the box's Text property.
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT15NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT15NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT16NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT16NameL1.KeyPress
        ' RTrim strips trailing spaces only, so leading spaces count: "  Name" measures 6, and 26
        ' letters after 2 leading spaces put the box at the limit.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' The flag is set on Backspace and on refused keys too, because the assignment depends
        ' only on the two mode values, never on e.KeyChar or the text.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT17NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT17NameL1.KeyPress
        ' Using >= instead of = makes the rule hold for texts already past 28 as well, so no key
        ' except Backspace is accepted from any length of 28 or more.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT18NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT18NameL1.KeyPress
        ' The count is of characters, not of display width, so 28 wide letters and 28 narrow ones
        ' reach the limit alike.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT19NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT19NameL1.KeyPress
        ' The value 28 appears in the test and the message of each of the 41 handlers from T6 to
        ' T46; raising it in one handler alone gives that box a different limit from the rest.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT20NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT20NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            ' Setting the character does not end the handler, which goes on to the flag
            ' assignment, so refusal, status write and flag update all happen in the same call.
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT21NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT21NameL1.KeyPress
        ' Each key of a held-down letter raises its own KeyPress and is tested against the length
        ' the previous repeat left, so holding a letter from 20 counted characters adds exactly 8
        ' and stops at 28.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' At 28 counted characters with the mode on, a Backspace passes and removes one, after
        ' which the next letter is accepted, so the text moves between 27 and 28.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT22NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT22NameL1.KeyPress
        ' Typing in the middle of a 27-character name is allowed and brings it to 28; the caret
        ' position plays no part in the test.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT23NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT23NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            ' The status text is fixed and names no preset, so it does not say which of the boxes
            ' from T6 to T46 refused the key.
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT24NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT24NameL1.KeyPress
        ' A box holding only 10 spaces measures 0, but once a letter is typed after them those
        ' spaces are no longer trailing and count, so only 18 letters fit after them.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT25NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT25NameL1.KeyPress
        ' At 28 counted characters even a typed space is refused, though as a trailing space it
        ' would not raise the count.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT26NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT26NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT27NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT27NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            ' Any later KeyPress handler on this box receives the same args, so it sees Chr(0)
            ' instead of the typed character.
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT28NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT28NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' AdvancedProperties.Checked is read anew on each key, so ticking or clearing the checkbox
        ' takes effect at the next key in any of these boxes, with no other step.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT29NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT29NameL1.KeyPress
        ' Backspace at or over the limit skips the block, so no status is written for it and the
        ' control deletes as usual.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT30NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT30NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            ' If WriteStatus raises an error, the flag assignment below is not reached for that
            ' key, while the character has already been replaced with Chr(0).
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    ''' <summary>
    ''' Like each handler in this run, this one works on the box passed as sender instead of naming
    ''' PresetT31NameL1 in its body, so only the Handles clause differs between handlers.
    ''' </summary>
    Private Sub PresetT31NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT31NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT32NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT32NameL1.KeyPress
        ' Below 28 counted characters every key passes unchanged, control characters included, and
        ' the handler's only effect is setting the flag.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT33NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT33NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' A key in this box with the mode off sets the flag to False, even if an earlier key in
        ' another box set it to True.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT34NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT34NameL1.KeyPress
        ' Len gives the string's count of UTF-16 code units, so a character outside the Basic
        ' Multilingual Plane uses 2 of the 28.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    ''' <summary>
    ''' The args object is a class instance passed by reference, so assigning e.KeyChar in this
    ''' method changes what the control receives, even though e is declared ByVal.
    ''' </summary>
    Private Sub PresetT35NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT35NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT36NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT36NameL1.KeyPress
        ' When typing starts from an empty box, keys alone stop at 28 counted characters; a 29th
        ' can be present only if the text was longer before typing began.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT37NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT37NameL1.KeyPress
        ' With the mode on and 28 counted characters, every key reaching KeyPress except Backspace
        ' is refused, whether letter, digit, space or punctuation.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    ''' <summary>
    ''' Nothing in the body refers to the preset number, so giving another box the same rule takes
    ''' only a copy of this body with a new Handles clause.
    ''' </summary>
    Private Sub PresetT38NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT38NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT39NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT39NameL1.KeyPress
        ' Text made of 26 letters and one trailing space measures 26; a typed letter is accepted
        ' and turns the space into an inner one, giving 28 counted, after which keys are refused.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    ''' <summary>
    ''' Removing this handler or its Handles clause drops both the limit and the flag update for
    ''' PresetT40NameL1 alone; the other boxes keep theirs.
    ''' </summary>
    Private Sub PresetT40NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT40NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT41NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT41NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            ' A refused key inserts nothing, so the text and the caret position stay as they were
            ' before the keystroke.
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT42NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT42NameL1.KeyPress
        ' Because And evaluates every operand, placing the mode term first would not skip reading
        ' the text; the order of the terms changes nothing here.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT43NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT43NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            ' WriteStatus runs after KeyChar has been cleared, so by the time the message is
            ' written the keystroke is already refused.
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT44NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT44NameL1.KeyPress
        ' Digits and spaces inside a name count like letters: "Preset 44" measures 9, leaving 19
        ' more characters before keys are refused.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT45NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT45NameL1.KeyPress
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' The flag becomes True on any key in this box while the mode is on, even one accepted
        ' well under the limit, such as the first letter of an empty name.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
    Private Sub PresetT46NameL1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PresetT46NameL1.KeyPress
        ' The mode values are read in this test and again in the assignment below, and only
        ' WriteStatus, on a refused key, runs between the two reads.
        If Len(RTrim(sender.Text)) >= 28 And e.KeyChar <> Chr(8) And (AdvancedProperties.Checked And ShowDeveloper) Then
            e.KeyChar = Chr(0)
            WriteStatus("28 Characters Max")
        End If
        ' This is the last of the line-1 handlers. The same rule and flag update run for every
        ' preset from T6 to here.
        NameL1KeyPressed = AdvancedProperties.Checked And ShowDeveloper
    End Sub
End Class
