Imports System.IO
''' <summary>
''' Edits up to thirty rows of frmLabImporter.LotExp. Row i lines up with frmLabImporter's ckbx{i}
''' and with this form's lblName{i}, boxLot{i} and boxExp{i}. Columns 0 and 1 of a row are edited
''' here. Columns 2 to 5 are only shown in frmLotExpEntry and are written to the file unchanged when
''' saving.
''' </summary>
Public Class frmLotExp
    ''' <summary>
    ''' Fills all thirty rows from shared state each time the form loads. Each label takes the
    ''' caption of the matching frmLabImporter checkbox, and the two boxes take LotExp columns 0 and
    ''' 1. This form reads LotExp rows 0 to 29 and columns 0 to 5, so the array must have at least
    ''' that size or the indexing throws.
    ''' </summary>
    Private Sub frmLotExp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' These arrays exist only so that one loop can address the designer controls by index.
        ' Their element order is the row mapping, so inserting, dropping or reordering an element
        ' shifts every later row onto the wrong label, box or checkbox.
        Dim LabelArray1() As Label = {lblName0, lblName1, lblName2, lblName3, lblName4, lblName5, lblName6, _
                             lblName7, lblName8, lblName9, lblName10, lblName11, lblName12, lblName13, _
                             lblName14, lblName15, lblName16, lblName17, lblName18, lblName19, lblName20, _
                             lblName21, lblName22, lblName23, lblName24, lblName25, lblName26, lblName27, _
                             lblName28, lblName29}
        ' Index i of this array must match index i of textbox2 and of LabelArray1, since the loop
        ' below uses one index for all of them.
        Dim textbox1() As TextBox = {boxLot0, boxLot1, boxLot2, boxLot3, boxLot4, boxLot5, boxLot6, boxLot7, boxLot8, boxLot9, boxLot10, _
                                       boxLot11, boxLot12, boxLot13, boxLot14, boxLot15, boxLot16, boxLot17, boxLot18, boxLot19, boxLot20, _
                                       boxLot21, boxLot22, boxLot23, boxLot24, boxLot25, boxLot26, boxLot27, boxLot28, boxLot29}
        Dim textbox2() As TextBox = {boxExp0, boxExp1, boxExp2, boxExp3, boxExp4, boxExp5, boxExp6, boxExp7, boxExp8, boxExp9, boxExp10, boxExp11, _
                                         boxExp12, boxExp13, boxExp14, boxExp15, boxExp16, boxExp17, boxExp18, boxExp19, boxExp20, boxExp21, boxExp22, _
                                         boxExp23, boxExp24, boxExp25, boxExp26, boxExp27, boxExp28, boxExp29}
        ' These checkboxes belong to frmLabImporter and are reached through its default form
        ' instance. Only their Text is read here, not whether they are checked.
        Dim checkbox() As CheckBox = {frmLabImporter.ckbx0, frmLabImporter.ckbx1, frmLabImporter.ckbx2, frmLabImporter.ckbx3, frmLabImporter.ckbx4, _
                                      frmLabImporter.ckbx5, frmLabImporter.ckbx6, frmLabImporter.ckbx7, frmLabImporter.ckbx8, frmLabImporter.ckbx9, _
                                      frmLabImporter.ckbx10, frmLabImporter.ckbx11, frmLabImporter.ckbx12, frmLabImporter.ckbx13, frmLabImporter.ckbx14, _
                                      frmLabImporter.ckbx15, frmLabImporter.ckbx16, frmLabImporter.ckbx17, frmLabImporter.ckbx18, frmLabImporter.ckbx19, _
                                      frmLabImporter.ckbx20, frmLabImporter.ckbx21, frmLabImporter.ckbx22, frmLabImporter.ckbx23, frmLabImporter.ckbx24, _
                                      frmLabImporter.ckbx25, frmLabImporter.ckbx26, frmLabImporter.ckbx27, frmLabImporter.ckbx28, frmLabImporter.ckbx29}
        ' Every row is filled whether or not its checkbox is checked, so each row shows whatever
        ' LotExp holds for that index.
        For i = 0 To 29
            ' Turning AutoSize off keeps each label at its designer width, which lets MiddleRight
            ' alignment push the text against the boxes. With AutoSize on, the label would shrink
            ' to fit its text and the alignment would have no visible effect.
            LabelArray1(i).AutoSize = False
            LabelArray1(i).TextAlign = ContentAlignment.MiddleRight
            ' The caption is copied once, at load, so a later change to the checkbox text does not
            ' reach this label until the form loads again.
            LabelArray1(i).Text = checkbox(i).Text
            ' Column 0 feeds the lot box and column 1 the expiry box. btnSave_Click writes these
            ' same two columns back, so the two handlers must agree on this choice of columns.
            textbox1(i).Text = frmLabImporter.LotExp(i, 0)
            textbox2(i).Text = frmLabImporter.LotExp(i, 1)
        Next
        ' Clearing the local arrays only drops these references. The controls stay on their forms
        ' and keep the text just assigned.
        textbox1 = Nothing
        textbox2 = Nothing
        checkbox = Nothing
        LabelArray1 = Nothing
    End Sub

    ''' <summary>
    ''' Saves by rewriting the whole file from all thirty rows, then copies the boxes back into
    ''' LotExp columns 0 and 1, then closes the form. The other four columns are read from LotExp
    ''' and written exactly as they stand at the moment of saving.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Integer

        ' This list is rebuilt here rather than shared with the Load handler, so the two copies
        ' must be kept in the same order.
        Dim textbox1() As TextBox = {boxLot0, boxLot1, boxLot2, boxLot3, boxLot4, boxLot5, boxLot6, boxLot7, boxLot8, boxLot9, boxLot10, _
                                       boxLot11, boxLot12, boxLot13, boxLot14, boxLot15, boxLot16, boxLot17, boxLot18, boxLot19, boxLot20, _
                                       boxLot21, boxLot22, boxLot23, boxLot24, boxLot25, boxLot26, boxLot27, boxLot28, boxLot29}
        Dim textbox2() As TextBox = {boxExp0, boxExp1, boxExp2, boxExp3, boxExp4, boxExp5, boxExp6, boxExp7, boxExp8, boxExp9, boxExp10, boxExp11, _
                                         boxExp12, boxExp13, boxExp14, boxExp15, boxExp16, boxExp17, boxExp18, boxExp19, boxExp20, boxExp21, boxExp22, _
                                         boxExp23, boxExp24, boxExp25, boxExp26, boxExp27, boxExp28, boxExp29}
        ' Passing False for append truncates any existing LotExpPro.sli, so after a completed save
        ' the file holds exactly the thirty lines written below. The relative name resolves
        ' against the process's current directory. If the file cannot be opened, the constructor
        ' throws here, before any LotExp element has been changed.
        Dim myStreamWriterLotPro As StreamWriter = _
                            New StreamWriter("LotExpPro.sli", False)

        'Write all lines to the file
        For i = 0 To 29
            ' Each line holds six pipe-separated fields in LotExp column order, with the two
            ' edited boxes in place of columns 0 and 1. For example, boxes holding A12 and B34
            ' with columns 2 to 5 holding c, d, e and f produce the line A12|B34|c|d|e|f. A box
            ' whose text contains a pipe adds an extra field to its line.
            myStreamWriterLotPro.WriteLine(textbox1(i).Text & "|" & textbox2(i).Text & "|" & _
                                          frmLabImporter.LotExp(i, 2) & "|" & frmLabImporter.LotExp(i, 3) & "|" & _
                                                          frmLabImporter.LotExp(i, 4) & "|" & frmLabImporter.LotExp(i, 5))
            ' creates the variables used for changing exp dates using string database module
            frmLabImporter.LotExp(i, 0) = textbox1(i).Text
            frmLabImporter.LotExp(i, 1) = textbox2(i).Text
        Next 'write a line to the file

        'End of line writing data

        'Close the file
        myStreamWriterLotPro.Close()
        ' Only the local references are released here. Closing the writer above is what flushes
        ' the buffered lines to disk.
        textbox1 = Nothing
        textbox2 = Nothing
        ' The form closes only after the file is closed and LotExp is updated. A failure in either
        ' step throws before this line, so the form stays open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching the file or LotExp, so anything typed into the boxes since load is
    ''' not kept.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the detail form for row 0. Its caption and first lot/expiry pair come from this form's
    ''' row, and its second and third pairs come from LotExp columns 2 with 3 and 4 with 5. Each of
    ''' the thirty handlers below repeats this pattern with its own row index, so a change to the
    ''' pattern must be made in all of them.
    ''' </summary>
    Private Sub boxLot0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot0.DoubleClick
        ' The caption comes from the row label, which Load copied from frmLabImporter.ckbx0, so
        ' the checkbox caption names the row in both forms.
        frmLotExpEntry.Text = lblName0.Text
        ' The first pair is taken from the boxes, not from LotExp columns 0 and 1. An edit typed
        ' here but not yet saved is therefore what frmLotExpEntry shows.
        frmLotExpEntry.boxLot1.Text = boxLot0.Text
        ' boxLot2 and boxLot3 receive columns 2 and 4, while boxExp2 and boxExp3 receive columns 3
        ' and 5. Even columns thus go to boxLot fields and odd columns to boxExp fields, the same
        ' split as columns 0 and 1 on this form.
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(0, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(0, 4)
        frmLotExpEntry.boxExp1.Text = boxExp0.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(0, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(0, 5)
        ' LotExpNumber records which LotExp row the detail form was filled from. It must equal the
        ' row index used in the lines above, or that form would be tied to a different row than
        ' the data it displays.
        frmLotExpEntry.LotExpNumber = 0
        ' Show opens the form without blocking, so this form stays usable. Double-clicking another
        ' row while frmLotExpEntry is open overwrites its fields and LotExpNumber on the same
        ' default instance with the new row's values.
        frmLotExpEntry.Show()
    End Sub

    ''' <summary>
    ''' Here frmLotExpEntry.boxLot1 is the detail form's first lot field, while the boxLot1 on the
    ''' right is this form's row 1 box. The shared name does not mean they belong to the same row.
    ''' </summary>
    Private Sub boxLot1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot1.DoubleClick
        frmLotExpEntry.Text = lblName1.Text
        frmLotExpEntry.boxLot1.Text = boxLot1.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(1, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(1, 4)
        frmLotExpEntry.boxExp1.Text = boxExp1.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(1, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(1, 5)
        frmLotExpEntry.LotExpNumber = 1
        frmLotExpEntry.Show()
    End Sub

    ''' <summary>
    ''' Row 2 shows the same name overlap the other way round: frmLotExpEntry.boxLot2 is filled from
    ''' LotExp(2, 2), and this form's boxLot2 goes into the detail form's boxLot1.
    ''' </summary>
    Private Sub boxLot2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot2.DoubleClick
        frmLotExpEntry.Text = lblName2.Text
        frmLotExpEntry.boxLot1.Text = boxLot2.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(2, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(2, 4)
        frmLotExpEntry.boxExp1.Text = boxExp2.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(2, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(2, 5)
        frmLotExpEntry.LotExpNumber = 2
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot3.DoubleClick
        frmLotExpEntry.Text = lblName3.Text
        frmLotExpEntry.boxLot1.Text = boxLot3.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(3, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(3, 4)
        frmLotExpEntry.boxExp1.Text = boxExp3.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(3, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(3, 5)
        frmLotExpEntry.LotExpNumber = 3
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot4.DoubleClick
        frmLotExpEntry.Text = lblName4.Text
        frmLotExpEntry.boxLot1.Text = boxLot4.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(4, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(4, 4)
        frmLotExpEntry.boxExp1.Text = boxExp4.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(4, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(4, 5)
        frmLotExpEntry.LotExpNumber = 4
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot5.DoubleClick
        frmLotExpEntry.Text = lblName5.Text
        frmLotExpEntry.boxLot1.Text = boxLot5.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(5, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(5, 4)
        frmLotExpEntry.boxExp1.Text = boxExp5.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(5, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(5, 5)
        frmLotExpEntry.LotExpNumber = 5
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot6.DoubleClick
        frmLotExpEntry.Text = lblName6.Text
        frmLotExpEntry.boxLot1.Text = boxLot6.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(6, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(6, 4)
        frmLotExpEntry.boxExp1.Text = boxExp6.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(6, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(6, 5)
        frmLotExpEntry.LotExpNumber = 6
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot7_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot7.DoubleClick
        frmLotExpEntry.Text = lblName7.Text
        frmLotExpEntry.boxLot1.Text = boxLot7.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(7, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(7, 4)
        frmLotExpEntry.boxExp1.Text = boxExp7.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(7, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(7, 5)
        frmLotExpEntry.LotExpNumber = 7
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot8_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot8.DoubleClick
        frmLotExpEntry.Text = lblName8.Text
        frmLotExpEntry.boxLot1.Text = boxLot8.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(8, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(8, 4)
        frmLotExpEntry.boxExp1.Text = boxExp8.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(8, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(8, 5)
        frmLotExpEntry.LotExpNumber = 8
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot9_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot9.DoubleClick
        frmLotExpEntry.Text = lblName9.Text
        frmLotExpEntry.boxLot1.Text = boxLot9.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(9, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(9, 4)
        frmLotExpEntry.boxExp1.Text = boxExp9.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(9, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(9, 5)
        frmLotExpEntry.LotExpNumber = 9
        frmLotExpEntry.Show()
    End Sub

    ''' <summary>
    ''' For row 10, the caption is lblName10.Text, which came from frmLabImporter.ckbx10 when this
    ''' form loaded.
    ''' </summary>
    Private Sub boxLot10_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot10.DoubleClick
        frmLotExpEntry.Text = lblName10.Text
        frmLotExpEntry.boxLot1.Text = boxLot10.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(10, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(10, 4)
        frmLotExpEntry.boxExp1.Text = boxExp10.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(10, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(10, 5)
        frmLotExpEntry.LotExpNumber = 10
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot11_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot11.DoubleClick
        frmLotExpEntry.Text = lblName11.Text
        frmLotExpEntry.boxLot1.Text = boxLot11.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(11, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(11, 4)
        frmLotExpEntry.boxExp1.Text = boxExp11.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(11, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(11, 5)
        frmLotExpEntry.LotExpNumber = 11
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot12_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot12.DoubleClick
        frmLotExpEntry.Text = lblName12.Text
        frmLotExpEntry.boxLot1.Text = boxLot12.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(12, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(12, 4)
        frmLotExpEntry.boxExp1.Text = boxExp12.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(12, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(12, 5)
        frmLotExpEntry.LotExpNumber = 12
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot13_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot13.DoubleClick
        frmLotExpEntry.Text = lblName13.Text
        frmLotExpEntry.boxLot1.Text = boxLot13.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(13, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(13, 4)
        frmLotExpEntry.boxExp1.Text = boxExp13.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(13, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(13, 5)
        frmLotExpEntry.LotExpNumber = 13
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot14_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot14.DoubleClick
        frmLotExpEntry.Text = lblName14.Text
        frmLotExpEntry.boxLot1.Text = boxLot14.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(14, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(14, 4)
        frmLotExpEntry.boxExp1.Text = boxExp14.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(14, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(14, 5)
        frmLotExpEntry.LotExpNumber = 14
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot15_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot15.DoubleClick
        frmLotExpEntry.Text = lblName15.Text
        frmLotExpEntry.boxLot1.Text = boxLot15.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(15, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(15, 4)
        frmLotExpEntry.boxExp1.Text = boxExp15.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(15, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(15, 5)
        frmLotExpEntry.LotExpNumber = 15
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot16_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot16.DoubleClick
        frmLotExpEntry.Text = lblName16.Text
        frmLotExpEntry.boxLot1.Text = boxLot16.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(16, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(16, 4)
        frmLotExpEntry.boxExp1.Text = boxExp16.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(16, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(16, 5)
        frmLotExpEntry.LotExpNumber = 16
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot17_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot17.DoubleClick
        frmLotExpEntry.Text = lblName17.Text
        frmLotExpEntry.boxLot1.Text = boxLot17.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(17, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(17, 4)
        frmLotExpEntry.boxExp1.Text = boxExp17.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(17, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(17, 5)
        frmLotExpEntry.LotExpNumber = 17
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot18_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot18.DoubleClick
        frmLotExpEntry.Text = lblName18.Text
        frmLotExpEntry.boxLot1.Text = boxLot18.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(18, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(18, 4)
        frmLotExpEntry.boxExp1.Text = boxExp18.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(18, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(18, 5)
        frmLotExpEntry.LotExpNumber = 18
        frmLotExpEntry.Show()
    End Sub

    ''' <summary>
    ''' For row 19, the detail boxes boxLot2, boxLot3, boxExp2 and boxExp3 receive LotExp(19, 2),
    ''' LotExp(19, 4), LotExp(19, 3) and LotExp(19, 5) respectively, which is the column order 2, 4,
    ''' 3, 5 used by every handler.
    ''' </summary>
    Private Sub boxLot19_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot19.DoubleClick
        frmLotExpEntry.Text = lblName19.Text
        frmLotExpEntry.boxLot1.Text = boxLot19.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(19, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(19, 4)
        frmLotExpEntry.boxExp1.Text = boxExp19.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(19, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(19, 5)
        frmLotExpEntry.LotExpNumber = 19
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot20_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot20.DoubleClick
        frmLotExpEntry.Text = lblName20.Text
        frmLotExpEntry.boxLot1.Text = boxLot20.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(20, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(20, 4)
        frmLotExpEntry.boxExp1.Text = boxExp20.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(20, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(20, 5)
        frmLotExpEntry.LotExpNumber = 20
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot21_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot21.DoubleClick
        frmLotExpEntry.Text = lblName21.Text
        frmLotExpEntry.boxLot1.Text = boxLot21.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(21, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(21, 4)
        frmLotExpEntry.boxExp1.Text = boxExp21.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(21, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(21, 5)
        frmLotExpEntry.LotExpNumber = 21
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot22_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot22.DoubleClick
        frmLotExpEntry.Text = lblName22.Text
        frmLotExpEntry.boxLot1.Text = boxLot22.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(22, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(22, 4)
        frmLotExpEntry.boxExp1.Text = boxExp22.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(22, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(22, 5)
        frmLotExpEntry.LotExpNumber = 22
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot23_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot23.DoubleClick
        frmLotExpEntry.Text = lblName23.Text
        frmLotExpEntry.boxLot1.Text = boxLot23.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(23, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(23, 4)
        frmLotExpEntry.boxExp1.Text = boxExp23.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(23, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(23, 5)
        frmLotExpEntry.LotExpNumber = 23
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot24_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot24.DoubleClick
        frmLotExpEntry.Text = lblName24.Text
        frmLotExpEntry.boxLot1.Text = boxLot24.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(24, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(24, 4)
        frmLotExpEntry.boxExp1.Text = boxExp24.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(24, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(24, 5)
        frmLotExpEntry.LotExpNumber = 24
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot25_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot25.DoubleClick
        frmLotExpEntry.Text = lblName25.Text
        frmLotExpEntry.boxLot1.Text = boxLot25.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(25, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(25, 4)
        frmLotExpEntry.boxExp1.Text = boxExp25.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(25, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(25, 5)
        frmLotExpEntry.LotExpNumber = 25
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot26_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot26.DoubleClick
        frmLotExpEntry.Text = lblName26.Text
        frmLotExpEntry.boxLot1.Text = boxLot26.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(26, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(26, 4)
        frmLotExpEntry.boxExp1.Text = boxExp26.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(26, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(26, 5)
        frmLotExpEntry.LotExpNumber = 26
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot27_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot27.DoubleClick
        frmLotExpEntry.Text = lblName27.Text
        frmLotExpEntry.boxLot1.Text = boxLot27.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(27, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(27, 4)
        frmLotExpEntry.boxExp1.Text = boxExp27.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(27, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(27, 5)
        frmLotExpEntry.LotExpNumber = 27
        frmLotExpEntry.Show()
    End Sub

    Private Sub boxLot28_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot28.DoubleClick
        frmLotExpEntry.Text = lblName28.Text
        frmLotExpEntry.boxLot1.Text = boxLot28.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(28, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(28, 4)
        frmLotExpEntry.boxExp1.Text = boxExp28.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(28, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(28, 5)
        frmLotExpEntry.LotExpNumber = 28
        frmLotExpEntry.Show()
    End Sub

    ''' <summary>
    ''' Row 29 is the last row, matching the upper bound of the loops in the Load handler and
    ''' btnSave_Click. Here LotExpNumber is set to 29, the highest row index this form uses.
    ''' </summary>
    Private Sub boxLot29_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxLot29.DoubleClick
        frmLotExpEntry.Text = lblName29.Text
        frmLotExpEntry.boxLot1.Text = boxLot29.Text
        frmLotExpEntry.boxLot2.Text = frmLabImporter.LotExp(29, 2)
        frmLotExpEntry.boxLot3.Text = frmLabImporter.LotExp(29, 4)
        frmLotExpEntry.boxExp1.Text = boxExp29.Text
        frmLotExpEntry.boxExp2.Text = frmLabImporter.LotExp(29, 3)
        frmLotExpEntry.boxExp3.Text = frmLabImporter.LotExp(29, 5)
        ' LotExpNumber must stay within 0 to 29 here, because those are the only LotExp rows this
        ' form fills and saves.
        frmLotExpEntry.LotExpNumber = 29
        frmLotExpEntry.Show()
    End Sub
End Class
