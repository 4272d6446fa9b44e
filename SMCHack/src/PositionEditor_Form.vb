''' <summary>
''' Edits the on-screen layouts of enemy formations: the constructor copies 146 eight-byte records
''' from FF4Rom at &amp;H71200 into PositionCopy, and all editing works on that copy until
''' Apply_Button writes it back. Each byte places one of eight enemy slots, with the high nibble as
''' the X tile (0-15) and the low nibble as the Y tile (0-15). UpdateForm pushes the selected record
''' into the nibble text boxes and repaints the picture box. The paint handler, the mouse drag
''' handlers and the text-leave handler all read or write the same bytes, at PositionNumber * 8 +
''' slot.
''' </summary>
Public Class PositionEditor_Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' &H490 bytes is 146 records of 8 bytes, matching the 0 To &H91 list entries and the size
        ' of PositionCopy.
        Array.Copy(FF4Rom, &H71200, PositionCopy, 0, &H490)

        FillLists()
        ' Setting the index raises SelectedIndexChanged, so this line also runs the form's first
        ' UpdateForm.
        Position_List.SelectedIndex = 0
    End Sub

    Public PositionCopy(&H48F) As Byte
    ''' <summary>
    ''' EnemyDragNumber is -1 whenever no drag is in progress. EnemyDragAnchor holds the tile offset
    ''' of the grab point inside the enemy, so the enemy does not jump to the cursor when moved.
    ''' </summary>
    Private PositionNumber As Integer, EnemyDragNumber As Integer = -1, EnemyDragAnchor As Point
    '------------------------------------------------------------------------------
    Private Sub FillLists()
        Position_PictureBox.Image = Image.FromFile(MainDir + "/BattleBackground.bmp")

        Position_List.Items.Clear()
        For i As Integer = 0 To &H91
            Position_List.Items.Add("Position #" + Format(i, "000")) ' Sets the list name
        Next
    End Sub
    '------------------------------------------------------------------------------
    Private Sub UpdateForm()
        For Each ctl As Control In Position_OptionBox.Controls
            If TypeOf ctl Is TextBox Then
                Dim TextBox As TextBox = DirectCast(ctl, TextBox) ' avoids duplicating lengthy statement
                ' Tag \ 2 picks the slot byte, and Tag Mod 2 picks the nibble: an even Tag shifts
                ' right by 4 and reads X, an odd Tag reads Y. For example, Tag 5 reads the low
                ' nibble (Y) of slot 2.
                TextBox.Text = (PositionCopy(PositionNumber * 8 + TextBox.Tag \ 2) >> ((1 - TextBox.Tag Mod 2) * 4)) And &HF
            End If
        Next

        Position_PictureBox.Refresh()
    End Sub
    '------------------------------------------------------------------------------
    Private Sub Position_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position_List.SelectedIndexChanged
        If Position_List.SelectedIndex <> -1 Then
            PositionNumber = Position_List.SelectedIndex

            UpdateForm()
        End If
    End Sub
    '------------------------------------------------------------------------------
    Private Sub Position_TextLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position_OptionBox.InternalTextLeave
        Dim TextBox As TextBox = DirectCast(sender, TextBox) ' avoids duplicating lengthy statement
        Dim Value As Integer = Fnct.VerifyNumber(TextBox.Text, 15)

        ' The mask keeps the other nibble: an even Tag writes the high nibble, so &HF preserves Y.
        ' The checked value is then shifted into the freed nibble.
        PositionCopy(PositionNumber * 8 + TextBox.Tag \ 2) = (PositionCopy(PositionNumber * 8 + TextBox.Tag \ 2) And IIf(TextBox.Tag Mod 2 = 0, &HF, &HF0)) + (Value << (1 - TextBox.Tag Mod 2) * 4)
        TextBox.Text = CType(Value, String)

        Position_PictureBox.Refresh()
    End Sub
    '------------------------------------------------------------------------------
    Private Sub BattleSimulation_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Position_PictureBox.Paint
        Dim GraphicsPointer, PaletteNumber, SizeIndex As Integer
        Dim HorTiles, VerTiles As Object
        Dim EnemyPalette As Color
        Dim EnemyScreenXOffset, EnemyScreenYOffset As Integer
        Dim iEnemyCount As Object = 0

        ' Slots are drawn from 7 down to 0, so slot 0 is painted last and appears on top, which
        ' matches MouseDown testing slot 0 first.
        For iLayout As Integer = 7 To 0 Step -1
            ' iEnemyCount stays 0, so every slot is drawn with the size, palette and graphics
            ' pointer of the first record at &H7CC00.
            SizeIndex = Fnct.DecodeNumber(FF4Rom, &H7CC00 + iEnemyCount * 4, 4)
            PaletteNumber = Fnct.DecodeNumber(FF4Rom, &H7CC00 + iEnemyCount * 4 + 1, 8)
            GraphicsPointer = Fnct.DecodeNumber(FF4Rom, &H7CC00 + iEnemyCount * 4 + 2, 16)
            ' SizeIndex selects a two-byte entry at &H7015E that gives the width and height in 8x8
            ' tiles.
            HorTiles = Fnct.DecodeNumber(FF4Rom, &H7015E + SizeIndex * 2, 4)
            VerTiles = Fnct.DecodeNumber(FF4Rom, &H7015E + SizeIndex * 2 + 1, 4)
            EnemyPalette = Fnct.GetColor(FF4Rom, &HE7000 + PaletteNumber * &H10, &HFF)

            'This for loop, iterates though the 24 bit 8x8 tiles that make up the enemy
            EnemyScreenXOffset = ((PositionCopy(PositionNumber * 8 + iLayout) >> 4) And &HF) * 8
            ' Nibbles become pixels at 8 per tile, so byte &H53 places the enemy at X 40 and Y 24,
            ' before the 8-pixel horizontal shift added when drawing.
            EnemyScreenYOffset = (PositionCopy(PositionNumber * 8 + iLayout) And &HF) * 8
            ' Each 3-bitplane tile takes 24 bytes, and tiles are stored row by row, so the tile at
            ' (HorLine, VerLine) is at offset (VerLine * HorTiles + HorLine) * 24.
            For VerLine As Integer = 0 To VerTiles - 1
                'This for loop, iterates though the rows of tiles(the image is build line by line).
                For HorLine As Integer = 0 To HorTiles - 1
                    'This subroutine draws an 8x8 tile.
                    Fnct.DrawTile(FF4Rom, &H48200 + (GraphicsPointer - &H8000) * 8 + HorLine * 24 + VerLine * HorTiles * 24, FF4Rom, &HE7000 + PaletteNumber * &H10, 3, e.Graphics, (EnemyScreenXOffset + (HorLine * (8))) + &H8, EnemyScreenYOffset + (VerLine * 8), 1, EnemyPalette, Color.Empty)
                Next
            Next
        Next
    End Sub
    '------------------------------------------------------------------------------
    Private Sub BattleSimulation_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position_PictureBox.MouseDown
        For iEnemyCount As Integer = 0 To 7
            ' The hit box is a fixed 32x32 pixels from the slot origin, whatever the enemy's real
            ' size, and the first matching slot wins.
            If e.X >= ((PositionCopy(PositionNumber * 8 + iEnemyCount) >> 4) And &HF) * 8 + &H8 And e.X < ((PositionCopy(PositionNumber * 8 + iEnemyCount) >> 4) And &HF) * 8 + &H28 And e.Y >= (PositionCopy(PositionNumber * 8 + iEnemyCount) And &HF) * 8 And e.Y < (PositionCopy(PositionNumber * 8 + iEnemyCount) And &HF) * 8 + &H20 Then
                EnemyDragNumber = iEnemyCount
                ' With byte &H53 and a click at (60, 30), the anchor is ((60 - 8) \ 8 - 5, 30 \ 8
                ' - 3), which is (1, 0).
                EnemyDragAnchor = New Point((e.X - &H8) \ 8 - ((PositionCopy(PositionNumber * 8 + iEnemyCount) >> 4) And &HF), e.Y \ 8 - (PositionCopy(PositionNumber * 8 + iEnemyCount) And &HF))
                DragEnemy_Label.Text = "Drag #" + CStr(EnemyDragNumber)

                Exit For
            End If
        Next
    End Sub
    '------------------------------------------------------------------------------
    Private Sub BattleSimulation_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position_PictureBox.MouseMove
        If EnemyDragNumber <> -1 Then
            ' The new origin is the cursor tile minus the anchor. For example, a cursor at (100,
            ' 50) with anchor (1, 0) gives X = 11 - 1 = 10 and Y = 6, which becomes byte &HA6.
            Dim EnemyOriginX As Integer = (e.X - &H8) \ 8 - EnemyDragAnchor.X
            Dim EnemyOriginY As Object = e.Y \ 8 - EnemyDragAnchor.Y

            ' Clamping to 0-15 keeps each coordinate within its nibble, so an X value can never
            ' carry into Y.
            If EnemyOriginX < 0 Then EnemyOriginX = 0
            If EnemyOriginX > &HF Then EnemyOriginX = &HF
            If EnemyOriginY < 0 Then EnemyOriginY = 0
            If EnemyOriginY > &HF Then EnemyOriginY = &HF

            PositionCopy(PositionNumber * 8 + EnemyDragNumber) = (EnemyOriginX << 4) + EnemyOriginY
            UpdateForm()
        End If
    End Sub
    '------------------------------------------------------------------------------
    Private Sub BattleSimulation_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Position_PictureBox.MouseUp
        ' Clearing the drag number stops MouseMove from changing anything until the next MouseDown
        ' hit.
        EnemyDragNumber = -1
        DragEnemy_Label.Text = ""
    End Sub
    '------------------------------------------------------------------------------
    Private Sub ApplyChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        Array.Copy(PositionCopy, 0, FF4Rom, &H71200, &H490)
    End Sub
    '------------------------------------------------------------------------------
    Private Sub UndoPositionChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoPosition_Button.Click
        ' Only the eight bytes of the selected position are reloaded from the ROM, and edits to
        ' other positions are kept.
        Array.Copy(FF4Rom, &H71200 + PositionNumber * 8, PositionCopy, PositionNumber * 8, 8)
        UpdateForm()
    End Sub
    '------------------------------------------------------------------------------
    Private Sub UndoAllChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(FF4Rom, &H71200, PositionCopy, 0, &H490)
        UpdateForm()
    End Sub
    '------------------------------------------------------------------------------
End Class
