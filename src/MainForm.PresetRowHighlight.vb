Imports NordaVo.O_Ports 'Namespace

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recolours the five controls of each of the 75 preset rows so that only the row for PNum is
    ''' in HighlightColor. Values 1 to 25 select the rows PresetNum1 to PresetNum25, and 26 to 75
    ''' select PresetNumT1 to PresetNumT50. A value that matches no branch leaves every row
    ''' unhighlighted. This sub sets control properties directly, so it has to run on the thread
    ''' that created the form.
    ''' </summary>
    Public Sub HilightSelectedPreset(ByVal PNum As Short)

        ' The selected row takes SystemColors.Control and all others take SystemColors.Window, so
        ' the selection shows as the control face colour against the normal window background.
        ' Both are system colours, so they follow the user's Windows colour scheme rather than
        ' fixed RGB values.
        Dim HighlightColor As Color = SystemColors.Control
        ' This colour also serves as the reset colour, applied to every row that is not PNum on
        ' every call.
        Dim UNHighlightColor As Color = SystemColors.Window

        ' Only the recolouring below is timed.
        Dim TimerVar As New Stopwatch()
        ' Timing starts only after both colour locals are read, so the measured span covers just
        ' the 75 If blocks. Each block makes five BackColor assignments whichever branch runs, so
        ' every call times exactly 375 assignments whatever PNum holds. A value that lights no row
        ' therefore costs as much as one that lights a row.
        TimerVar.Start()

        ' Every row has its own If rather than being part of an ElseIf chain, so all 75 rows are
        ' written on every call. This clears the previous selection without remembering what it
        ' was. For example, a call for 5 made after a call for 3 puts row 3 back to
        ' UNHighlightColor through row 3's Else branch. Only one row ends up highlighted as long
        ' as every compared value is different. The literals are all distinct, but the imported
        ' constants used further down must stay clear of the literals and of each other. A PNum
        ' that matches none of the compared values leaves all 75 rows in UNHighlightColor.
        If PNum = 1 Then
            ' All five controls of a row are given the same colour so the row reads as one band.
            ' Leaving any of them out would leave a gap in the selected row and a stale highlight
            ' in it after the selection moves.
            PresetNum1.BackColor = HighlightColor
            ' Row 1 consists of PresetNum1 plus the controls whose names join the stem Preset1
            ' with Chem, NameL1, NameL2 and ShowList. Every other row repeats this set of five
            ' with its own number or T number in place of 1. A control added to a row has to be
            ' written into both branches of all 75 blocks for the pattern to hold.
            Preset1Chem.BackColor = HighlightColor
            Preset1NameL1.BackColor = HighlightColor
            Preset1NameL2.BackColor = HighlightColor
            Preset1ShowList.BackColor = HighlightColor
        Else
            ' This Else branch is needed even for rows that were not selected before, because the
            ' sub keeps no record of the previous selection and relies on resetting every row.
            PresetNum1.BackColor = UNHighlightColor
            ' Calling the sub twice with the same PNum gives the same result as calling it once,
            ' because the second call writes the same colours to the same 375 properties. For
            ' example, two calls with 1 leave row 1 in HighlightColor and rows 2 to 25 and T1 to
            ' T50 in UNHighlightColor after each call.
            Preset1Chem.BackColor = UNHighlightColor
            Preset1NameL1.BackColor = UNHighlightColor
            Preset1NameL2.BackColor = UNHighlightColor
            Preset1ShowList.BackColor = UNHighlightColor
        End If

        ' PNum is a Short and the literal is an Integer, so PNum is widened before an exact
        ' equality test, with no rounding or range check. Zero, negative values and values from 76
        ' up to 32767 equal none of the literals in these blocks. For those values only the rows
        ' tested against named values could still light.
        If PNum = 2 Then
            PresetNum2.BackColor = HighlightColor
            Preset2Chem.BackColor = HighlightColor
            Preset2NameL1.BackColor = HighlightColor
            Preset2NameL2.BackColor = HighlightColor
            Preset2ShowList.BackColor = HighlightColor
        Else
            PresetNum2.BackColor = UNHighlightColor
            Preset2Chem.BackColor = UNHighlightColor
            Preset2NameL1.BackColor = UNHighlightColor
            Preset2NameL2.BackColor = UNHighlightColor
            Preset2ShowList.BackColor = UNHighlightColor
        End If

        ' Each block writes only its own row's five controls and reads nothing that another block
        ' wrote, so the final colours do not depend on the order of the blocks. Moving a block
        ' would change only the sequence of the assignments, not which row ends up highlighted.
        If PNum = 3 Then
            PresetNum3.BackColor = HighlightColor
            Preset3Chem.BackColor = HighlightColor
            Preset3NameL1.BackColor = HighlightColor
            Preset3NameL2.BackColor = HighlightColor
            Preset3ShowList.BackColor = HighlightColor
        Else
            PresetNum3.BackColor = UNHighlightColor
            Preset3Chem.BackColor = UNHighlightColor
            Preset3NameL1.BackColor = UNHighlightColor
            Preset3NameL2.BackColor = UNHighlightColor
            Preset3ShowList.BackColor = UNHighlightColor
        End If

        ' Worked case for 4: this test is True, so the five row 4 controls take HighlightColor.
        ' Each of the other 74 blocks takes its Else branch, which gives 370 assignments of
        ' UNHighlightColor against 5 of HighlightColor in a single call.
        If PNum = 4 Then
            PresetNum4.BackColor = HighlightColor
            Preset4Chem.BackColor = HighlightColor
            Preset4NameL1.BackColor = HighlightColor
            Preset4NameL2.BackColor = HighlightColor
            Preset4ShowList.BackColor = HighlightColor
        Else
            PresetNum4.BackColor = UNHighlightColor
            Preset4Chem.BackColor = UNHighlightColor
            Preset4NameL1.BackColor = UNHighlightColor
            Preset4NameL2.BackColor = UNHighlightColor
            Preset4ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 5 Then
            PresetNum5.BackColor = HighlightColor
            Preset5Chem.BackColor = HighlightColor
            Preset5NameL1.BackColor = HighlightColor
            Preset5NameL2.BackColor = HighlightColor
            Preset5ShowList.BackColor = HighlightColor
        Else
            PresetNum5.BackColor = UNHighlightColor
            Preset5Chem.BackColor = UNHighlightColor
            Preset5NameL1.BackColor = UNHighlightColor
            Preset5NameL2.BackColor = UNHighlightColor
            Preset5ShowList.BackColor = UNHighlightColor
        End If

        ' For rows 1 to 25 the number in the control names equals the PNum that lights the row, as
        ' here, where 6 lights PresetNum6. That direct match holds only for these 25 rows. The T
        ' rows further down are offset from their PNum.
        If PNum = 6 Then
            PresetNum6.BackColor = HighlightColor
            Preset6Chem.BackColor = HighlightColor
            Preset6NameL1.BackColor = HighlightColor
            Preset6NameL2.BackColor = HighlightColor
            Preset6ShowList.BackColor = HighlightColor
        Else
            PresetNum6.BackColor = UNHighlightColor
            Preset6Chem.BackColor = UNHighlightColor
            Preset6NameL1.BackColor = UNHighlightColor
            Preset6NameL2.BackColor = UNHighlightColor
            Preset6ShowList.BackColor = UNHighlightColor
        End If

        ' Both branches name the same five controls and differ only in the colour. Within one call
        ' each control of this row is therefore assigned once, straight to its final colour. No
        ' control is first set to UNHighlightColor and then to HighlightColor in the same pass.
        If PNum = 7 Then
            PresetNum7.BackColor = HighlightColor
            Preset7Chem.BackColor = HighlightColor
            Preset7NameL1.BackColor = HighlightColor
            Preset7NameL2.BackColor = HighlightColor
            Preset7ShowList.BackColor = HighlightColor
        Else
            PresetNum7.BackColor = UNHighlightColor
            Preset7Chem.BackColor = UNHighlightColor
            Preset7NameL1.BackColor = UNHighlightColor
            Preset7NameL2.BackColor = UNHighlightColor
            Preset7ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 8 Then
            PresetNum8.BackColor = HighlightColor
            Preset8Chem.BackColor = HighlightColor
            Preset8NameL1.BackColor = HighlightColor
            Preset8NameL2.BackColor = HighlightColor
            Preset8ShowList.BackColor = HighlightColor
        Else
            PresetNum8.BackColor = UNHighlightColor
            Preset8Chem.BackColor = UNHighlightColor
            Preset8NameL1.BackColor = UNHighlightColor
            Preset8NameL2.BackColor = UNHighlightColor
            Preset8ShowList.BackColor = UNHighlightColor
        End If

        ' Row 9 is the last plain row with a single digit in its names. From row 10 through 25 the
        ' names carry two digits without padding. A text search for Preset1 also finds the
        ' controls of rows 10 to 19, so the exact name is needed to locate one row's controls.
        If PNum = 9 Then
            PresetNum9.BackColor = HighlightColor
            Preset9Chem.BackColor = HighlightColor
            Preset9NameL1.BackColor = HighlightColor
            Preset9NameL2.BackColor = HighlightColor
            Preset9ShowList.BackColor = HighlightColor
        Else
            PresetNum9.BackColor = UNHighlightColor
            Preset9Chem.BackColor = UNHighlightColor
            Preset9NameL1.BackColor = UNHighlightColor
            Preset9NameL2.BackColor = UNHighlightColor
            Preset9ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 10 Then
            PresetNum10.BackColor = HighlightColor
            Preset10Chem.BackColor = HighlightColor
            Preset10NameL1.BackColor = HighlightColor
            Preset10NameL2.BackColor = HighlightColor
            Preset10ShowList.BackColor = HighlightColor
        Else
            PresetNum10.BackColor = UNHighlightColor
            Preset10Chem.BackColor = UNHighlightColor
            Preset10NameL1.BackColor = UNHighlightColor
            Preset10NameL2.BackColor = UNHighlightColor
            Preset10ShowList.BackColor = UNHighlightColor
        End If

        ' A call with 0 fails this test and every other literal test, so all 75 rows take
        ' UNHighlightColor unless one of the named values tested further down equals 0. The same
        ' holds for any negative PNum.
        If PNum = 11 Then
            PresetNum11.BackColor = HighlightColor
            Preset11Chem.BackColor = HighlightColor
            Preset11NameL1.BackColor = HighlightColor
            Preset11NameL2.BackColor = HighlightColor
            Preset11ShowList.BackColor = HighlightColor
        Else
            PresetNum11.BackColor = UNHighlightColor
            Preset11Chem.BackColor = UNHighlightColor
            Preset11NameL1.BackColor = UNHighlightColor
            Preset11NameL2.BackColor = UNHighlightColor
            Preset11ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 12 Then
            PresetNum12.BackColor = HighlightColor
            Preset12Chem.BackColor = HighlightColor
            Preset12NameL1.BackColor = HighlightColor
            Preset12NameL2.BackColor = HighlightColor
            Preset12ShowList.BackColor = HighlightColor
        Else
            PresetNum12.BackColor = UNHighlightColor
            Preset12Chem.BackColor = UNHighlightColor
            Preset12NameL1.BackColor = UNHighlightColor
            Preset12NameL2.BackColor = UNHighlightColor
            Preset12ShowList.BackColor = UNHighlightColor
        End If

        ' Trace for 13 when T1 was highlighted by an earlier call with 26: this block sets row 13
        ' to HighlightColor, and the T1 block later in the same pass resets T1. Between those two
        ' writes the BackColor properties of both rows hold HighlightColor. When the sub returns,
        ' only row 13 does.
        If PNum = 13 Then
            PresetNum13.BackColor = HighlightColor
            Preset13Chem.BackColor = HighlightColor
            Preset13NameL1.BackColor = HighlightColor
            Preset13NameL2.BackColor = HighlightColor
            Preset13ShowList.BackColor = HighlightColor
        Else
            PresetNum13.BackColor = UNHighlightColor
            Preset13Chem.BackColor = UNHighlightColor
            Preset13NameL1.BackColor = UNHighlightColor
            Preset13NameL2.BackColor = UNHighlightColor
            Preset13ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 14 Then
            PresetNum14.BackColor = HighlightColor
            Preset14Chem.BackColor = HighlightColor
            Preset14NameL1.BackColor = HighlightColor
            Preset14NameL2.BackColor = HighlightColor
            Preset14ShowList.BackColor = HighlightColor
        Else
            PresetNum14.BackColor = UNHighlightColor
            Preset14Chem.BackColor = UNHighlightColor
            Preset14NameL1.BackColor = UNHighlightColor
            Preset14NameL2.BackColor = UNHighlightColor
            Preset14ShowList.BackColor = UNHighlightColor
        End If

        ' The sub returns nothing and does not report whether any row matched. A caller that needs
        ' to know if a row lit has to compare PNum against the same 75 numbers itself.
        If PNum = 15 Then
            PresetNum15.BackColor = HighlightColor
            Preset15Chem.BackColor = HighlightColor
            Preset15NameL1.BackColor = HighlightColor
            Preset15NameL2.BackColor = HighlightColor
            Preset15ShowList.BackColor = HighlightColor
        Else
            PresetNum15.BackColor = UNHighlightColor
            Preset15Chem.BackColor = UNHighlightColor
            Preset15NameL1.BackColor = UNHighlightColor
            Preset15NameL2.BackColor = UNHighlightColor
            Preset15ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 16 Then
            PresetNum16.BackColor = HighlightColor
            Preset16Chem.BackColor = HighlightColor
            Preset16NameL1.BackColor = HighlightColor
            Preset16NameL2.BackColor = HighlightColor
            Preset16ShowList.BackColor = HighlightColor
        Else
            PresetNum16.BackColor = UNHighlightColor
            Preset16Chem.BackColor = UNHighlightColor
            Preset16NameL1.BackColor = UNHighlightColor
            Preset16NameL2.BackColor = UNHighlightColor
            Preset16ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 17 Then
            PresetNum17.BackColor = HighlightColor
            Preset17Chem.BackColor = HighlightColor
            Preset17NameL1.BackColor = HighlightColor
            Preset17NameL2.BackColor = HighlightColor
            Preset17ShowList.BackColor = HighlightColor
        Else
            PresetNum17.BackColor = UNHighlightColor
            Preset17Chem.BackColor = UNHighlightColor
            Preset17NameL1.BackColor = UNHighlightColor
            Preset17NameL2.BackColor = UNHighlightColor
            Preset17ShowList.BackColor = UNHighlightColor
        End If

        ' Only BackColor is changed. Text, font, size and every other property of the row controls
        ' are left as they are, so selecting a row alters nothing but its background.
        If PNum = 18 Then
            PresetNum18.BackColor = HighlightColor
            Preset18Chem.BackColor = HighlightColor
            Preset18NameL1.BackColor = HighlightColor
            Preset18NameL2.BackColor = HighlightColor
            Preset18ShowList.BackColor = HighlightColor
        Else
            PresetNum18.BackColor = UNHighlightColor
            Preset18Chem.BackColor = UNHighlightColor
            Preset18NameL1.BackColor = UNHighlightColor
            Preset18NameL2.BackColor = UNHighlightColor
            Preset18ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 19 Then
            PresetNum19.BackColor = HighlightColor
            Preset19Chem.BackColor = HighlightColor
            Preset19NameL1.BackColor = HighlightColor
            Preset19NameL2.BackColor = HighlightColor
            Preset19ShowList.BackColor = HighlightColor
        Else
            PresetNum19.BackColor = UNHighlightColor
            Preset19Chem.BackColor = UNHighlightColor
            Preset19NameL1.BackColor = UNHighlightColor
            Preset19NameL2.BackColor = UNHighlightColor
            Preset19ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 20 Then
            PresetNum20.BackColor = HighlightColor
            Preset20Chem.BackColor = HighlightColor
            Preset20NameL1.BackColor = HighlightColor
            Preset20NameL2.BackColor = HighlightColor
            Preset20ShowList.BackColor = HighlightColor
        Else
            PresetNum20.BackColor = UNHighlightColor
            Preset20Chem.BackColor = UNHighlightColor
            Preset20NameL1.BackColor = UNHighlightColor
            Preset20NameL2.BackColor = UNHighlightColor
            Preset20ShowList.BackColor = UNHighlightColor
        End If

        ' PNum is passed ByVal and is never assigned inside the sub, so all 75 tests compare the
        ' same value that the caller passed in.
        If PNum = 21 Then
            PresetNum21.BackColor = HighlightColor
            Preset21Chem.BackColor = HighlightColor
            Preset21NameL1.BackColor = HighlightColor
            Preset21NameL2.BackColor = HighlightColor
            Preset21ShowList.BackColor = HighlightColor
        Else
            PresetNum21.BackColor = UNHighlightColor
            Preset21Chem.BackColor = UNHighlightColor
            Preset21NameL1.BackColor = UNHighlightColor
            Preset21NameL2.BackColor = UNHighlightColor
            Preset21ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 22 Then
            PresetNum22.BackColor = HighlightColor
            Preset22Chem.BackColor = HighlightColor
            Preset22NameL1.BackColor = HighlightColor
            Preset22NameL2.BackColor = HighlightColor
            Preset22ShowList.BackColor = HighlightColor
        Else
            PresetNum22.BackColor = UNHighlightColor
            Preset22Chem.BackColor = UNHighlightColor
            Preset22NameL1.BackColor = UNHighlightColor
            Preset22NameL2.BackColor = UNHighlightColor
            Preset22ShowList.BackColor = UNHighlightColor
        End If

        ' HighlightColor and UNHighlightColor are locals set once at the start of the call. Every
        ' row in one pass is therefore coloured from the same pair of values, read once per call.
        If PNum = 23 Then
            PresetNum23.BackColor = HighlightColor
            Preset23Chem.BackColor = HighlightColor
            Preset23NameL1.BackColor = HighlightColor
            Preset23NameL2.BackColor = HighlightColor
            Preset23ShowList.BackColor = HighlightColor
        Else
            PresetNum23.BackColor = UNHighlightColor
            Preset23Chem.BackColor = UNHighlightColor
            Preset23NameL1.BackColor = UNHighlightColor
            Preset23NameL2.BackColor = UNHighlightColor
            Preset23ShowList.BackColor = UNHighlightColor
        End If

        ' The literals in the plain rows run without gaps from 1 to 25. Each value in that range
        ' lights exactly one plain row, provided none of the named values tested among the T rows
        ' falls in that range as well.
        If PNum = 24 Then
            PresetNum24.BackColor = HighlightColor
            Preset24Chem.BackColor = HighlightColor
            Preset24NameL1.BackColor = HighlightColor
            Preset24NameL2.BackColor = HighlightColor
            Preset24ShowList.BackColor = HighlightColor
        Else
            PresetNum24.BackColor = UNHighlightColor
            Preset24Chem.BackColor = UNHighlightColor
            Preset24NameL1.BackColor = UNHighlightColor
            Preset24NameL2.BackColor = UNHighlightColor
            Preset24ShowList.BackColor = UNHighlightColor
        End If

        ' This is the last user row. The rows after it use the T names with their own numbering.
        If PNum = 25 Then
            ' This is the last highlight branch that uses a plain row number. In the next block
            ' the name suffix starts again at 1, while the PNum values keep counting upward from
            ' 26.
            PresetNum25.BackColor = HighlightColor
            Preset25Chem.BackColor = HighlightColor
            Preset25NameL1.BackColor = HighlightColor
            Preset25NameL2.BackColor = HighlightColor
            Preset25ShowList.BackColor = HighlightColor
        Else
            PresetNum25.BackColor = UNHighlightColor
            Preset25Chem.BackColor = UNHighlightColor
            Preset25NameL1.BackColor = UNHighlightColor
            Preset25NameL2.BackColor = UNHighlightColor
            Preset25ShowList.BackColor = UNHighlightColor
        End If

        ' From here the further rows begin, and their suffix is PNum minus 25. So 26 lights T1, 40
        ' lights T15 and 75 lights T50. Adding or removing a user row would shift every one of
        ' these numbers.
        If PNum = 26 Then

            ' The T1 controls follow the same five-name pattern with T1 placed after Preset:
            ' PresetNumT1, PresetT1Chem, PresetT1NameL1, PresetT1NameL2 and PresetT1ShowList. The
            ' blank lines around this branch have no effect on behaviour.
            PresetNumT1.BackColor = HighlightColor
            PresetT1Chem.BackColor = HighlightColor
            PresetT1NameL1.BackColor = HighlightColor
            PresetT1NameL2.BackColor = HighlightColor
            PresetT1ShowList.BackColor = HighlightColor

        Else
            ' For PNum 1 this Else branch runs even though the T1 suffix is also 1, because the
            ' test compares PNum with 26, not with the suffix. A call with 1 lights PresetNum1 and
            ' leaves T1 reset.
            PresetNumT1.BackColor = UNHighlightColor
            PresetT1Chem.BackColor = UNHighlightColor
            PresetT1NameL1.BackColor = UNHighlightColor
            PresetT1NameL2.BackColor = UNHighlightColor
            PresetT1ShowList.BackColor = UNHighlightColor
        End If

        ' Worked offset: 27 − 25 = 2, so this block belongs to T2. From here up to 36, each
        ' literal block raises PNum and the T suffix together by one.
        If PNum = 27 Then
            PresetNumT2.BackColor = HighlightColor
            PresetT2Chem.BackColor = HighlightColor
            PresetT2NameL1.BackColor = HighlightColor
            PresetT2NameL2.BackColor = HighlightColor
            PresetT2ShowList.BackColor = HighlightColor
        Else
            PresetNumT2.BackColor = UNHighlightColor
            PresetT2Chem.BackColor = UNHighlightColor
            PresetT2NameL1.BackColor = UNHighlightColor
            PresetT2NameL2.BackColor = UNHighlightColor
            PresetT2ShowList.BackColor = UNHighlightColor
        End If

        ' 28 lights T3 (28 − 25 = 3). A call with 3 lights the plain row PresetNum3 instead, so
        ' one digit names two different rows depending on whether the value is above or below 25.
        If PNum = 28 Then
            PresetNumT3.BackColor = HighlightColor
            PresetT3Chem.BackColor = HighlightColor
            PresetT3NameL1.BackColor = HighlightColor
            PresetT3NameL2.BackColor = HighlightColor
            PresetT3ShowList.BackColor = HighlightColor
        Else
            PresetNumT3.BackColor = UNHighlightColor
            PresetT3Chem.BackColor = UNHighlightColor
            PresetT3NameL1.BackColor = UNHighlightColor
            PresetT3NameL2.BackColor = UNHighlightColor
            PresetT3ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 29 Then
            PresetNumT4.BackColor = HighlightColor
            PresetT4Chem.BackColor = HighlightColor
            PresetT4NameL1.BackColor = HighlightColor
            PresetT4NameL2.BackColor = HighlightColor
            PresetT4ShowList.BackColor = HighlightColor
        Else
            PresetNumT4.BackColor = UNHighlightColor
            PresetT4Chem.BackColor = UNHighlightColor
            PresetT4NameL1.BackColor = UNHighlightColor
            PresetT4NameL2.BackColor = UNHighlightColor
            PresetT4ShowList.BackColor = UNHighlightColor
        End If

        ' 30 lights T5 (30 − 25 = 5), while a call with 5 lights PresetNum5. Both rows are written
        ' on every call, so whichever one lit before is reset by its own Else branch.
        If PNum = 30 Then
            PresetNumT5.BackColor = HighlightColor
            PresetT5Chem.BackColor = HighlightColor
            PresetT5NameL1.BackColor = HighlightColor
            PresetT5NameL2.BackColor = HighlightColor
            PresetT5ShowList.BackColor = HighlightColor
        Else
            PresetNumT5.BackColor = UNHighlightColor
            PresetT5Chem.BackColor = UNHighlightColor
            PresetT5NameL1.BackColor = UNHighlightColor
            PresetT5NameL2.BackColor = UNHighlightColor
            PresetT5ShowList.BackColor = UNHighlightColor
        End If

        ' 31 lights T6. To find the number that lights a given T row, add 25 to its suffix: T6
        ' needs 31 and T11 needs 36.
        If PNum = 31 Then
            PresetNumT6.BackColor = HighlightColor
            PresetT6Chem.BackColor = HighlightColor
            PresetT6NameL1.BackColor = HighlightColor
            PresetT6NameL2.BackColor = HighlightColor
            PresetT6ShowList.BackColor = HighlightColor
        Else
            PresetNumT6.BackColor = UNHighlightColor
            PresetT6Chem.BackColor = UNHighlightColor
            PresetT6NameL1.BackColor = UNHighlightColor
            PresetT6NameL2.BackColor = UNHighlightColor
            PresetT6ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 32 Then
            PresetNumT7.BackColor = HighlightColor
            PresetT7Chem.BackColor = HighlightColor
            PresetT7NameL1.BackColor = HighlightColor
            PresetT7NameL2.BackColor = HighlightColor
            PresetT7ShowList.BackColor = HighlightColor
        Else
            PresetNumT7.BackColor = UNHighlightColor
            PresetT7Chem.BackColor = UNHighlightColor
            PresetT7NameL1.BackColor = UNHighlightColor
            PresetT7NameL2.BackColor = UNHighlightColor
            PresetT7ShowList.BackColor = UNHighlightColor
        End If

        ' 33 lights T8 (33 − 25 = 8). Nothing in the sub checks that the suffix and the literal
        ' agree; the pairing exists only in how each block is written.
        If PNum = 33 Then
            PresetNumT8.BackColor = HighlightColor
            PresetT8Chem.BackColor = HighlightColor
            PresetT8NameL1.BackColor = HighlightColor
            PresetT8NameL2.BackColor = HighlightColor
            PresetT8ShowList.BackColor = HighlightColor
        Else
            PresetNumT8.BackColor = UNHighlightColor
            PresetT8Chem.BackColor = UNHighlightColor
            PresetT8NameL1.BackColor = UNHighlightColor
            PresetT8NameL2.BackColor = UNHighlightColor
            PresetT8ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 34 Then
            PresetNumT9.BackColor = HighlightColor
            PresetT9Chem.BackColor = HighlightColor
            PresetT9NameL1.BackColor = HighlightColor
            PresetT9NameL2.BackColor = HighlightColor
            PresetT9ShowList.BackColor = HighlightColor
        Else
            PresetNumT9.BackColor = UNHighlightColor
            PresetT9Chem.BackColor = UNHighlightColor
            PresetT9NameL1.BackColor = UNHighlightColor
            PresetT9NameL2.BackColor = UNHighlightColor
            PresetT9ShowList.BackColor = UNHighlightColor
        End If

        ' 35 lights T10, the first T row whose names carry two digits. As with the plain rows, the
        ' suffix has no padding, so the names read PresetNumT10 and PresetT10Chem.
        If PNum = 35 Then
            PresetNumT10.BackColor = HighlightColor
            PresetT10Chem.BackColor = HighlightColor
            PresetT10NameL1.BackColor = HighlightColor
            PresetT10NameL2.BackColor = HighlightColor
            PresetT10ShowList.BackColor = HighlightColor
        Else
            PresetNumT10.BackColor = UNHighlightColor
            PresetT10Chem.BackColor = UNHighlightColor
            PresetT10NameL1.BackColor = UNHighlightColor
            PresetT10NameL2.BackColor = UNHighlightColor
            PresetT10ShowList.BackColor = UNHighlightColor
        End If

        ' 36 lights T11. This is the last literal row before the two T rows tested against named
        ' values; literal tests resume at 39 for T14.
        If PNum = 36 Then
            PresetNumT11.BackColor = HighlightColor
            PresetT11Chem.BackColor = HighlightColor
            PresetT11NameL1.BackColor = HighlightColor
            PresetT11NameL2.BackColor = HighlightColor
            PresetT11ShowList.BackColor = HighlightColor
        Else
            PresetNumT11.BackColor = UNHighlightColor
            PresetT11Chem.BackColor = UNHighlightColor
            PresetT11NameL1.BackColor = UNHighlightColor
            PresetT11NameL2.BackColor = UNHighlightColor
            PresetT11ShowList.BackColor = UNHighlightColor
        End If

        ' This row is matched against the imported constant B5RenrafenAmpsRec instead of a literal, so
        ' which PNum lights it depends on that constant. The trailing comment gives 37, which is
        ' the number that fits the pattern for T12 (37 − 25 = 12). If the constant held another
        ' value, T12 would answer to that value and no row would light for 37.
        If PNum = B5RenrafenAmpsRec Then '37
            ' Of the 75 row tests, 70 compare PNum with literals and 5 compare it with named
            ' values: B5RenrafenAmpsRec here, then BeepAtZero, B5RenrafenAmpsMax, BalDeadBandMax
            ' and TotalPresets. Those 5 are the only rows whose matching number can change without
            ' an edit to this sub.
            PresetNumT12.BackColor = HighlightColor
            PresetT12Chem.BackColor = HighlightColor
            PresetT12NameL1.BackColor = HighlightColor
            PresetT12NameL2.BackColor = HighlightColor
            PresetT12ShowList.BackColor = HighlightColor
        Else
            PresetNumT12.BackColor = UNHighlightColor
            PresetT12Chem.BackColor = UNHighlightColor
            PresetT12NameL1.BackColor = UNHighlightColor
            PresetT12NameL2.BackColor = UNHighlightColor
            PresetT12ShowList.BackColor = UNHighlightColor
        End If

        ' Matched against the imported constant BeepAtZero, not a literal. The trailing comment
        ' gives 38, which fits T13 (38 − 25 = 13). Any other value would move this row's selection
        ' number away from 38.
        If PNum = BeepAtZero Then '38
            ' T12 and T13 are the only adjacent pair of rows tested against named values. No
            ' literal 37 or 38 appears anywhere in the sub, so those two numbers light a row only
            ' through B5RenrafenAmpsRec and BeepAtZero.
            PresetNumT13.BackColor = HighlightColor
            PresetT13Chem.BackColor = HighlightColor
            PresetT13NameL1.BackColor = HighlightColor
            PresetT13NameL2.BackColor = HighlightColor
            PresetT13ShowList.BackColor = HighlightColor
        Else
            PresetNumT13.BackColor = UNHighlightColor
            PresetT13Chem.BackColor = UNHighlightColor
            PresetT13NameL1.BackColor = UNHighlightColor
            PresetT13NameL2.BackColor = UNHighlightColor
            PresetT13ShowList.BackColor = UNHighlightColor
        End If

        ' 39 lights T14 (39 − 25 = 14). Literal tests run from here without a break through 45 for
        ' T20.
        If PNum = 39 Then
            PresetNumT14.BackColor = HighlightColor
            PresetT14Chem.BackColor = HighlightColor
            PresetT14NameL1.BackColor = HighlightColor
            PresetT14NameL2.BackColor = HighlightColor
            PresetT14ShowList.BackColor = HighlightColor
        Else
            PresetNumT14.BackColor = UNHighlightColor
            PresetT14Chem.BackColor = UNHighlightColor
            PresetT14NameL1.BackColor = UNHighlightColor
            PresetT14NameL2.BackColor = UNHighlightColor
            PresetT14ShowList.BackColor = UNHighlightColor
        End If

        ' Every literal block from 26 to 74 keeps suffix = literal − 25, as a check block by block
        ' shows. Only the five rows tested against named values take their number from something
        ' other than a literal in this sub.
        If PNum = 40 Then
            PresetNumT15.BackColor = HighlightColor
            PresetT15Chem.BackColor = HighlightColor
            PresetT15NameL1.BackColor = HighlightColor
            PresetT15NameL2.BackColor = HighlightColor
            PresetT15ShowList.BackColor = HighlightColor
        Else
            PresetNumT15.BackColor = UNHighlightColor
            PresetT15Chem.BackColor = UNHighlightColor
            PresetT15NameL1.BackColor = UNHighlightColor
            PresetT15NameL2.BackColor = UNHighlightColor
            PresetT15ShowList.BackColor = UNHighlightColor
        End If

        ' 41 lights T16 (41 − 25 = 16). As in every block, the test is a plain equality, so no
        ' value near 41 lights this row.
        If PNum = 41 Then
            PresetNumT16.BackColor = HighlightColor
            PresetT16Chem.BackColor = HighlightColor
            PresetT16NameL1.BackColor = HighlightColor
            PresetT16NameL2.BackColor = HighlightColor
            PresetT16ShowList.BackColor = HighlightColor
        Else
            PresetNumT16.BackColor = UNHighlightColor
            PresetT16Chem.BackColor = UNHighlightColor
            PresetT16NameL1.BackColor = UNHighlightColor
            PresetT16NameL2.BackColor = UNHighlightColor
            PresetT16ShowList.BackColor = UNHighlightColor
        End If

        ' 42 lights T17. A call with 17 lights the plain row PresetNum17 instead and sends T17
        ' through this block's Else branch.
        If PNum = 42 Then
            PresetNumT17.BackColor = HighlightColor
            PresetT17Chem.BackColor = HighlightColor
            PresetT17NameL1.BackColor = HighlightColor
            PresetT17NameL2.BackColor = HighlightColor
            PresetT17ShowList.BackColor = HighlightColor
        Else
            PresetNumT17.BackColor = UNHighlightColor
            PresetT17Chem.BackColor = UNHighlightColor
            PresetT17NameL1.BackColor = UNHighlightColor
            PresetT17NameL2.BackColor = UNHighlightColor
            PresetT17ShowList.BackColor = UNHighlightColor
        End If

        ' Worked case for 43: this block lights T18. Rows 1 to 25, T1 to T17 and T19 to T50 all
        ' take their Else branches, which makes 74 rows reset in the same pass.
        If PNum = 43 Then
            PresetNumT18.BackColor = HighlightColor
            PresetT18Chem.BackColor = HighlightColor
            PresetT18NameL1.BackColor = HighlightColor
            PresetT18NameL2.BackColor = HighlightColor
            PresetT18ShowList.BackColor = HighlightColor
        Else
            PresetNumT18.BackColor = UNHighlightColor
            PresetT18Chem.BackColor = UNHighlightColor
            PresetT18NameL1.BackColor = UNHighlightColor
            PresetT18NameL2.BackColor = UNHighlightColor
            PresetT18ShowList.BackColor = UNHighlightColor
        End If

        ' 44 lights T19 (44 − 25 = 19). Like the others, this block's Else branch also runs when a
        ' named value elsewhere has matched PNum.
        If PNum = 44 Then
            PresetNumT19.BackColor = HighlightColor
            PresetT19Chem.BackColor = HighlightColor
            PresetT19NameL1.BackColor = HighlightColor
            PresetT19NameL2.BackColor = HighlightColor
            PresetT19ShowList.BackColor = HighlightColor
        Else
            PresetNumT19.BackColor = UNHighlightColor
            PresetT19Chem.BackColor = UNHighlightColor
            PresetT19NameL1.BackColor = UNHighlightColor
            PresetT19NameL2.BackColor = UNHighlightColor
            PresetT19ShowList.BackColor = UNHighlightColor
        End If

        ' 45 lights T20, the last literal before the T21 test against B5RenrafenAmpsMax. The
        ' trailing comment there gives 46, and no literal 46 appears anywhere in the sub.
        If PNum = 45 Then
            PresetNumT20.BackColor = HighlightColor
            PresetT20Chem.BackColor = HighlightColor
            PresetT20NameL1.BackColor = HighlightColor
            PresetT20NameL2.BackColor = HighlightColor
            PresetT20ShowList.BackColor = HighlightColor
        Else
            PresetNumT20.BackColor = UNHighlightColor
            PresetT20Chem.BackColor = UNHighlightColor
            PresetT20NameL1.BackColor = UNHighlightColor
            PresetT20NameL2.BackColor = UNHighlightColor
            PresetT20ShowList.BackColor = UNHighlightColor
        End If

        ' Matched against the imported constant B5RenrafenAmpsMax, not a literal. The trailing comment
        ' gives 46, which fits T21 (46 − 25 = 21). If the constant held another value, T21 would
        ' answer to that value instead.
        If PNum = B5RenrafenAmpsMax Then '46 Charge Amps Max
            PresetNumT21.BackColor = HighlightColor
            PresetT21Chem.BackColor = HighlightColor
            PresetT21NameL1.BackColor = HighlightColor
            PresetT21NameL2.BackColor = HighlightColor
            PresetT21ShowList.BackColor = HighlightColor
        Else
            PresetNumT21.BackColor = UNHighlightColor
            PresetT21Chem.BackColor = UNHighlightColor
            PresetT21NameL1.BackColor = UNHighlightColor
            PresetT21NameL2.BackColor = UNHighlightColor
            PresetT21ShowList.BackColor = UNHighlightColor
        End If

        ' 47 lights T22. From here an unbroken run of literal tests covers 47 to 62, which is T22
        ' to T37, sixteen rows in all.
        If PNum = 47 Then
            PresetNumT22.BackColor = HighlightColor
            PresetT22Chem.BackColor = HighlightColor
            PresetT22NameL1.BackColor = HighlightColor
            PresetT22NameL2.BackColor = HighlightColor
            PresetT22ShowList.BackColor = HighlightColor
        Else
            PresetNumT22.BackColor = UNHighlightColor
            PresetT22Chem.BackColor = UNHighlightColor
            PresetT22NameL1.BackColor = UNHighlightColor
            PresetT22NameL2.BackColor = UNHighlightColor
            PresetT22ShowList.BackColor = UNHighlightColor
        End If

        ' 48 lights T23 (48 − 25 = 23). The T suffixes run from 1 to 50, twice the 25 plain rows.
        If PNum = 48 Then
            PresetNumT23.BackColor = HighlightColor
            PresetT23Chem.BackColor = HighlightColor
            PresetT23NameL1.BackColor = HighlightColor
            PresetT23NameL2.BackColor = HighlightColor
            PresetT23ShowList.BackColor = HighlightColor
        Else
            PresetNumT23.BackColor = UNHighlightColor
            PresetT23Chem.BackColor = UNHighlightColor
            PresetT23NameL1.BackColor = UNHighlightColor
            PresetT23NameL2.BackColor = UNHighlightColor
            PresetT23ShowList.BackColor = UNHighlightColor
        End If

        ' 49 lights T24. With 49 the first 25 blocks all take their Else branches, because none of
        ' the plain rows is tested against a value above 25.
        If PNum = 49 Then
            PresetNumT24.BackColor = HighlightColor
            PresetT24Chem.BackColor = HighlightColor
            PresetT24NameL1.BackColor = HighlightColor
            PresetT24NameL2.BackColor = HighlightColor
            PresetT24ShowList.BackColor = HighlightColor
        Else
            PresetNumT24.BackColor = UNHighlightColor
            PresetT24Chem.BackColor = UNHighlightColor
            PresetT24NameL1.BackColor = UNHighlightColor
            PresetT24NameL2.BackColor = UNHighlightColor
            PresetT24ShowList.BackColor = UNHighlightColor
        End If

        ' 50 lights T25, the 25th of the fifty T rows. A call with 25 lights the plain row
        ' PresetNum25 instead.
        If PNum = 50 Then
            PresetNumT25.BackColor = HighlightColor
            PresetT25Chem.BackColor = HighlightColor
            PresetT25NameL1.BackColor = HighlightColor
            PresetT25NameL2.BackColor = HighlightColor
            PresetT25ShowList.BackColor = HighlightColor
        Else
            PresetNumT25.BackColor = UNHighlightColor
            PresetT25Chem.BackColor = UNHighlightColor
            PresetT25NameL1.BackColor = UNHighlightColor
            PresetT25NameL2.BackColor = UNHighlightColor
            PresetT25ShowList.BackColor = UNHighlightColor
        End If

        ' 51 lights T26. No plain row exists for 26, since the plain rows stop at 25, so a T
        ' suffix above 25 has no plain row of the same number.
        If PNum = 51 Then
            PresetNumT26.BackColor = HighlightColor
            PresetT26Chem.BackColor = HighlightColor
            PresetT26NameL1.BackColor = HighlightColor
            PresetT26NameL2.BackColor = HighlightColor
            PresetT26ShowList.BackColor = HighlightColor
        Else
            PresetNumT26.BackColor = UNHighlightColor
            PresetT26Chem.BackColor = UNHighlightColor
            PresetT26NameL1.BackColor = UNHighlightColor
            PresetT26NameL2.BackColor = UNHighlightColor
            PresetT26ShowList.BackColor = UNHighlightColor
        End If

        ' 52 lights T27 (52 − 25 = 27). The pattern of five controls per block continues unchanged
        ' through the remaining rows.
        If PNum = 52 Then
            PresetNumT27.BackColor = HighlightColor
            PresetT27Chem.BackColor = HighlightColor
            PresetT27NameL1.BackColor = HighlightColor
            PresetT27NameL2.BackColor = HighlightColor
            PresetT27ShowList.BackColor = HighlightColor
        Else
            PresetNumT27.BackColor = UNHighlightColor
            PresetT27Chem.BackColor = UNHighlightColor
            PresetT27NameL1.BackColor = UNHighlightColor
            PresetT27NameL2.BackColor = UNHighlightColor
            PresetT27ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 53 Then
            PresetNumT28.BackColor = HighlightColor
            PresetT28Chem.BackColor = HighlightColor
            PresetT28NameL1.BackColor = HighlightColor
            PresetT28NameL2.BackColor = HighlightColor
            PresetT28ShowList.BackColor = HighlightColor
        Else
            PresetNumT28.BackColor = UNHighlightColor
            PresetT28Chem.BackColor = UNHighlightColor
            PresetT28NameL1.BackColor = UNHighlightColor
            PresetT28NameL2.BackColor = UNHighlightColor
            PresetT28ShowList.BackColor = UNHighlightColor
        End If

        ' 54 lights T29. With this value the two blocks just before and after this one reset T28
        ' and T30 in the same pass as every other row.
        If PNum = 54 Then
            PresetNumT29.BackColor = HighlightColor
            PresetT29Chem.BackColor = HighlightColor
            PresetT29NameL1.BackColor = HighlightColor
            PresetT29NameL2.BackColor = HighlightColor
            PresetT29ShowList.BackColor = HighlightColor
        Else
            PresetNumT29.BackColor = UNHighlightColor
            PresetT29Chem.BackColor = UNHighlightColor
            PresetT29NameL1.BackColor = UNHighlightColor
            PresetT29NameL2.BackColor = UNHighlightColor
            PresetT29ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 55 Then
            PresetNumT30.BackColor = HighlightColor
            PresetT30Chem.BackColor = HighlightColor
            PresetT30NameL1.BackColor = HighlightColor
            PresetT30NameL2.BackColor = HighlightColor
            PresetT30ShowList.BackColor = HighlightColor
        Else
            PresetNumT30.BackColor = UNHighlightColor
            PresetT30Chem.BackColor = UNHighlightColor
            PresetT30NameL1.BackColor = UNHighlightColor
            PresetT30NameL2.BackColor = UNHighlightColor
            PresetT30ShowList.BackColor = UNHighlightColor
        End If

        ' 56 lights T31 (56 − 25 = 31). Each T block writes only controls whose names carry its
        ' own suffix, so no two blocks touch the same control.
        If PNum = 56 Then
            PresetNumT31.BackColor = HighlightColor
            PresetT31Chem.BackColor = HighlightColor
            PresetT31NameL1.BackColor = HighlightColor
            PresetT31NameL2.BackColor = HighlightColor
            PresetT31ShowList.BackColor = HighlightColor
        Else
            PresetNumT31.BackColor = UNHighlightColor
            PresetT31Chem.BackColor = UNHighlightColor
            PresetT31NameL1.BackColor = UNHighlightColor
            PresetT31NameL2.BackColor = UNHighlightColor
            PresetT31ShowList.BackColor = UNHighlightColor
        End If

        ' 57 lights T32. Five rows remain in this run of literals before the row tested against
        ' BalDeadBandMax.
        If PNum = 57 Then
            PresetNumT32.BackColor = HighlightColor
            PresetT32Chem.BackColor = HighlightColor
            PresetT32NameL1.BackColor = HighlightColor
            PresetT32NameL2.BackColor = HighlightColor
            PresetT32ShowList.BackColor = HighlightColor
        Else
            PresetNumT32.BackColor = UNHighlightColor
            PresetT32Chem.BackColor = UNHighlightColor
            PresetT32NameL1.BackColor = UNHighlightColor
            PresetT32NameL2.BackColor = UNHighlightColor
            PresetT32ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 58 Then
            PresetNumT33.BackColor = HighlightColor
            PresetT33Chem.BackColor = HighlightColor
            PresetT33NameL1.BackColor = HighlightColor
            PresetT33NameL2.BackColor = HighlightColor
            PresetT33ShowList.BackColor = HighlightColor
        Else
            PresetNumT33.BackColor = UNHighlightColor
            PresetT33Chem.BackColor = UNHighlightColor
            PresetT33NameL1.BackColor = UNHighlightColor
            PresetT33NameL2.BackColor = UNHighlightColor
            PresetT33ShowList.BackColor = UNHighlightColor
        End If

        ' 59 lights T34 (59 − 25 = 34). Whatever PNum was on the previous call, this row ends the
        ' pass in one of the two local colours.
        If PNum = 59 Then
            PresetNumT34.BackColor = HighlightColor
            PresetT34Chem.BackColor = HighlightColor
            PresetT34NameL1.BackColor = HighlightColor
            PresetT34NameL2.BackColor = HighlightColor
            PresetT34ShowList.BackColor = HighlightColor
        Else
            PresetNumT34.BackColor = UNHighlightColor
            PresetT34Chem.BackColor = UNHighlightColor
            PresetT34NameL1.BackColor = UNHighlightColor
            PresetT34NameL2.BackColor = UNHighlightColor
            PresetT34ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 60 Then
            PresetNumT35.BackColor = HighlightColor
            PresetT35Chem.BackColor = HighlightColor
            PresetT35NameL1.BackColor = HighlightColor
            PresetT35NameL2.BackColor = HighlightColor
            PresetT35ShowList.BackColor = HighlightColor
        Else
            PresetNumT35.BackColor = UNHighlightColor
            PresetT35Chem.BackColor = UNHighlightColor
            PresetT35NameL1.BackColor = UNHighlightColor
            PresetT35NameL2.BackColor = UNHighlightColor
            PresetT35ShowList.BackColor = UNHighlightColor
        End If

        ' 61 lights T36, and the next block lights T37 for 62, the end of the run of literals that
        ' began at 47.
        If PNum = 61 Then
            PresetNumT36.BackColor = HighlightColor
            PresetT36Chem.BackColor = HighlightColor
            PresetT36NameL1.BackColor = HighlightColor
            PresetT36NameL2.BackColor = HighlightColor
            PresetT36ShowList.BackColor = HighlightColor
        Else
            PresetNumT36.BackColor = UNHighlightColor
            PresetT36Chem.BackColor = UNHighlightColor
            PresetT36NameL1.BackColor = UNHighlightColor
            PresetT36NameL2.BackColor = UNHighlightColor
            PresetT36ShowList.BackColor = UNHighlightColor
        End If

        ' 62 lights T37. The following row's number depends on BalDeadBandMax, and no literal 63
        ' appears anywhere in the sub.
        If PNum = 62 Then
            PresetNumT37.BackColor = HighlightColor
            PresetT37Chem.BackColor = HighlightColor
            PresetT37NameL1.BackColor = HighlightColor
            PresetT37NameL2.BackColor = HighlightColor
            PresetT37ShowList.BackColor = HighlightColor
        Else
            PresetNumT37.BackColor = UNHighlightColor
            PresetT37Chem.BackColor = UNHighlightColor
            PresetT37NameL1.BackColor = UNHighlightColor
            PresetT37NameL2.BackColor = UNHighlightColor
            PresetT37ShowList.BackColor = UNHighlightColor
        End If

        ' Matched against the imported constant BalDeadBandMax, not a literal. The trailing
        ' comment gives 63, which fits T38 (63 − 25 = 38). If that constant changed, this row
        ' would answer to the new value.
        If PNum = BalDeadBandMax Then '63
            PresetNumT38.BackColor = HighlightColor
            PresetT38Chem.BackColor = HighlightColor
            PresetT38NameL1.BackColor = HighlightColor
            PresetT38NameL2.BackColor = HighlightColor
            PresetT38ShowList.BackColor = HighlightColor
        Else
            PresetNumT38.BackColor = UNHighlightColor
            PresetT38Chem.BackColor = UNHighlightColor
            PresetT38NameL1.BackColor = UNHighlightColor
            PresetT38NameL2.BackColor = UNHighlightColor
            PresetT38ShowList.BackColor = UNHighlightColor
        End If

        ' 64 lights T39 (64 − 25 = 39). Literal tests run from here without a break through 74 for
        ' T49.
        If PNum = 64 Then
            PresetNumT39.BackColor = HighlightColor
            PresetT39Chem.BackColor = HighlightColor
            PresetT39NameL1.BackColor = HighlightColor
            PresetT39NameL2.BackColor = HighlightColor
            PresetT39ShowList.BackColor = HighlightColor
        Else
            PresetNumT39.BackColor = UNHighlightColor
            PresetT39Chem.BackColor = UNHighlightColor
            PresetT39NameL1.BackColor = UNHighlightColor
            PresetT39NameL2.BackColor = UNHighlightColor
            PresetT39ShowList.BackColor = UNHighlightColor
        End If

        ' 65 lights T40. A call with 40 lights T15 instead, so 40 and 65 never light the same row.
        If PNum = 65 Then
            PresetNumT40.BackColor = HighlightColor
            PresetT40Chem.BackColor = HighlightColor
            PresetT40NameL1.BackColor = HighlightColor
            PresetT40NameL2.BackColor = HighlightColor
            PresetT40ShowList.BackColor = HighlightColor
        Else
            PresetNumT40.BackColor = UNHighlightColor
            PresetT40Chem.BackColor = UNHighlightColor
            PresetT40NameL1.BackColor = UNHighlightColor
            PresetT40NameL2.BackColor = UNHighlightColor
            PresetT40ShowList.BackColor = UNHighlightColor
        End If

        ' 66 lights T41 (66 − 25 = 41). Like each block, this one is reached on every call because
        ' nothing above it returns early.
        If PNum = 66 Then
            PresetNumT41.BackColor = HighlightColor
            PresetT41Chem.BackColor = HighlightColor
            PresetT41NameL1.BackColor = HighlightColor
            PresetT41NameL2.BackColor = HighlightColor
            PresetT41ShowList.BackColor = HighlightColor
        Else
            PresetNumT41.BackColor = UNHighlightColor
            PresetT41Chem.BackColor = UNHighlightColor
            PresetT41NameL1.BackColor = UNHighlightColor
            PresetT41NameL2.BackColor = UNHighlightColor
            PresetT41ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 67 Then
            PresetNumT42.BackColor = HighlightColor
            PresetT42Chem.BackColor = HighlightColor
            PresetT42NameL1.BackColor = HighlightColor
            PresetT42NameL2.BackColor = HighlightColor
            PresetT42ShowList.BackColor = HighlightColor
        Else
            PresetNumT42.BackColor = UNHighlightColor
            PresetT42Chem.BackColor = UNHighlightColor
            PresetT42NameL1.BackColor = UNHighlightColor
            PresetT42NameL2.BackColor = UNHighlightColor
            PresetT42ShowList.BackColor = UNHighlightColor
        End If

        ' 68 lights T43. With 68 all blocks before this one reset their rows, and so do all the
        ' blocks after it.
        If PNum = 68 Then
            PresetNumT43.BackColor = HighlightColor
            PresetT43Chem.BackColor = HighlightColor
            PresetT43NameL1.BackColor = HighlightColor
            PresetT43NameL2.BackColor = HighlightColor
            PresetT43ShowList.BackColor = HighlightColor
        Else
            PresetNumT43.BackColor = UNHighlightColor
            PresetT43Chem.BackColor = UNHighlightColor
            PresetT43NameL1.BackColor = UNHighlightColor
            PresetT43NameL2.BackColor = UNHighlightColor
            PresetT43ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 69 Then
            PresetNumT44.BackColor = HighlightColor
            PresetT44Chem.BackColor = HighlightColor
            PresetT44NameL1.BackColor = HighlightColor
            PresetT44NameL2.BackColor = HighlightColor
            PresetT44ShowList.BackColor = HighlightColor
        Else
            PresetNumT44.BackColor = UNHighlightColor
            PresetT44Chem.BackColor = UNHighlightColor
            PresetT44NameL1.BackColor = UNHighlightColor
            PresetT44NameL2.BackColor = UNHighlightColor
            PresetT44ShowList.BackColor = UNHighlightColor
        End If

        ' 70 lights T45 (70 − 25 = 45). Five T rows remain after this one.
        If PNum = 70 Then
            PresetNumT45.BackColor = HighlightColor
            PresetT45Chem.BackColor = HighlightColor
            PresetT45NameL1.BackColor = HighlightColor
            PresetT45NameL2.BackColor = HighlightColor
            PresetT45ShowList.BackColor = HighlightColor
        Else
            PresetNumT45.BackColor = UNHighlightColor
            PresetT45Chem.BackColor = UNHighlightColor
            PresetT45NameL1.BackColor = UNHighlightColor
            PresetT45NameL2.BackColor = UNHighlightColor
            PresetT45ShowList.BackColor = UNHighlightColor
        End If

        ' 71 lights T46. Its Else branch also runs when PNum matches TotalPresets, so T46 is reset
        ' whenever T50 lights.
        If PNum = 71 Then
            PresetNumT46.BackColor = HighlightColor
            PresetT46Chem.BackColor = HighlightColor
            PresetT46NameL1.BackColor = HighlightColor
            PresetT46NameL2.BackColor = HighlightColor
            PresetT46ShowList.BackColor = HighlightColor
        Else
            PresetNumT46.BackColor = UNHighlightColor
            PresetT46Chem.BackColor = UNHighlightColor
            PresetT46NameL1.BackColor = UNHighlightColor
            PresetT46NameL2.BackColor = UNHighlightColor
            PresetT46ShowList.BackColor = UNHighlightColor
        End If

        If PNum = 72 Then
            PresetNumT47.BackColor = HighlightColor
            PresetT47Chem.BackColor = HighlightColor
            PresetT47NameL1.BackColor = HighlightColor
            PresetT47NameL2.BackColor = HighlightColor
            PresetT47ShowList.BackColor = HighlightColor
        Else
            PresetNumT47.BackColor = UNHighlightColor
            PresetT47Chem.BackColor = UNHighlightColor
            PresetT47NameL1.BackColor = UNHighlightColor
            PresetT47NameL2.BackColor = UNHighlightColor
            PresetT47ShowList.BackColor = UNHighlightColor
        End If

        ' 73 lights T48 (73 − 25 = 48). Only two literal tests follow, for 74, and then the test
        ' against TotalPresets.
        If PNum = 73 Then
            PresetNumT48.BackColor = HighlightColor
            PresetT48Chem.BackColor = HighlightColor
            PresetT48NameL1.BackColor = HighlightColor
            PresetT48NameL2.BackColor = HighlightColor
            PresetT48ShowList.BackColor = HighlightColor
        Else
            PresetNumT48.BackColor = UNHighlightColor
            PresetT48Chem.BackColor = UNHighlightColor
            PresetT48NameL1.BackColor = UNHighlightColor
            PresetT48NameL2.BackColor = UNHighlightColor
            PresetT48ShowList.BackColor = UNHighlightColor
        End If

        ' 74 lights T49 and is the highest literal in the sub. Any PNum above 74 can light a row
        ' only through one of the five named values.
        If PNum = 74 Then
            PresetNumT49.BackColor = HighlightColor
            PresetT49Chem.BackColor = HighlightColor
            PresetT49NameL1.BackColor = HighlightColor
            PresetT49NameL2.BackColor = HighlightColor
            PresetT49ShowList.BackColor = HighlightColor
        Else
            PresetNumT49.BackColor = UNHighlightColor
            PresetT49Chem.BackColor = UNHighlightColor
            PresetT49NameL1.BackColor = UNHighlightColor
            PresetT49NameL2.BackColor = UNHighlightColor
            PresetT49ShowList.BackColor = UNHighlightColor
        End If

        ' Matched against TotalPresets. The trailing comment gives 75, which fits T50 (75 − 25 =
        ' 50), the last row. Changing TotalPresets moves the number that lights this row, while
        ' the literal branches above stay where they are.
        If PNum = TotalPresets Then '75
            ' This row lights when PNum equals TotalPresets. No literal 75 appears in the sub, so
            ' if TotalPresets held another value, a call with 75 would leave every row in
            ' UNHighlightColor.
            PresetNumT50.BackColor = HighlightColor
            PresetT50Chem.BackColor = HighlightColor
            PresetT50NameL1.BackColor = HighlightColor
            PresetT50NameL2.BackColor = HighlightColor
            PresetT50ShowList.BackColor = HighlightColor
        Else
            ' This Else branch runs for every PNum other than TotalPresets, including every plain
            ' row from 1 to 25. It is the last of the 375 assignments in the pass, so it is also
            ' the last step the stopwatch measures.
            PresetNumT50.BackColor = UNHighlightColor
            PresetT50Chem.BackColor = UNHighlightColor
            PresetT50NameL1.BackColor = UNHighlightColor
            PresetT50NameL2.BackColor = UNHighlightColor
            PresetT50ShowList.BackColor = UNHighlightColor
        End If

        ' The watch is stopped before the log call so that writing the log line is not counted in
        ' the time.
        TimerVar.Stop()

        ' The preset number written here comes from PresetSelected, not from PNum. The log line
        ' therefore names the highlighted row only when the caller has stored the same number in
        ' PresetSelected. ElapsedMilliseconds is a whole count with the fraction dropped, so an
        ' update that takes under a millisecond is logged as 0mS.
        WriteLogBox("HilightSelectedPreset " & PresetSelected.ToString & "  " & TimerVar.ElapsedMilliseconds.ToString & "mS")

    End Sub

End Class 'MainForm
