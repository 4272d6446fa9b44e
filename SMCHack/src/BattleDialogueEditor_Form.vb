''' <summary>
''' Lets the user browse battle dialogue strings copied out of FF4Rom and preview the selected one
''' inside a text bar. The constructor copies a 372-byte pointer table and a 3212-byte data block,
''' and FillLists then decodes 186 entries into the list. Selecting an entry refreshes the picture
''' box, whose Paint handler redraws the bar and walks the selected string byte by byte. FillLists
''' and the Paint handler both read the two copied arrays, so the copies must exist before FillLists
''' runs.
''' </summary>
Public Class BattleDialogueEditor_Form
    Public BattleDialoguePtrCopy(371) As Byte
    Public BattleDialogueDataCopy(3211) As Byte

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Array.Copy(FF4Rom, &H77400, BattleDialoguePtrCopy, 0, 372)
        ' The data copy starts at &H77574, which is &H77400 + 372, directly after the pointer
        ' table.
        Array.Copy(FF4Rom, &H77574, BattleDialogueDataCopy, 0, 3212)

        Call FillLists()
        ' Setting index 0 raises SelectedIndexChanged, which refreshes the preview and so paints
        ' the first entry.
        Dialogue_List.SelectedIndex = 0
    End Sub

    Private Sub FillLists()
        Dim i As Integer

        Dialogue_List.Items.Clear()

        For i = 0 To 185
            ' Each pointer is two bytes at i * 2, so the 372-byte table yields entries 0 to 185;
            ' subtracting &HF374 turns the pointer into an index into the data copy.
            Dialogue_List.Items.Add(Format(i, "000") + ": " + _
             DecodeName(BattleDialogueDataCopy, DecodeNumber(BattleDialoguePtrCopy, i * 2, 16) - &HF374, True))
        Next
    End Sub

    Private Sub UpdateForm()

    End Sub

    Private Sub Dialogue_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dialogue_List.SelectedIndexChanged
        If Not Dialogue_List.SelectedIndex = -1 Then
            DialoguePreview_PictureBox.Refresh()
        End If
    End Sub

    Private Sub PaintDialogues(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DialoguePreview_PictureBox.Paint
        Dim x, Blanks, DataOffset, Column As Integer
        Dim Letter As Integer

        'Draw the textbar
        e.Graphics.FillRectangle(Brushes.DarkBlue, 0, 0, 207, 23)
        For x = 1 To 24
            e.Graphics.DrawImage(FF4Font(248), x * 8, 0)
            e.Graphics.DrawImage(FF4Font(253), x * 8, 16)
        Next
        e.Graphics.DrawImage(FF4Font(250), 0, 8)
        e.Graphics.DrawImage(FF4Font(251), 200, 8)
        e.Graphics.DrawImage(FF4Font(247), 0, 0)
        e.Graphics.DrawImage(FF4Font(249), 200, 0)
        e.Graphics.DrawImage(FF4Font(252), 0, 16)
        e.Graphics.DrawImage(FF4Font(254), 200, 16)

        'Get the pointer
        DataOffset = DecodeNumber(BattleDialoguePtrCopy, CInt(Dialogue_List.SelectedIndex * 2), 16) - &HF374

        'Finally draw the text
        Column = 1
        ' Every non-zero byte value matches one case below and advances DataOffset, so the walk
        ' always moves on until it reaches a 0 terminator.
        Do Until BattleDialogueDataCopy(DataOffset) = 0
            Select Case BattleDialogueDataCopy(DataOffset)
                Case 10 To 137, 192 To 201, 255
                    'Single character is drawn
                    e.Graphics.DrawImage(FF4Font(BattleDialogueDataCopy(DataOffset)), Column * 8, 8)
                    ' Column counts 8-pixel columns and starts at 1 to clear the left border tile.
                    Column += 1
                    DataOffset += 1
                Case 138 To 191, 202 To 254
                    'Word is drawn
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H99900 + ((BattleDialogueDataCopy(DataOffset) - 128) * 2))), (Column) * 8, 8)
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H99900 + ((BattleDialogueDataCopy(DataOffset) - 128) * 2) + 1)), (Column + 1) * 8, 8)
                    Column += 2
                    DataOffset += 1
                Case 4
                    x = 0
                    Blanks = 0
                    Do
                        ' The byte after code 4 selects a six-byte record at &H7A910; all six
                        ' tiles are drawn, and two data bytes are consumed.
                        Letter = FF4Rom(&H7A910 + (BattleDialogueDataCopy(DataOffset + 1) * 6) + x)
                        e.Graphics.DrawImage(FF4Font(Letter), (Column + x) * 8, 8)
                        If Not Letter = &HFF Then
                            Blanks = 0
                        Else
                            Blanks += 1
                        End If
                        x += 1
                    Loop Until x = 6
                    ' Blanks counts trailing &HFF bytes, so the column advances only past the
                    ' others; four characters then two &HFF move it by 4.
                    Column += x - Blanks
                    DataOffset += 2
                Case 1, 2, 6, 7, 9
                    DataOffset += 1
                Case 8
                    DataOffset += 1
                Case 3, 5
                    DataOffset += 2
            End Select
        Loop

    End Sub

End Class
