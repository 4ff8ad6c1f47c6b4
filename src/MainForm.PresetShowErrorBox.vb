' Decodes and edits the per-preset bit fields held in PresetData, and builds the clickable
' validation report shown in ErrorBox. Each preset is a block of 16-bit rows starting at
' PStart(PNum). The name is read from rows 8–15, the show flag from bit 15 of row 16, and the
' chemistry code from bits 6–10 of row 29. ERR and ERR2 append report lines and record, per line
' index, the offending control and preset in ERRControl and ERRPreset. A mouse-down on the report
' resolves the clicked line to that index in ERRLineJump, and a following double-click uses it to
' jump to the control. The screen checks scan the 12 screen slots of a preset and report through
' ERR2.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO

Imports System.Deployment.Application

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Load Form "

#End Region

#Region " Presets "

    ''' <summary>
    ''' The "Show" string that SavePresetShow treats as a request to delete the selected preset.
    ''' </summary>
    Private Const PresetShow3Str As String = "Clear"
    ''' <summary>
    ''' Builds the 16-character name from rows 8–15, two characters per row. Bits 0–7 form the first
    ''' character and bits 8–15 the second, so a row holding the bytes for "Ab" adds "A" then "b".
    ''' BinT has nine slots, and slot 8 is never written, so it stays False.
    ''' </summary>
    Public Function PresetNameL2Text(ByVal PNum As Short) As String
        Dim Tout As String = ""

        Dim BinT(8) As Boolean

        Dim X As Short = 8 + PStart(PNum)
        For Y As Short = 1 To 8
            'upper
            BinT(0) = PresetData(X, 0)
            BinT(1) = PresetData(X, 1)
            BinT(2) = PresetData(X, 2)
            BinT(3) = PresetData(X, 3)

            BinT(4) = PresetData(X, 4)
            BinT(5) = PresetData(X, 5)
            BinT(6) = PresetData(X, 6)
            BinT(7) = PresetData(X, 7)

            Tout = Tout & BytetoChr(bintoDec(BinT))

            'lower
            BinT(0) = PresetData(X, 8)
            BinT(1) = PresetData(X, 9)
            BinT(2) = PresetData(X, 10)
            BinT(3) = PresetData(X, 11)

            BinT(4) = PresetData(X, 12)
            BinT(5) = PresetData(X, 13)
            BinT(6) = PresetData(X, 14)
            BinT(7) = PresetData(X, 15)

            Tout = Tout & BytetoChr(bintoDec(BinT))
            X += 1
        Next

        ' A name made only of spaces is returned as an empty string.
        If Trim(Tout) = "" Then
            Tout = ""
        End If

        PresetNameL2Text = Tout

    End Function

    ''' <summary>
    ''' True only when no bit is set in the 50 rows PStart to PStart+49. There is no early exit, so
    ''' the whole block is always scanned.
    ''' </summary>
    Public Function PresetEmpty(ByVal PNum As Short) As Boolean
        PresetEmpty = True

        For X As Short = PStart(PNum) To PStart(PNum) + 49
            ' In row 47, bit 15 is ignored, so that bit alone never makes a preset count as
            ' non-empty.
            If X = PStart(PNum) + 47 Then
                If PresetData(X, 0) Or PresetData(X, 1) Or PresetData(X, 2) Or PresetData(X, 3) Or _
                  PresetData(X, 4) Or PresetData(X, 5) Or PresetData(X, 6) Or PresetData(X, 7) Or _
                  PresetData(X, 8) Or PresetData(X, 9) Or PresetData(X, 10) Or PresetData(X, 11) Or _
                  PresetData(X, 12) Or PresetData(X, 13) Or PresetData(X, 14) Then
                    PresetEmpty = False
                End If
            Else
                If PresetData(X, 0) Or PresetData(X, 1) Or PresetData(X, 2) Or PresetData(X, 3) Or _
                   PresetData(X, 4) Or PresetData(X, 5) Or PresetData(X, 6) Or PresetData(X, 7) Or _
                   PresetData(X, 8) Or PresetData(X, 9) Or PresetData(X, 10) Or PresetData(X, 11) Or _
                   PresetData(X, 12) Or PresetData(X, 13) Or PresetData(X, 14) Or PresetData(X, 15) Then
                    PresetEmpty = False
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads the single show bit, bit 15 of row 16, into P, so P is 0 or 1.
    ''' </summary>
    Public Function PresetShowText(ByVal PNum As Short) As String
        Dim P As Single
        Dim PExp As Short
        Dim X As Short

        'Preset Show
        X = 16 + PStart(PNum)
        PresetShowText = ""
        PExp = 0
        P = 0
        For Y As Short = 15 To 15
            If PresetData(X, Y) = True Then
                P += 2 ^ PExp
            End If
            PExp += 1

        Next Y

        ' Case order matters. An empty preset reports "Hide" or "Empty" from its stored hide-empty
        ' value before the show bit is looked at.
        Select Case True
            Case PresetEmpty(PNum) And LoadHideEmptyVal(PNum) = 1
                PresetShowText = "Hide"
            Case PresetEmpty(PNum)
                PresetShowText = "Empty"
            Case P = 0
                PresetShowText = "Hide"
            Case P = 1
                PresetShowText = "Show"
            Case Else
                PresetShowText = "Unknown"
                PresetErrorText = "Unknown Show Preset"
        End Select

    End Function

    ''' <summary>
    ''' Returns the same show bit as PresetShowText, as 0 or 1, with no empty-preset handling.
    ''' </summary>
    Public Function PresetShowVal(ByVal PNum As Short) As Integer
        Dim P As Integer
        Dim PExp As Short
        Dim X As Short

        'Preset Show
        X = 16 + PStart(PNum)
        PExp = 0
        P = 0
        For Y As Short = 15 To 15
            If PresetData(X, Y) = True Then
                P += 2 ^ PExp
            End If
            PExp += 1

        Next Y

        Return P

    End Function
    ''' <summary>
    ''' Bits 6–10 of row 29 form a 5-bit code, with bit 6 as the least significant. For example,
    ''' bits 6 and 9 set give 1 + 8 = 9, which is "LiFe". Codes 15–31 give "Unkn" and set
    ''' PresetErrorText.
    ''' </summary>
    Public Function PresetChem4(ByVal PNum As Short) As String
        Dim P As Single
        Dim PExp As Short
        Dim X As Short

        X = 29 + PStart(PNum)
        PresetChem4 = ""
        PExp = 0
        P = 0
        For Y As Short = 6 To 10
            If PresetData(X, Y) = True Then
                P += 2 ^ PExp
            End If
            PExp += 1
        Next Y

        Select Case True
            Case P = 0
                PresetChem4 = ""
            Case P = 1
                PresetChem4 = Chemistry1Str
            Case P = 2
                PresetChem4 = "LiIn"
            Case P = 3
                PresetChem4 = Chemistry3Str
            Case P = 4
                PresetChem4 = Chemistry4Str
            Case P = 5
                PresetChem4 = Chemistry5Str
            Case P = 6
                PresetChem4 = Chemistry6Str
            Case P = 7
                PresetChem4 = Chemistry7Str
            Case P = 8
                PresetChem4 = "Lead"
            Case P = 9
                PresetChem4 = "LiFe"
            Case P = 10
                PresetChem4 = "Prim"
            Case P = 11
                PresetChem4 = "Sply"
            Case P = 12
                PresetChem4 = Chemistry12Str
            Case P = 13
                PresetChem4 = Chemistry13Str
            Case P = 14
                PresetChem4 = Chemistry14Str
            Case Else
                PresetChem4 = "Unkn"
                PresetErrorText = "Unknown Show Preset"
        End Select

    End Function

    ''' <summary>
    ''' Maps a chemistry code that is already decoded to the same 4-character labels as PresetChem4.
    ''' An out-of-range code gives "Unkn" without touching PresetErrorText.
    ''' </summary>
    Public Function Chem4(ByVal X As Short) As String
        Chem4 = ""

        Select Case True
            Case X = 0
                Chem4 = ""
            Case X = 1
                Chem4 = Chemistry1Str
            Case X = 2
                Chem4 = "LiIn"
            Case X = 3
                Chem4 = Chemistry3Str
            Case X = 4
                Chem4 = Chemistry4Str
            Case X = 5
                Chem4 = Chemistry5Str
            Case X = 6
                Chem4 = Chemistry6Str
            Case X = 7
                Chem4 = Chemistry7Str
            Case X = 8
                Chem4 = "Lead"
            Case X = 9
                Chem4 = "LiFe"
            Case X = 10
                Chem4 = "Prim"
            Case X = 11
                Chem4 = "Sply"
            Case X = 12
                Chem4 = Chemistry12Str
            Case X = 13
                Chem4 = Chemistry13Str
            Case X = 14
                Chem4 = Chemistry14Str
            Case Else
                Chem4 = "Unkn"
        End Select

    End Function

    ''' <summary>
    ''' Applies a show choice. Every bit write and delete targets PresetSelected, while PNum is
    ''' consulted only in the "Show" empty test. Inttobin's element 0 is copied into bit 15 of row
    ''' 16.
    ''' </summary>
    Public Sub SavePresetShow(ByVal PNum As Short, ByVal Str As String)
        Dim BinT(16) As Boolean
        Dim Tout As Integer
        Dim yTo As Short
        Dim Y As Short
        Dim X As Short

        Select Case True
            Case Str = "Hide"
                Tout = &H0S 'hex = 0
                BinT = Inttobin(Tout) 'convert the value to binary array
                X = 16 + PStart(PresetSelected)
                Y = 0
                For yTo = 15 To 15
                    PresetData(X, yTo) = BinT(Y)
                    Y += 1
                Next yTo

                ' Hiding an empty preset also stores a hide-empty value of 1, which PresetShowText
                ' checks before the show bit.
                If PresetEmpty(PresetSelected) Then
                    SaveHideEmptyVal(PresetSelected, 1)
                End If

                LoadAllPresets(False, False)

            ' Must come before the plain "Show" case. For an empty preset, "Show" only clears the
            ' hide-empty value and leaves the show bit unchanged.
            Case Str = "Show" And PresetEmpty(PNum)
                SaveHideEmptyVal(PresetSelected, 0)

                LoadAllPresets(False, False)

            Case Str = "Show"
                Tout = &H1S 'hex = 1
                BinT = Inttobin(Tout) 'convert the value to binary array

                'put the binary values in out array
                X = 16 + PStart(PresetSelected)
                Y = 0
                For yTo = 15 To 15
                    PresetData(X, yTo) = BinT(Y)
                    Y += 1
                Next yTo

                LoadAllPresets(False, False)

            Case Str = PresetShow3Str
                DeletePreset(PresetSelected)

                LoadAllPresets(False, False)

            ' An unrecognised string clears the show bit and records an error, but does not reload
            ' the presets.
            Case Else
                'set to unknown
                Tout = &H0S 'hex = 0
                BinT = Inttobin(Tout) 'convert the value to binary array
                'put the binary values in out array
                X = 16 + PStart(PresetSelected)
                Y = 0
                For yTo = 15 To 15
                    PresetData(X, yTo) = BinT(Y)
                    Y += 1
                Next yTo

                PresetErrorText = "Unknown Show Preset"

        End Select

        ' Runs for every branch, so the stored checksum is recomputed after any bit change or
        ' delete.
        SaveChecksum(PresetSelected, CalcPresetChecksum(PresetSelected, False))

    End Sub
#End Region

    ''' <summary>
    ''' Accumulated report text; ERR and ERR2 append one CRLF-terminated line per error.
    ''' </summary>
    Private ERRText As String
    ''' <summary>
    ''' Preset number stamped into ERRPreset and the section header for each error.
    ''' </summary>
    Private EPNum As Short
    ''' <summary>
    ''' Errors recorded for the current preset; at 0 the next error first writes a section header.
    ''' </summary>
    Private ERRCnt As Short
    ''' <summary>
    ''' Line index of the next report line, used as the key into ERRControl and ERRPreset.
    ''' </summary>
    Private ERRLine As Short
    ''' <summary>
    ''' Report line chosen by the last ErrorBox mouse-down; 0 means there is no target.
    ''' </summary>
    Private ERRLineJump As Short
    ''' <summary>
    ''' Jumps to the control behind the line picked by the preceding MouseDown. Any exception is
    ''' swallowed, so a failed jump does nothing.
    ''' </summary>
    Private Sub ErrorBox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ErrorBox.MouseDoubleClick

        'Max preset available to the user, more in developer mode
        Dim MaxPresetNum As Short = 25
        ' Users can reach presets up to 25, and developer mode with advanced properties raises
        ' this to 75.
        If AdvancedProperties.Checked And ShowDeveloper Then
            MaxPresetNum = 75
        End If

        Dim Temp As Single

        If ERRLineJump > 0 Then
            Try
                If ERRControl(ERRLineJump).Parent IsNot Nothing Then
                    Select Case True
                        ' A preset number of 0 or less does nothing.
                        Case ERRPreset(ERRLineJump) <= 0
                        Case ERRControl(ERRLineJump) Is Nothing
                            Temp = 0
                        Case ERRPreset(ERRLineJump) > MaxPresetNum
                            MsgBox(PresetNumText2(ERRPreset(ERRLineJump)) & " is restricted to Developer access only.")
                        Case Else
                            SelectPreset(ERRPreset(ERRLineJump))

                            ' The control's Tag is treated as a visibility flag. When it is False,
                            ' the user gets an explanation instead of a jump.
                            If Not ERRControl(ERRLineJump).Tag Then
                                Select Case True
                                    Case AdvancedProperties.Checked And ShowDeveloper
                                        MsgBox("Preset Property " & ERRControl(ERRLineJump).Name & " is hidden.  This is probably because the chemistry is hiding it." & vbCrLf & vbCrLf & _
                                               "Change the chemistry to show the hidden property, then change the chemistry back.", MsgBoxStyle.Information, Title)
                                        PresetTabs.SelectTab("General")
                                        ChemistryList.[Select]()

                                    Case True
                                        Dim DCName As String
                                        If AdvancedProperties.Checked Then
                                            DCName = "Developer"
                                        Else
                                            DCName = "Advanced"
                                        End If
                                        MsgBox("Preset Property " & ERRControl(ERRLineJump).Name & " is hidden in " & DCName & " properties.", MsgBoxStyle.Information, Title)
                                End Select

                            Else
                                ' The control is enabled and focused only when its parent is one
                                ' of the PresetTabs pages.
                                ChargerTabs.SelectTab("TabPresets")
                                If PresetTabs.Contains(ERRControl(ERRLineJump).Parent) Then
                                    PresetTabs.SelectTab(CType(ERRControl(ERRLineJump).Parent, TabPage))
                                    ERRControl(ERRLineJump).Enabled = True
                                    ERRControl(ERRLineJump).[Select]()
                                End If
                            End If
                    End Select
                End If

            Catch ex As System.Exception
                ' Do Nothing
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Maps the caret position to a report line index and highlights that line when it has a
    ''' recorded control. SelectionStart is 0-based while Mid is 1-based.
    ''' </summary>
    Private Sub ErrorBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ErrorBox.MouseDown
        Dim X As Integer
        Dim Temp As String
        Dim LineCnt As Integer
        Dim TPos2 As Integer
        Dim StartPos As Integer
        Dim EndPos As Integer

        X = ErrorBox.SelectionStart

        Temp = ErrorBox.Text

        StartPos = X
        StartPos -= 200
        ' Initial ±200 character window, clamped to the text. StartPos is replaced by the nearest
        ' line feed when one is found.
        If StartPos < 1 Then
            StartPos = 1
        End If

        EndPos = X
        EndPos += 200
        If EndPos > Len(Temp) Then
            EndPos = Len(Temp)
        End If

        ' Cleared first, so a click on a line without a control leaves no jump target.
        ERRLineJump = 0

        If X > 2 Then
            'goto beginning of the preset title string
            Dim Found As Boolean = False
            LineCnt = 0
            ' Scans back to the start of the text, counting every line feed. LineCnt is therefore
            ' the 0-based line index. Each header adds a blank line and a header line (hence
            ' ERRLine += 2), so a report line's preceding line-feed count equals the ERRLine it
            ' was stored under.
            For TPos2 = X To 1 Step -1
                If Mid(Temp, TPos2, 1) = vbLf Then
                    If Not Found Then
                        ' A line feed at Mid position p equals 0-based index p - 1, so using p as
                        ' SelectionStart starts the highlight just after it.
                        StartPos = TPos2
                        Found = True
                    End If

                    LineCnt = LineCnt + 1
                End If
            Next

            For TPos2 = X To EndPos
                If Mid(Temp, TPos2, 1) = vbCr Then
                    EndPos = TPos2
                    ' Pushing the loop variable past EndPos ends the forward search at the first
                    ' carriage return.
                    TPos2 = Len(Temp)
                End If
            Next

            If ERRControl(LineCnt) Is Nothing Then
                ErrorBox.SelectionLength = 0
            Else
                ErrorBox.SelectionStart = StartPos
                ErrorBox.SelectionLength = EndPos - StartPos
                ERRLineJump = LineCnt
            End If
        End If

    End Sub

    ''' <summary>
    ''' Appends an error line prefixed with the label text in upper case, and records the control
    ''' and preset under the current line index. Each header adds two lines before the first error
    ''' of a preset.
    ''' </summary>
    Public Sub ERR(ByVal Tin As String, ByVal BadControl As Control, ByVal BadLabel As Control)

        If ERRCnt = 0 Then
            ERRText = ERRText & vbCrLf & "-------------------- " & PresetNumText2(EPNum) & " --------------------" & vbCrLf
            ERRLine += 2
        End If

        ERRText = ERRText & UCase(BadLabel.Text) & "  " & Tin & vbCrLf
        ERRControl(ERRLine) = BadControl
        ERRPreset(ERRLine) = EPNum
        ERRLine += 1
        ERRCnt += 1

    End Sub

    ''' <summary>
    ''' Same as ERR but without a label prefix, for errors that have no label control.
    ''' </summary>
    Public Sub ERR2(ByVal Tin As String, ByVal BadControl As Control)

        If ERRCnt = 0 Then
            ERRText = ERRText & vbCrLf & "-------------------- " & PresetNumText2(EPNum) & " --------------------" & vbCrLf
            ERRLine += 2
        End If

        ERRText = ERRText & Tin & vbCrLf

        ERRControl(ERRLine) = BadControl
        ERRPreset(ERRLine) = EPNum
        ERRLine += 1
        ERRCnt += 1

    End Sub

    ''' <summary>
    ''' True when any of the 12 screen slots holds MenuNum and is not hidden.
    ''' </summary>
    Public Function ScreensHaveMenu(ByVal PNum As Short, ByVal MenuNum As Short) As Boolean

        ScreensHaveMenu = False

        For X As Short = 0 To 11
            If LoadScreenVal(PNum, X) = MenuNum Then
                If LoadScreenHideVal(PNum, X) = 0 Then
                    ScreensHaveMenu = True
                    Exit For
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Reports only the first visible slot holding MenuNum, pointing at that slot's screen control.
    ''' </summary>
    Private Sub ScreenRemove(ByVal PNum As Short, ByVal MenuNum As Short)

        For X As Short = 0 To 11
            If LoadScreenVal(PNum, X) = MenuNum Then
                If LoadScreenHideVal(PNum, X) = 0 Then
                    ERR2("Screen should be removed.", ScreenControl(X))
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Flags every slot whose screen value is above 14, one report line per slot.
    ''' </summary>
    Private Sub BadScreen(ByVal PNum As Short)

        For X As Short = 0 To 11
            If LoadScreenVal(PNum, X) > 14 Then
                ERR2("Bad Screen Number Found", ScreenControl(X))
            End If
        Next

    End Sub

    ''' <summary>
    ''' SUsed marks screen numbers already seen among visible slots, and screen 0 counts as unused.
    ''' Only the first repeat is reported, against the later slot; for example, slots 2 and 5 both
    ''' holding 3 report slot 5.
    ''' </summary>
    Private Sub ScreenMenuTwice(ByVal PNum As Short)
        Dim X As Short
        Dim Screen As Short
        Dim SUsed(64) As Boolean

        For X = 0 To 64
            SUsed(X) = False
        Next

        For X = 0 To 11
            Screen = LoadScreenVal(PNum, X)
            If Screen > 0 And LoadScreenHideVal(PNum, X) = 0 Then
                If SUsed(Screen) Then
                    ERR2("Duplicate screen found", ScreenControl(X))
                    Exit For
                Else
                    SUsed(Screen) = True
                End If
            End If
        Next

    End Sub

End Class
