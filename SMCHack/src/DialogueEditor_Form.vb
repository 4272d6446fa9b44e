''' <summary>
''' Lists every dialogue message from three text banks copied out of FF4Rom and previews the
''' selected one as stacked text boxes drawn with FF4Font tiles. The constructor copies the three
''' pointer tables and text banks, FillLists builds the list from those copies, and selecting an
''' entry sets DialogueNumber and repaints. PaintDialogues does all drawing: it picks the bank and
''' start offset, counts line breaks to decide how many boxes to draw, skips ahead to
''' CurrentWindowNumber and draws the characters. The Up and Down buttons move CurrentWindowNumber
''' and repaint. Text typed into TextBox1 is encoded into DialogueTemp, and Button1 steps dialoffset
''' through bank 2, so the two check boxes can preview either of these instead of the list choice.
''' </summary>
Public Class DialogueEditor_Form
    Inherits System.Windows.Forms.Form

    Public Dialogue1PtrCopy(1023) As Byte
    Public Dialogue1DataCopy(31743) As Byte
    Public Dialogue2PtrCopy(767) As Byte
    Public Dialogue2DataCopy(31999) As Byte
    Public Dialogue3PtrCopy(511) As Byte
    Public Dialogue3DataCopy(11007) As Byte
    Dim DialogueNumber As Integer
    Dim CurrentWindowNumber As Integer
    Dim WindowNumber As Integer
    ''' <summary>
    ''' Holds the encoded text from TextBox1, which PaintDialogues reads from its start when
    ''' CheckBox1 is checked.
    ''' </summary>
    Public DialogueTemp(1000) As Byte
    ''' <summary>
    ''' Byte offset into Dialogue2DataCopy that PaintDialogues previews when CheckBox2 is checked;
    ''' Button1 moves it from one message to the next.
    ''' </summary>
    Public dialoffset As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Create a local version of the dialogue data, in case it changes later
        Array.Copy(FF4Rom, &H80200, Dialogue1PtrCopy, 0, 1024)
        Array.Copy(FF4Rom, &H80600, Dialogue1DataCopy, 0, 31744)
        Array.Copy(FF4Rom, &H88200, Dialogue2PtrCopy, 0, 768)
        Array.Copy(FF4Rom, &H88500, Dialogue2DataCopy, 0, 32000)
        Array.Copy(FF4Rom, &H9A700, Dialogue3PtrCopy, 0, 512)
        Array.Copy(FF4Rom, &H9A900, Dialogue3DataCopy, 0, 11008)
        FillLists()
        Dialogue_List.SelectedIndex = 0
    End Sub

    Private Sub FillLists()
        Dialogue_List.Items.Clear()

        ' Items are added bank after bank, so list index 0-511 is bank 0, 512-895 is bank 1 and
        ' 896-1151 is bank 2; Dialogue_Changed and PaintDialogues rely on these ranges.
        For n = 0 To 511
            Dialogue_List.Items.Add("0." + Format(n, "000") + ": " + _
            DecodeName(Dialogue1DataCopy, DecodeNumber(Dialogue1PtrCopy, n * 2, 16), True))
        Next
        For n = 0 To 383
            Dialogue_List.Items.Add("1." + Format(n, "000") + ": " + _
            DecodeName(Dialogue2DataCopy, DecodeNumber(Dialogue2PtrCopy, n * 2, 16), True))
        Next
        For n = 0 To 255
            Dialogue_List.Items.Add("2." + Format(n, "000") + ": " + _
            DecodeName(Dialogue3DataCopy, DecodeNumber(Dialogue3PtrCopy, n * 2, 16), True))
        Next

    End Sub

    Private Sub UpdateForm()

    End Sub

    Private Sub Dialogue_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dialogue_List.SelectedIndexChanged
        If Dialogue_List.SelectedIndex <> -1 Then
            'Find out what dialogue we clicked on
            DialogueNumber = Dialogue_List.SelectedIndex
            'Reset Current window to the first one
            CurrentWindowNumber = 0
            'Refresh the preview
            DialoguePreview_PictureBox.Refresh()

            'ze label
            Select Case DialogueNumber
                Case 0 To 511
                    ' Shows the list index and the message's ROM address in hex, which is the
                    ' bank's base plus its pointer entry; for index 513, the entry is read from
                    ' bytes 2-3 of Dialogue2PtrCopy.
                    Label1.Text = CStr(DialogueNumber) + "   " + Hex(&H80600 + DecodeNumber(Dialogue1PtrCopy, DialogueNumber * 2, 16))
                Case 512 To 895
                    Label1.Text = CStr(DialogueNumber) + "   " + Hex(&H88500 + DecodeNumber(Dialogue2PtrCopy, (DialogueNumber - 512) * 2, 16))
                Case 896 To 1151
                    Label1.Text = CStr(DialogueNumber) + "   " + Hex(&H9A900 + DecodeNumber(Dialogue3PtrCopy, (DialogueNumber - 896) * 2, 16))
            End Select

        End If
    End Sub

    Private Sub PaintDialogues(ByVal sender As Object, ByVal e As PaintEventArgs) Handles DialoguePreview_PictureBox.Paint

        Dim ox As Integer = 2
        Dim oy As Integer = 1
        Dim x, y As Integer
        Dim n, dataoffset As Integer
        Dim DialogueData() As Byte
        Dim CharCode As Byte
        Dim Letter, Blanks As Integer

        'Choose what type of dialogue we are editing
        Select Case DialogueNumber
            Case 0 To 511 'type 0
                dataoffset = DecodeNumber(Dialogue1PtrCopy, DialogueNumber * 2, 16)
                DialogueData = Dialogue1DataCopy
            Case 512 To 895 'type 1
                dataoffset = DecodeNumber(Dialogue2PtrCopy, (DialogueNumber - 512) * 2, 16)
                DialogueData = Dialogue2DataCopy
            Case 896 To 1152 'type 2
                dataoffset = DecodeNumber(Dialogue3PtrCopy, (DialogueNumber - 896) * 2, 16)
                DialogueData = Dialogue3DataCopy
        End Select
        ' Checked boxes override the list choice, and CheckBox2 is tested last, so it wins when
        ' both are checked.
        If CheckBox1.Checked = True Then
            dataoffset = 0
            DialogueData = DialogueTemp
        End If
        If CheckBox2.Checked = True Then
            dataoffset = dialoffset
            DialogueData = Dialogue2DataCopy
        End If
        'This loop scrolls through each window
        y = dataoffset
        n = 1
        ' Counts lines up to the 0 terminator; n starts at 1 and each code 1 or 9 (a line break)
        ' adds one. Codes 3, 4 and 5 carry one parameter byte, which must be skipped so it is not
        ' read as a code.
        While DialogueData(y) <> 0
            If DialogueData(y) = 1 Or DialogueData(y) = 9 Then
                n = n + 1
            End If
            Select Case DialogueData(y)
                Case 3, 4, 5
                    y = y + 2
                Case Else
                    y = y + 1
            End Select
        End While
        ' Four lines fit in each box. With 6 lines, (6 - 1) \ 4 + 1 = 2 boxes; with exactly 4
        ' lines, 3 \ 4 + 1 = 1.
        WindowNumber = (n - 1) \ 4 + 1
        ' A window scrolled to in a longer text may lie past the end of this one.
        If CurrentWindowNumber > WindowNumber - 4 Then CurrentWindowNumber = 0
        ' Only four boxes fit in the preview, so longer texts draw four and show the scroll
        ' buttons.
        If WindowNumber > 4 Then

            For y = 0 To 3
                ' Each box is 240 by 72 pixels, placed every 80 pixels; its border is built from
                ' 8-pixel font tiles along the edges plus four corner tiles.
                e.Graphics.FillRectangle(Brushes.DarkBlue, 0, y * 80, 240, 72)
                For x = 1 To 28
                    e.Graphics.DrawImage(FF4Font(&HF8), x * 8, y * 80)
                    e.Graphics.DrawImage(FF4Font(&HFD), x * 8, y * 80 + 64)
                Next
                For x = 1 To 7
                    e.Graphics.DrawImage(FF4Font(&HFA), 0, y * 80 + x * 8)
                    e.Graphics.DrawImage(FF4Font(&HFB), 232, y * 80 + x * 8)
                Next
                e.Graphics.DrawImage(FF4Font(&HF7), 0, y * 80)
                e.Graphics.DrawImage(FF4Font(&HF9), 232, y * 80)
                e.Graphics.DrawImage(FF4Font(&HFC), 0, y * 80 + 64)
                e.Graphics.DrawImage(FF4Font(&HFE), 232, y * 80 + 64)
            Next y
            Up_Button.Visible = True
            Down_Button.Visible = True
        Else
            For y = 0 To WindowNumber - 1
                e.Graphics.FillRectangle(Brushes.DarkBlue, 0, y * 80, 240, 72)
                For x = 1 To 28
                    e.Graphics.DrawImage(FF4Font(&HF8), x * 8, y * 80)
                    e.Graphics.DrawImage(FF4Font(&HFD), x * 8, y * 80 + 64)
                Next
                For x = 1 To 7
                    e.Graphics.DrawImage(FF4Font(&HFA), 0, y * 80 + x * 8)
                    e.Graphics.DrawImage(FF4Font(&HFB), 232, y * 80 + x * 8)
                Next
                e.Graphics.DrawImage(FF4Font(&HF7), 0, y * 80)
                e.Graphics.DrawImage(FF4Font(&HF9), 232, y * 80)
                e.Graphics.DrawImage(FF4Font(&HFC), 0, y * 80 + 64)
                e.Graphics.DrawImage(FF4Font(&HFE), 232, y * 80 + 64)
            Next y
            Up_Button.Visible = False
            Down_Button.Visible = False
        End If


        'This loop scrolls down to the window we want to view
        n = 0
        ' Skips CurrentWindowNumber * 4 line breaks so drawing starts at the first line of the box
        ' scrolled to, using the same parameter-byte skipping as the counting loop.
        While n <> CurrentWindowNumber * 4
            If DialogueData(dataoffset) = 1 Or DialogueData(dataoffset) = 9 Then
                n = n + 1
            End If
            Select Case DialogueData(dataoffset)
                Case 3, 4, 5
                    dataoffset = dataoffset + 2
                Case Else
                    dataoffset = dataoffset + 1
            End Select
        End While

        'This loop paints a window to the screen
        While DialogueData(dataoffset) <> 0
            CharCode = DialogueData(dataoffset)
            Select Case CharCode
                ' These single-byte codes are drawn as one font tile each.
                Case 10 To 137, 192 To 201, 255
                    e.Graphics.DrawImage(FF4Font(DialogueData(dataoffset)), ox * 8, oy * 8)
                    ox = ox + 1
                    dataoffset = dataoffset + 1
                ' These codes are drawn as two tiles whose numbers are read from a pair table in
                ' FF4Rom at (code - &H80) * 2; code 138, for instance, reads entries 628992 + 20
                ' and 628993 + 20.
                Case 138 To 191, 202 To 254
                    e.Graphics.DrawImage(FF4Font(FF4Rom(628992 + (DialogueData(dataoffset) - &H80) * 2)), ox * 8, oy * 8)
                    e.Graphics.DrawImage(FF4Font(FF4Rom(628993 + (DialogueData(dataoffset) - &H80) * 2)), (ox + 1) * 8, oy * 8)
                    ox = ox + 2
                    dataoffset = dataoffset + 1
                ' A line break resets the column. Starting from oy = 1, (oy - 7) Mod 10 is nonzero
                ' for rows 1, 3 and 5, giving rows 3, 5 and 7. At row 7 it is 0, so oy jumps to
                ' 11, the first text row of the next box 80 pixels down.
                Case 1, 9
                    If ((oy - 7) Mod 10) Then oy += 2 Else oy += 4
                    ox = 2
                    dataoffset = dataoffset + 1
                ' Code 4 takes one parameter and draws a six-tile entry from FF4Rom at 502032 +
                ' parameter * 6. Blanks counts only trailing &HFF tiles, and x is 6 after the
                ' loop, so entry A B C FF FF FF advances ox by 6 - 3 = 3.
                Case 4
                    Blanks = 0
                    For x = 0 To 5
                        Letter = FF4Rom(502032 + DialogueData(dataoffset + 1) * 6 + x)
                        e.Graphics.DrawImage(FF4Font(Letter), (ox + x) * 8, oy * 8)
                        If Letter <> &HFF Then
                            Blanks = 0
                        Else
                            Blanks = Blanks + 1
                        End If
                    Next
                    ox = ox + (x - Blanks)
                    dataoffset = dataoffset + 2
                ' These codes draw nothing and are stepped over one byte at a time; 3 and 5 also
                ' skip their parameter byte.
                Case 2, 6, 7
                    dataoffset = dataoffset + 1
                Case 8
                    dataoffset = dataoffset + 1
                Case 3, 5
                    dataoffset = dataoffset + 2
            End Select
        End While
    End Sub

    Private Sub MoveWindowUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Up_Button.Click
        CurrentWindowNumber = CurrentWindowNumber - 1
        If CurrentWindowNumber < 0 Then CurrentWindowNumber = 0
        DialoguePreview_PictureBox.Refresh()
    End Sub

    Private Sub MoveWindowDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Down_Button.Click
        CurrentWindowNumber = CurrentWindowNumber + 1
        ' WindowNumber is set during painting, so the lowest scroll position keeps the last four
        ' boxes in view; with 6 boxes the limit is 2, showing boxes 3 to 6.
        If CurrentWindowNumber > WindowNumber - 4 Then CurrentWindowNumber = WindowNumber - 4
        DialoguePreview_PictureBox.Refresh()
    End Sub

    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
    End Sub

    Private Sub UndoItemChanges(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case DialogueNumber
            Case 0 To 383
                'Used to undo changes to one item
            Case 384 To 639
            Case 640 To 895
        End Select
    End Sub

    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ExitProgram(ByVal sender As Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        EncodeTextBox()
    End Sub
    Private Sub EncodeTextBox()
        ' Clearing first leaves a 0 after the text, so no earlier, longer text shows.
        Array.Clear(DialogueTemp, 0, DialogueTemp.Length)
        ' The last byte of DialogueTemp stays free for that 0.
        For n = 0 To Math.Min(TextBox1.Text.Length, DialogueTemp.Length - 1) - 1
            Dim Encoded(0) As Byte
            Dim b, c As Integer
            Encoded = EncodeName(TextBox1.Text.Chars(n), 1)
            DialogueTemp(c) = Encoded(0)
            If DialogueTemp(c) = &HFF Then
                ' A carriage return becomes line-break code 1 and the next character, normally the
                ' line feed, is skipped, so a Windows line ending yields one break; a lone line
                ' feed also becomes 1.
                If Asc(TextBox1.Text.Chars(n)) = 13 Then
                    DialogueTemp(c) = 1
                    n = n + 1
                ElseIf Asc(TextBox1.Text.Chars(n)) = 10 Then
                    DialogueTemp(c) = 1
                End If
            End If
            c = c + 1
            ' Pads positions c through 99 with &HFF after each character.
            For b = c To 99
                DialogueTemp(b) = &HFF
            Next
        Next
        DialoguePreview_PictureBox.Refresh()
    End Sub

    ''' <summary>
    ''' The preview source depends on this box, so the preview is redrawn when it changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        DialoguePreview_PictureBox.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Moves dialoffset past the next 0 terminator in bank 2, so it ends on the first byte of
        ' the following message; after the end of the bank it starts again at the first.
        While Dialogue2DataCopy(dialoffset) <> 0
            dialoffset = (dialoffset + 1) Mod Dialogue2DataCopy.Length
        End While
        dialoffset = (dialoffset + 1) Mod Dialogue2DataCopy.Length
        DialoguePreview_PictureBox.Refresh()
    End Sub
End Class
