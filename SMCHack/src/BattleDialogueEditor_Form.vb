Public Class BattleDialogueEditor_Form
    ''' <summary>
    ''' Holds 186 two-byte pointers, one per line, matching the 0 To 185 loop in FillLists.
    ''' </summary>
    Public BattleDialoguePtrCopy(371) As Byte
    Public BattleDialogueDataCopy(3211) As Byte

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Array.Copy(FF4Rom, &H77400, BattleDialoguePtrCopy, 0, 372)
        Array.Copy(FF4Rom, &H77574, BattleDialogueDataCopy, 0, 3212)

        Call FillLists()
        Dialogue_List.SelectedIndex = 0
    End Sub

    Private Sub FillLists()
        Dim Cou1 As Integer

        Dialogue_List.Items.Clear()

        For Cou1 = 0 To 185
            ' Subtracting &HF374 turns a stored pointer into an index in BattleDialogueDataCopy,
            ' e.g. &HF380 gives 12.
            Dialogue_List.Items.Add(Format(Cou1, "000") + ": " + _
             DecodeName(BattleDialogueDataCopy, DecodeNumber(BattleDialoguePtrCopy, Cou1 * 2, 16) - &HF374, True))
        Next
    End Sub

    Private Sub UpdateForm()

    End Sub

    Private Sub Dialogue_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dialogue_List.SelectedIndexChanged
        ' Painting reads SelectedIndex, so no repaint is asked for while nothing is selected.
        If Not Dialogue_List.SelectedIndex = -1 Then
            DialoguePreview_PictureBox.Refresh()
        End If
    End Sub

    Private Sub PaintDialogues(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DialoguePreview_PictureBox.Paint
        Dim Cou1, Cou2, Cou3, Cou4 As Integer
        Dim PhraseChar As Integer

        'Draw the textbar
        e.Graphics.FillRectangle(Brushes.DarkBlue, 0, 0, 207, 23)
        For Cou1 = 1 To 24
            e.Graphics.DrawImage(FF4Font(248), Cou1 * 8, 0)
            e.Graphics.DrawImage(FF4Font(253), Cou1 * 8, 16)
        Next
        e.Graphics.DrawImage(FF4Font(250), 0, 8)
        e.Graphics.DrawImage(FF4Font(251), 200, 8)
        e.Graphics.DrawImage(FF4Font(247), 0, 0)
        e.Graphics.DrawImage(FF4Font(249), 200, 0)
        e.Graphics.DrawImage(FF4Font(252), 0, 16)
        e.Graphics.DrawImage(FF4Font(254), 200, 16)

        'Get the pointer
        Cou2 = DecodeNumber(BattleDialoguePtrCopy, CInt(Dialogue_List.SelectedIndex * 2), 16) - &HF374

        'Finally draw the text
        Cou4 = 1
        Do Until BattleDialogueDataCopy(Cou2) = 0
            Select Case BattleDialogueDataCopy(Cou2)
                Case 10 To 137, 192 To 201, 255
                    'Single character is drawn
                    e.Graphics.DrawImage(FF4Font(BattleDialogueDataCopy(Cou2)), Cou4 * 8, 8)
                    ' Cou4 counts 8-pixel columns and starts at 1 to clear the left border tile.
                    Cou4 += 1
                    Cou2 += 1
                Case 138 To 191, 202 To 254
                    'Word is drawn
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H99900 + ((BattleDialogueDataCopy(Cou2) - 128) * 2))), (Cou4) * 8, 8)
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H99900 + ((BattleDialogueDataCopy(Cou2) - 128) * 2) + 1)), (Cou4 + 1) * 8, 8)
                    Cou4 += 2
                    Cou2 += 1
                Case 4
                    Cou3 = 0
                    Cou1 = 0
                    Do
                        ' Each phrase is a 6-byte entry chosen by the byte after the 4.
                        PhraseChar = FF4Rom(&H7A910 + (BattleDialogueDataCopy(Cou2 + 1) * 6) + Cou3)
                        e.Graphics.DrawImage(FF4Font(PhraseChar), (Cou4 + Cou3) * 8, 8)
                        If Not PhraseChar = &HFF Then
                            Cou1 = 0
                        Else
                            Cou1 += 1
                        End If
                        Cou3 += 1
                    Loop Until Cou3 = 6
                    ' Cou1 counts trailing &HFF bytes, so the column advances only past the
                    ' others; four characters then two &HFF move it by 4.
                    Cou4 += Cou3 - Cou1
                    Cou2 += 2
                Case 1, 2, 6, 7, 9
                    Cou2 += 1
                Case 8
                    Cou2 += 1
                ' These codes carry one argument byte, skipped with the code.
                Case 3, 5
                    Cou2 += 2
            End Select
        Loop

    End Sub

End Class
