Partial Public Class frmCustom
    Inherits System.Windows.Forms.Form

#Region "LOINC Validating"
    ''' <summary>
    ''' Leaving a code box replaces its text with the value CheckLOINC returns, so what stays in the
    ''' field is that result rather than the raw typing. Leave fires on every exit from the box,
    ''' even when nothing was edited, so the check repeats each time focus moves on.
    ''' </summary>
    Private Sub boxLOINC24_Leave(sender As Object, e As EventArgs) Handles boxLOINC24.Leave
        ' CheckLOINC is evaluated on the current text before the assignment runs, so it receives
        ' exactly what the user left in the box. Whatever string it returns overwrites the box,
        ' even when that string is identical to the input.
        boxLOINC24.Text = CheckLOINC(boxLOINC24.Text)
    End Sub

    ''' <summary>
    ''' Each code-box handler reads and writes only its own box and touches no shared field. Unlike
    ''' the value and range handlers, the suffix is never turned into an index, so there is no
    ''' offset to keep in step when these boxes are renumbered.
    ''' </summary>
    Private Sub boxLOINC25_Leave(sender As Object, e As EventArgs) Handles boxLOINC25.Leave
        boxLOINC25.Text = CheckLOINC(boxLOINC25.Text)
    End Sub

    Private Sub boxLOINC26_Leave(sender As Object, e As EventArgs) Handles boxLOINC26.Leave
        ' The result goes straight back into Text, so the next time focus leaves this box,
        ' CheckLOINC is given its own earlier output rather than the original typing.
        boxLOINC26.Text = CheckLOINC(boxLOINC26.Text)
    End Sub

    Private Sub boxLOINC27_Leave(sender As Object, e As EventArgs) Handles boxLOINC27.Leave
        boxLOINC27.Text = CheckLOINC(boxLOINC27.Text)
    End Sub

    Private Sub boxLOINC28_Leave(sender As Object, e As EventArgs) Handles boxLOINC28.Leave
        ' Handles binds the handler to a box, so the method name does not matter. The box in the
        ' Handles clause and the two references in the body must all name the same control;
        ' otherwise, leaving one box would check that text and write the result into another.
        boxLOINC28.Text = CheckLOINC(boxLOINC28.Text)
    End Sub

    Private Sub boxLOINC29_Leave(sender As Object, e As EventArgs) Handles boxLOINC29.Leave
        boxLOINC29.Text = CheckLOINC(boxLOINC29.Text)
    End Sub

    Private Sub boxLOINC30_Leave(sender As Object, e As EventArgs) Handles boxLOINC30.Leave
        ' boxLOINC30 is the last of seven code-box handlers, covering suffixes 24 through 30, and
        ' each follows the same read, check, write-back pattern.
        boxLOINC30.Text = CheckLOINC(boxLOINC30.Text)
    End Sub
#End Region

#Region "Note Buttons"
    ''' <summary>
    ''' Note buttons are numbered from 0, so the suffix in each name equals the NoteNumber it sets:
    ''' ckbxNote0 sets 0 and ckbxNote29 sets 29. Unlike the value and range boxes, there is no offset
    ''' here.
    ''' </summary>
    Private Sub ckbxNote0_Click(sender As Object, e As EventArgs) Handles ckbxNote0.Click
        ' NoteNumber is one field shared by all thirty note buttons, so it holds only the most
        ' recently clicked index. Clicking ckbxNote3 and then ckbxNote7 leaves 7 in place.
        NoteNumber = 0
        ' NoteNumber is assigned before Show so the row index is already in place when the note
        ' window opens. frmNote here is the form's default instance. Show is modeless and returns
        ' at once. Calling it while that window is already open reuses the same instance instead
        ' of opening a second one.
        frmNote.Show()
    End Sub

    Private Sub ckbxNote1_Click(sender As Object, e As EventArgs) Handles ckbxNote1.Click
        NoteNumber = 1
        ' When the note window is already open, this Show reuses it, so clicking a different
        ' button only changes NoteNumber underneath it. The open window picks up the new index
        ' only if it reads NoteNumber again after this point.
        frmNote.Show()
    End Sub

    Private Sub ckbxNote2_Click(sender As Object, e As EventArgs) Handles ckbxNote2.Click
        NoteNumber = 2
        frmNote.Show()
    End Sub

    Private Sub ckbxNote3_Click(sender As Object, e As EventArgs) Handles ckbxNote3.Click
        NoteNumber = 3
        frmNote.Show()
    End Sub

    Private Sub ckbxNote4_Click(sender As Object, e As EventArgs) Handles ckbxNote4.Click
        NoteNumber = 4
        frmNote.Show()
    End Sub

    Private Sub ckbxNote5_Click(sender As Object, e As EventArgs) Handles ckbxNote5.Click
        NoteNumber = 5
        frmNote.Show()
    End Sub

    Private Sub ckbxNote6_Click(sender As Object, e As EventArgs) Handles ckbxNote6.Click
        NoteNumber = 6
        frmNote.Show()
    End Sub

    Private Sub ckbxNote7_Click(sender As Object, e As EventArgs) Handles ckbxNote7.Click
        NoteNumber = 7
        frmNote.Show()
    End Sub

    Private Sub ckbxNote8_Click(sender As Object, e As EventArgs) Handles ckbxNote8.Click
        NoteNumber = 8
        frmNote.Show()
    End Sub

    Private Sub ckbxNote9_Click(sender As Object, e As EventArgs) Handles ckbxNote9.Click
        NoteNumber = 9
        frmNote.Show()
    End Sub

    Private Sub ckbxNote10_Click(sender As Object, e As EventArgs) Handles ckbxNote10.Click
        NoteNumber = 10
        ' Note numbering and value numbering are offset by one: ckbxNote10 stores 10 in
        ' NoteNumber, while boxValue11 stores 10 in BoxNumber. Matching a note button to a value
        ' box by its visible suffix therefore lands one index off.
        frmNote.Show()
    End Sub

    Private Sub ckbxNote11_Click(sender As Object, e As EventArgs) Handles ckbxNote11.Click
        NoteNumber = 11
        frmNote.Show()
    End Sub

    Private Sub ckbxNote12_Click(sender As Object, e As EventArgs) Handles ckbxNote12.Click
        NoteNumber = 12
        frmNote.Show()
    End Sub

    Private Sub ckbxNote13_Click(sender As Object, e As EventArgs) Handles ckbxNote13.Click
        NoteNumber = 13
        frmNote.Show()
    End Sub

    Private Sub ckbxNote14_Click(sender As Object, e As EventArgs) Handles ckbxNote14.Click
        NoteNumber = 14
        frmNote.Show()
    End Sub

    Private Sub ckbxNote15_Click(sender As Object, e As EventArgs) Handles ckbxNote15.Click
        NoteNumber = 15
        frmNote.Show()
    End Sub

    Private Sub ckbxNote16_Click(sender As Object, e As EventArgs) Handles ckbxNote16.Click
        NoteNumber = 16
        frmNote.Show()
    End Sub

    Private Sub ckbxNote17_Click(sender As Object, e As EventArgs) Handles ckbxNote17.Click
        NoteNumber = 17
        frmNote.Show()
    End Sub

    Private Sub ckbxNote18_Click(sender As Object, e As EventArgs) Handles ckbxNote18.Click
        NoteNumber = 18
        frmNote.Show()
    End Sub

    Private Sub ckbxNote19_Click(sender As Object, e As EventArgs) Handles ckbxNote19.Click
        NoteNumber = 19
        ' NoteNumber and BoxNumber are separate fields. Opening a note leaves the index AutoFlag
        ' last used unchanged, and leaving a value box does not change which index the note window
        ' is given.
        frmNote.Show()
    End Sub

    Private Sub ckbxNote20_Click(sender As Object, e As EventArgs) Handles ckbxNote20.Click
        NoteNumber = 20
        frmNote.Show()
    End Sub

    Private Sub ckbxNote21_Click(sender As Object, e As EventArgs) Handles ckbxNote21.Click
        NoteNumber = 21
        frmNote.Show()
    End Sub

    Private Sub ckbxNote22_Click(sender As Object, e As EventArgs) Handles ckbxNote22.Click
        NoteNumber = 22
        frmNote.Show()
    End Sub

    Private Sub ckbxNote23_Click(sender As Object, e As EventArgs) Handles ckbxNote23.Click
        NoteNumber = 23
        frmNote.Show()
    End Sub

    Private Sub ckbxNote24_Click(sender As Object, e As EventArgs) Handles ckbxNote24.Click
        NoteNumber = 24
        frmNote.Show()
    End Sub

    Private Sub ckbxNote25_Click(sender As Object, e As EventArgs) Handles ckbxNote25.Click
        NoteNumber = 25
        frmNote.Show()
    End Sub

    Private Sub ckbxNote26_Click(sender As Object, e As EventArgs) Handles ckbxNote26.Click
        NoteNumber = 26
        frmNote.Show()
    End Sub

    Private Sub ckbxNote27_Click(sender As Object, e As EventArgs) Handles ckbxNote27.Click
        NoteNumber = 27
        frmNote.Show()
    End Sub

    Private Sub ckbxNote28_Click(sender As Object, e As EventArgs) Handles ckbxNote28.Click
        NoteNumber = 28
        frmNote.Show()
    End Sub

    Private Sub ckbxNote29_Click(sender As Object, e As EventArgs) Handles ckbxNote29.Click
        NoteNumber = 29
        ' ckbxNote29 is the highest note button, so these handlers only ever set NoteNumber
        ' between 0 and 29. This is the same span that BoxNumber takes from the value and range
        ' boxes.
        frmNote.Show()
    End Sub
#End Region

#Region "Result Flag Autoflagging"
    ''' <summary>
    ''' Value boxes are numbered from 1, but BoxNumber is zero-based, so each handler stores its
    ''' suffix minus one. For example, boxValue1 sets 0 and boxValue30 sets 29. If a box is
    ''' renumbered without keeping this offset, AutoFlag works on a different row than the one just
    ''' left.
    ''' </summary>
    Private Sub boxValue1_Leave(sender As Object, e As EventArgs) Handles boxValue1.Leave
        ' AutoFlag is called with no argument, so BoxNumber is the only way the row index reaches
        ' it here. The assignment has to come first; otherwise AutoFlag would run against
        ' whichever index the previously left box stored.
        BoxNumber = 0
        ' AutoFlag runs on every Leave, not only after an edit, so tabbing through a row re-runs
        ' the flagging even when the value is unchanged.
        AutoFlag()
    End Sub

    Private Sub boxValue2_Leave(sender As Object, e As EventArgs) Handles boxValue2.Leave
        BoxNumber = 1
        ' BoxNumber is not reset after AutoFlag returns, so between exits it keeps the index of
        ' the last box left. After boxValue2 loses focus, it stays at 1 until another value or
        ' range box is left.
        AutoFlag()
    End Sub

    Private Sub boxValue3_Leave(sender As Object, e As EventArgs) Handles boxValue3.Leave
        BoxNumber = 2
        AutoFlag()
    End Sub

    Private Sub boxValue4_Leave(sender As Object, e As EventArgs) Handles boxValue4.Leave
        BoxNumber = 3
        AutoFlag()
    End Sub

    Private Sub boxValue5_Leave(sender As Object, e As EventArgs) Handles boxValue5.Leave
        BoxNumber = 4
        AutoFlag()
    End Sub

    Private Sub boxValue6_Leave(sender As Object, e As EventArgs) Handles boxValue6.Leave
        BoxNumber = 5
        AutoFlag()
    End Sub

    Private Sub boxValue7_Leave(sender As Object, e As EventArgs) Handles boxValue7.Leave
        BoxNumber = 6
        AutoFlag()
    End Sub

    Private Sub boxValue8_Leave(sender As Object, e As EventArgs) Handles boxValue8.Leave
        BoxNumber = 7
        AutoFlag()
    End Sub

    Private Sub boxValue9_Leave(sender As Object, e As EventArgs) Handles boxValue9.Leave
        BoxNumber = 8
        AutoFlag()
    End Sub

    Private Sub boxValue10_Leave(sender As Object, e As EventArgs) Handles boxValue10.Leave
        BoxNumber = 9
        ' Worked example: boxValue10 stores 9. If it stored 10, leaving it would run AutoFlag on
        ' the index shared by boxValue11 and boxRange11, and nothing in this handler would recheck
        ' the row that was actually edited.
        AutoFlag()
    End Sub

    Private Sub boxValue11_Leave(sender As Object, e As EventArgs) Handles boxValue11.Leave
        BoxNumber = 10
        AutoFlag()
    End Sub

    Private Sub boxValue12_Leave(sender As Object, e As EventArgs) Handles boxValue12.Leave
        BoxNumber = 11
        AutoFlag()
    End Sub

    Private Sub boxValue13_Leave(sender As Object, e As EventArgs) Handles boxValue13.Leave
        BoxNumber = 12
        AutoFlag()
    End Sub

    Private Sub boxValue14_Leave(sender As Object, e As EventArgs) Handles boxValue14.Leave
        BoxNumber = 13
        AutoFlag()
    End Sub

    Private Sub boxValue15_Leave(sender As Object, e As EventArgs) Handles boxValue15.Leave
        BoxNumber = 14
        AutoFlag()
    End Sub

    Private Sub boxValue16_Leave(sender As Object, e As EventArgs) Handles boxValue16.Leave
        BoxNumber = 15
        AutoFlag()
    End Sub

    Private Sub boxValue17_Leave(sender As Object, e As EventArgs) Handles boxValue17.Leave
        BoxNumber = 16
        AutoFlag()
    End Sub

    Private Sub boxValue18_Leave(sender As Object, e As EventArgs) Handles boxValue18.Leave
        BoxNumber = 17
        AutoFlag()
    End Sub

    Private Sub boxValue19_Leave(sender As Object, e As EventArgs) Handles boxValue19.Leave
        BoxNumber = 18
        AutoFlag()
    End Sub

    Private Sub boxValue20_Leave(sender As Object, e As EventArgs) Handles boxValue20.Leave
        BoxNumber = 19
        ' Tabbing from boxValue20 into boxRange20 and then onward runs AutoFlag twice in a row
        ' with BoxNumber at 19. The first run happens when the value box is left and the second
        ' when the range box is left.
        AutoFlag()
    End Sub

    Private Sub boxValue21_Leave(sender As Object, e As EventArgs) Handles boxValue21.Leave
        BoxNumber = 20
        AutoFlag()
    End Sub

    Private Sub boxValue22_Leave(sender As Object, e As EventArgs) Handles boxValue22.Leave
        BoxNumber = 21
        AutoFlag()
    End Sub

    Private Sub boxValue23_Leave(sender As Object, e As EventArgs) Handles boxValue23.Leave
        BoxNumber = 22
        AutoFlag()
    End Sub

    Private Sub boxValue24_Leave(sender As Object, e As EventArgs) Handles boxValue24.Leave
        BoxNumber = 23
        AutoFlag()
    End Sub

    Private Sub boxValue25_Leave(sender As Object, e As EventArgs) Handles boxValue25.Leave
        BoxNumber = 24
        AutoFlag()
    End Sub

    Private Sub boxValue26_Leave(sender As Object, e As EventArgs) Handles boxValue26.Leave
        BoxNumber = 25
        AutoFlag()
    End Sub

    Private Sub boxValue27_Leave(sender As Object, e As EventArgs) Handles boxValue27.Leave
        BoxNumber = 26
        AutoFlag()
    End Sub

    Private Sub boxValue28_Leave(sender As Object, e As EventArgs) Handles boxValue28.Leave
        BoxNumber = 27
        AutoFlag()
    End Sub

    Private Sub boxValue29_Leave(sender As Object, e As EventArgs) Handles boxValue29.Leave
        BoxNumber = 28
        AutoFlag()
    End Sub

    Private Sub boxValue30_Leave(sender As Object, e As EventArgs) Handles boxValue30.Leave
        BoxNumber = 29
        ' boxValue30 closes the value set at index 29. The thirty value handlers cover 0 through
        ' 29 with no gaps or repeats, so each index is reached from exactly one value box.
        AutoFlag()
    End Sub

    ''' <summary>
    ''' Range boxes use the same offset and share their index with the value box in the same row, so
    ''' boxRange1 and boxValue1 both set 0. Leaving either the value or its reference range
    ''' therefore re-runs AutoFlag for the same row.
    ''' </summary>
    Private Sub boxRange1_Leave(sender As Object, e As EventArgs) Handles boxRange1.Leave
        ' boxRange1 repeats boxValue1's index 0. If a range box stored a different index from its
        ' row's value box, editing that range would rerun AutoFlag on some other row and leave the
        ' edited row unchanged.
        BoxNumber = 0
        ' This call is identical to the one in the value handlers, and the only thing either sets
        ' beforehand is BoxNumber. Nothing here tells AutoFlag whether a value box or a range box
        ' was left.
        AutoFlag()
    End Sub

    Private Sub boxRange2_Leave(sender As Object, e As EventArgs) Handles boxRange2.Leave
        BoxNumber = 1
        AutoFlag()
    End Sub

    Private Sub boxRange3_Leave(sender As Object, e As EventArgs) Handles boxRange3.Leave
        BoxNumber = 2
        AutoFlag()
    End Sub

    Private Sub boxRange4_Leave(sender As Object, e As EventArgs) Handles boxRange4.Leave
        BoxNumber = 3
        AutoFlag()
    End Sub

    Private Sub boxRange5_Leave(sender As Object, e As EventArgs) Handles boxRange5.Leave
        BoxNumber = 4
        AutoFlag()
    End Sub

    Private Sub boxRange6_Leave(sender As Object, e As EventArgs) Handles boxRange6.Leave
        BoxNumber = 5
        AutoFlag()
    End Sub

    Private Sub boxRange7_Leave(sender As Object, e As EventArgs) Handles boxRange7.Leave
        BoxNumber = 6
        AutoFlag()
    End Sub

    Private Sub boxRange8_Leave(sender As Object, e As EventArgs) Handles boxRange8.Leave
        BoxNumber = 7
        AutoFlag()
    End Sub

    Private Sub boxRange9_Leave(sender As Object, e As EventArgs) Handles boxRange9.Leave
        BoxNumber = 8
        AutoFlag()
    End Sub

    Private Sub boxRange10_Leave(sender As Object, e As EventArgs) Handles boxRange10.Leave
        BoxNumber = 9
        ' Example: leaving boxRange10 stores 9, the same index boxValue10 stores. Changing that
        ' row's reference range and tabbing away therefore reruns AutoFlag for the row without
        ' focus ever returning to its value box.
        AutoFlag()
    End Sub

    Private Sub boxRange11_Leave(sender As Object, e As EventArgs) Handles boxRange11.Leave
        BoxNumber = 10
        AutoFlag()
    End Sub

    Private Sub boxRange12_Leave(sender As Object, e As EventArgs) Handles boxRange12.Leave
        BoxNumber = 11
        AutoFlag()
    End Sub

    Private Sub boxRange13_Leave(sender As Object, e As EventArgs) Handles boxRange13.Leave
        BoxNumber = 12
        AutoFlag()
    End Sub

    Private Sub boxRange14_Leave(sender As Object, e As EventArgs) Handles boxRange14.Leave
        BoxNumber = 13
        AutoFlag()
    End Sub

    Private Sub boxRange15_Leave(sender As Object, e As EventArgs) Handles boxRange15.Leave
        BoxNumber = 14
        AutoFlag()
    End Sub

    Private Sub boxRange16_Leave(sender As Object, e As EventArgs) Handles boxRange16.Leave
        BoxNumber = 15
        AutoFlag()
    End Sub

    Private Sub boxRange17_Leave(sender As Object, e As EventArgs) Handles boxRange17.Leave
        BoxNumber = 16
        AutoFlag()
    End Sub

    Private Sub boxRange18_Leave(sender As Object, e As EventArgs) Handles boxRange18.Leave
        BoxNumber = 17
        AutoFlag()
    End Sub

    Private Sub boxRange19_Leave(sender As Object, e As EventArgs) Handles boxRange19.Leave
        BoxNumber = 18
        AutoFlag()
    End Sub

    Private Sub boxRange20_Leave(sender As Object, e As EventArgs) Handles boxRange20.Leave
        BoxNumber = 19
        ' As with the value handlers, the assignment must precede the call. Swapping the two lines
        ' would run AutoFlag against the previous index, such as 18 after boxRange19, and only
        ' afterwards record 19.
        AutoFlag()
    End Sub

    Private Sub boxRange21_Leave(sender As Object, e As EventArgs) Handles boxRange21.Leave
        BoxNumber = 20
        AutoFlag()
    End Sub

    Private Sub boxRange22_Leave(sender As Object, e As EventArgs) Handles boxRange22.Leave
        BoxNumber = 21
        AutoFlag()
    End Sub

    Private Sub boxRange23_Leave(sender As Object, e As EventArgs) Handles boxRange23.Leave
        BoxNumber = 22
        AutoFlag()
    End Sub

    Private Sub boxRange24_Leave(sender As Object, e As EventArgs) Handles boxRange24.Leave
        BoxNumber = 23
        AutoFlag()
    End Sub

    Private Sub boxRange25_Leave(sender As Object, e As EventArgs) Handles boxRange25.Leave
        BoxNumber = 24
        AutoFlag()
    End Sub

    Private Sub boxRange26_Leave(sender As Object, e As EventArgs) Handles boxRange26.Leave
        BoxNumber = 25
        AutoFlag()
    End Sub

    Private Sub boxRange27_Leave(sender As Object, e As EventArgs) Handles boxRange27.Leave
        BoxNumber = 26
        AutoFlag()
    End Sub

    Private Sub boxRange28_Leave(sender As Object, e As EventArgs) Handles boxRange28.Leave
        BoxNumber = 27
        AutoFlag()
    End Sub

    Private Sub boxRange29_Leave(sender As Object, e As EventArgs) Handles boxRange29.Leave
        BoxNumber = 28
        AutoFlag()
    End Sub

    Private Sub boxRange30_Leave(sender As Object, e As EventArgs) Handles boxRange30.Leave
        BoxNumber = 29
        ' boxRange30 ends the range set at index 29, matching boxValue30. The thirty range
        ' handlers and thirty value handlers map one-to-one onto the same indices, 0 through 29.
        AutoFlag()
    End Sub
#End Region

End Class
