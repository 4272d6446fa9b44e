''' <summary>
''' Checks the field and battle dialogue editors against bytes laid out directly in the shared
''' image. Each test clears the image, writes two-byte pointers and encoded text, and opens the
''' editor through Main. It then reads list text, labels, the window counter or pixels drawn by the
''' form's own Paint handler. A glyph marked red by MarkGlyph shows as a red pixel wherever the
''' painted text draws it.
''' </summary>
Public Class DialogueTests
    Private Shared ReadOnly Red As Integer = Color.FromArgb(248, 0, 0).ToArgb()

    <Fact>
    Public Sub DialogueViewerShowsAMessageOfTheFirstBank()
        ClearRom()
        MarkGlyph(66)
        ' Message 3 of the first bank starts 16 bytes into its data: "A".
        Main.FF4Rom(&H80200 + 3 * 2) = 16
        Main.FF4Rom(&H80600 + 16) = Fnct.EncodeName("A", 1)(0)
        OpenFromMain("Open_DialogueEditor",
            Sub(dlg)
                Ctl(dlg, "Dialogue_List").SelectedIndex = 3
                Assert.Equal("0.003: A", Ctl(dlg, "Dialogue_List").Text)
                ' The label shows the message index and the address of its data: &H80600 + 16 =
                ' &H80610.
                Assert.Equal("3   80610", Ctl(dlg, "Label1").Text)
                Assert.Equal(Red, Paint(dlg, "PaintDialogues", 240, 320).GetPixel(16, 8).ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub DialogueViewerPagesALongMessageFourWindowsAtATime()
        ClearRom()
        ' Message 0: 25 lines, so 7 windows of four lines.
        For i As Integer = 0 To 23
            ' A byte of 1 is a line break (the encoding test below turns "A", break, "B" into A,
            ' 1, B), so 24 of them give 25 lines.
            Main.FF4Rom(&H80600 + i) = 1
        Next
        Dim tops As New List(Of Integer)
        OpenFromMain("Open_DialogueEditor",
            Sub(dlg)
                Paint(dlg, "PaintDialogues", 240, 320)
                Assert.True(Ctl(dlg, "Down_Button").Visible)
                For i As Integer = 1 To 5
                    CallPrivate(Ctl(dlg, "Down_Button"), "OnClick", EventArgs.Empty)
                Next
                tops.Add(Ctl(dlg, "CurrentWindowNumber"))
                CallPrivate(Ctl(dlg, "Up_Button"), "OnClick", EventArgs.Empty)
                tops.Add(Ctl(dlg, "CurrentWindowNumber"))
                ' A one-line test text is shown from its first window.
                Ctl(dlg, "TextBox1").Text = "Hi"
                Ctl(dlg, "CheckBox1").Checked = True
                Paint(dlg, "PaintDialogues", 240, 320)
                tops.Add(Ctl(dlg, "CurrentWindowNumber"))
            End Sub)
        ' The counter was read after five Down clicks, after one Up, and after painting the
        ' one-line test text; the readings are asserted once the dialog has closed.
        Assert.Equal({3, 2, 0}, tops)
    End Sub

    <Fact>
    Public Sub TestBoxEncodesTypedTextWithLineBreaksAndNoStaleLetters()
        ClearRom()
        Dim encoded As New List(Of Byte())
        OpenFromMain("Open_DialogueEditor",
            Sub(dlg)
                Dim box As TextBox = Ctl(dlg, "TextBox1")
                Dim temp() As Byte = Ctl(dlg, "DialogueTemp")
                ' Longer than the buffer; byte 150 then shows whether a later, short text leaves
                ' letters behind.
                box.Text = New String("A"c, 1200)
                Ctl(dlg, "CheckBox1").Checked = True
                For Each typed As String In {"He", "H", "A" & vbLf & "B", "A" & vbCrLf & "B", ""}
                    box.Text = typed
                    ' ToArray copies the first four bytes and byte 150 at this moment, so later
                    ' typing cannot change a snapshot already taken.
                    encoded.Add(temp.Take(4).Concat({temp(150)}).ToArray())
                Next
            End Sub)
        Dim H As Byte = Fnct.EncodeName("H", 1)(0), e As Byte = Fnct.EncodeName("e", 1)(0)
        Dim A As Byte = Fnct.EncodeName("A", 1)(0), B As Byte = Fnct.EncodeName("B", 1)(0)
        ' Text is followed by FFh filler, and vbLf and vbCrLf each become the single break byte 1.
        ' Byte 150 is 0 again after the 1200-letter text. An empty text leaves all five bytes 0
        ' rather than FFh.
        Assert.Equal(New Byte()() {New Byte() {H, e, &HFF, &HFF, 0}, New Byte() {H, &HFF, &HFF, &HFF, 0},
                                   New Byte() {A, 1, B, &HFF, 0}, New Byte() {A, 1, B, &HFF, 0}, New Byte() {0, 0, 0, 0, 0}}, encoded)
    End Sub

    <Fact>
    Public Sub BattleDialogueViewerDrawsTheLineItsPointerNames()
        ClearRom()
        MarkGlyph(73)
        ' Line 5 points 3 bytes into the data: "Hi".
        Main.FF4Rom(&H77400 + 5 * 2) = &H74 + 3
        Array.Copy(Fnct.EncodeName("Hi", 2), 0, Main.FF4Rom, &H77574 + 3, 2)
        Main.FF4Rom(&H77400 + 6 * 2) = &H74 + 6
        Main.FF4Rom(&H77574 + 6) = 1
        Main.FF4Rom(&H77574 + 7) = Fnct.EncodeName("H", 1)(0)
        OpenFromMain("Open_BattleDialogueEditor",
            Sub(dlg)
                Ctl(dlg, "Dialogue_List").SelectedIndex = 5
                Assert.Equal("005: Hi", Ctl(dlg, "Dialogue_List").Text)
                Assert.Equal(Red, Paint(dlg, "PaintDialogues", 208, 24).GetPixel(8, 8).ToArgb())
                ' Line 6: code 1, which draws nothing, then "H".
                Ctl(dlg, "Dialogue_List").SelectedIndex = 6
                ' The same pixel is red as for "Hi", so code 1 takes no room before the "H" after
                ' it.
                Assert.Equal(Red, Paint(dlg, "PaintDialogues", 208, 24).GetPixel(8, 8).ToArgb())
            End Sub)
    End Sub
End Class
