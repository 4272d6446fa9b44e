' Draws and edits one enemy's stats inside the editor form, working on in-memory copies of enemy
' data (EnemyStats, EnemyGFXCopy, EnemyGPCopy, EnemyXPCopy, EnemyNameCopy) indexed by EnemyNumber,
' while reading fonts, palettes, graphics and item names straight from FF4Rom. The paint handlers
' render the name, the sprite and the owner-drawn drop list. The Leave and Changed handlers read a
' control, pass typed numbers through VerifyNumber with a limit, and pack the result into the
' enemy's bytes. The packing keeps neighbouring bit fields intact. CreatureType_Changed can resize
' the enemy's stat array, so later code must read its length from the array rather than assume
' one.
Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form

    Private Sub ItemsDropped_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ItemsDropped_Combo.DrawItem

        Dim i, j, DVal As Integer

        e.DrawBackground()

        'Display the numeric percentage.
        For i = 0 To 1
            ' i=0 takes the tens digit and i=1 the ones digit of the list index, offset into the
            ' font from glyph 128; index 37 gives glyphs 131 and 135.
            e.Graphics.DrawImage(FF4Font(128 + ((e.Index \ (10 ^ (1 - i))) Mod 10)), i * 8 + 4, e.Bounds.Y + 12)
        Next

        e.Graphics.DrawImage(FF4Font(200), 20, e.Bounds.Y + 12)
        e.Graphics.DrawImage(FF4Font(201), 108, e.Bounds.Y + 4)
        e.Graphics.DrawImage(FF4Font(201), 196, e.Bounds.Y + 4)
        e.Graphics.DrawImage(FF4Font(201), 108, e.Bounds.Y + 20)

        If JapROM = False Then

            For i = 0 To 3

                ' Each drop set has four one-byte entries starting at 467200, and each entry
                ' selects a 9-byte name record at 492032.
                DVal = DecodeNumber(FF4Rom, 467200 + (e.Index * 4) + i, 8)

                'Print the names of the dropped items.
                For j = 0 To 8
                    ' i Mod 2 picks the column (88 pixels apart) and i \ 2 picks the row (16
                    ' pixels apart), so i=3 lands at x=124+j*8 and y=Bounds.Y+20.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j)), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                Next

            Next

        Else

            For i = 0 To 3

                DVal = DecodeNumber(FF4Rom, 467200 + (e.Index * 4) + i, 8)

                ' In the Japanese layout the first name byte is drawn as-is. Bytes 1 to 7 are
                ' remapped by range below, and only 8 of the 9 bytes are shown.
                e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9))), ((i Mod 2) * 88) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)

                For j = 1 To 7

                    ' Each listed range shifts the byte to a different glyph and draws glyph 192
                    ' or 193 in the cell 8 pixels above it. Bytes outside the ranges draw
                    ' unchanged.
                    Select Case FF4Rom(492032 + (DVal * 9) + j)

                        Case 15

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 204), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(192), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 16 To 30

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 127), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(192), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 31 To 35

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 132), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(192), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 36 To 40

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 127), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(193), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 41 To 55

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 166), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(192), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 56 To 60

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 171), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(192), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case 61 To 65

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j) + 166), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)
                            e.Graphics.DrawImage(FF4Font(193), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) - 4)

                        Case Else

                            e.Graphics.DrawImage(FF4Font(FF4Rom(492032 + (DVal * 9) + j)), ((i Mod 2) * 88) + (j * 8) + 36, e.Bounds.Y + ((i \ 2) * 16) + 4)

                    End Select

                Next

            Next

        End If

    End Sub

    Private Sub Name_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Name_PictureBox.Paint

        Dim i As Integer

        'Print enemy name.
        For i = 0 To 7
            ' Names are 8 font bytes per enemy, each scaled to a 16x16 cell.
            e.Graphics.DrawImage(FF4Font(EnemyNameCopy(EnemyNumber * 8 + i)), i * 16 + 1, 1, 16, 16)
        Next

    End Sub

    Private Sub Enemy_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Enemy_PictureBox.Paint, Enemy2_PictureBox.Paint

        Dim i, j, SpcGfx, CPal, GfxNum As Integer
        Dim FGCol As Color
        Dim XTileOff, YTileOff, TileWidth, TileHeight As Integer
        Dim TileNum As Integer
        Dim TileMapO As Integer
        Dim SpcTileNum As Integer
        Dim TSAValue As Integer
        ' The first byte of each 4-byte graphics record holds the mode bits 6 and 7 and the size
        ' index. The second byte selects a 16-byte palette, and the last two bytes are a 16-bit
        ' graphics number.
        SpcGfx = DecodeNumber(EnemyGFXCopy, EnemyNumber * 4, 4)
        CPal = DecodeNumber(EnemyGFXCopy, (EnemyNumber * 4) + 1, 8)
        GfxNum = DecodeNumber(EnemyGFXCopy, (EnemyNumber * 4) + 2, 16)
        FGCol = GetColor(FF4Rom, 946176 + (CPal * 16), 255)
        ' The background is filled with a colour taken from the enemy's palette, and the same
        ' colour is passed to DrawTile.
        sender.backcolor = FGCol

        ' With bit 6 set, only the offsets are computed and no tiles are drawn, so the box shows
        ' just the background colour.
        If BitValue(EnemyGFXCopy(EnemyNumber * 4), 6) Then

            XTileOff = (sender.width / 2) - 8
            YTileOff = (sender.height / 2) - 12

        ElseIf BitValue(EnemyGFXCopy(EnemyNumber * 4), 7) Then

            ' With bit 7 set, the record instead indexes 5-byte entries in EnemySpcGFXDataCopy,
            ' which supply their own graphics number, palette and size index.
            SpcTileNum = DecodeNumber(EnemyGFXCopy, (EnemyNumber * 4), 7)
            GfxNum = DecodeNumber(EnemySpcGFXDataCopy, (SpcTileNum * 5) + 4, 8)
            CPal = DecodeNumber(EnemySpcGFXDataCopy, (SpcTileNum * 5) + 2, 8)
            SpcGfx = DecodeNumber(EnemySpcGFXDataCopy, (SpcTileNum * 5) + 1, 7)

            ' Two bytes per size index give the width and height in 8-pixel tiles. The offsets
            ' below centre the sprite, and dividing by 2 yields Double values that are rounded on
            ' assignment to Integer.
            TileWidth = DecodeNumber(FF4Rom, 459102 + (2 * SpcGfx), 5)
            TileHeight = DecodeNumber(FF4Rom, 459102 + (2 * SpcGfx) + 1, 5)

            ' The 16-bit value read here is a relative pointer to this sprite's tile map.
            TileMapO = 426496 + DecodeNumber(FF4Rom, 479488 + (GfxNum * 2), 16)

            XTileOff = (sender.width / 2) - ((TileWidth * 8) / 2)
            YTileOff = (sender.height / 2) - ((TileHeight * 8) / 2)

            For j = 0 To (TileWidth * TileHeight) - 1

                ' Byte 255 leaves a cell empty. After a 254, j moves ahead by count-1 and the loop
                ' adds the last 1, while TileMapO moves past both bytes. So FE 03 leaves three
                ' cells blank.
                If FF4Rom(TileMapO) = 254 Then

                    '0xFE signifies RLE in the TSA.
                    j += FF4Rom(TileMapO + 1) - 1
                    TileMapO += 1

                ElseIf Not FF4Rom(TileMapO) = 255 Then

                    TSAValue = FF4Rom(TileMapO)

                    ' Map bytes number 24-byte tiles from the sprite's graphics base. The cell
                    ' position is row-major: j Mod TileWidth gives the column and j \ TileWidth
                    ' the row.
                    DrawTile(FF4Rom, 295424 + ((GfxNum - 32768) * 8) + (TSAValue * 24), FF4Rom, 946176 + (CPal * 16), 3, e.Graphics, (XTileOff + ((j Mod TileWidth) * 8)), (YTileOff + ((j \ TileWidth) * 8)), 1, FGCol, Color.Empty)

                End If

                TileMapO += 1

            Next

        Else

            TileWidth = DecodeNumber(FF4Rom, 459102 + (2 * SpcGfx), 5)
            TileHeight = DecodeNumber(FF4Rom, 459102 + (2 * SpcGfx) + 1, 5)

            XTileOff = (sender.width / 2) - ((TileWidth * 8) / 2)
            YTileOff = (sender.height / 2) - ((TileHeight * 8) / 2)

            For j = 0 To TileHeight - 1

                For i = 0 To TileWidth - 1

                    ' Tiles sit back to back at 24 bytes each in row-major order. With width 4,
                    ' tile (i=1, j=2) is at base+24+192.
                    TileNum = 295424 + ((GfxNum - 32768) * 8) + (i * 24) + (j * TileWidth * 24)

                    DrawTile(FF4Rom, TileNum, FF4Rom, 946176 + (CPal * 16), 3, e.Graphics, XTileOff + (i * 8), YTileOff + (j * 8), 1, FGCol, Color.Empty)

                Next

            Next

        End If

    End Sub

    Private Sub Level_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Level_Text.Leave

        Level_Text.Text = VerifyNumber(Level_Text.Text, 127)
        ' Byte 0 keeps the boss flag in bit 7 and the level in the low seven bits. A byte of &H85
        ' with level 20 becomes &H94.
        EnemyStats(EnemyNumber)(0) = (EnemyStats(EnemyNumber)(0) And &H80) + Val(Level_Text.Text)

    End Sub

    Private Sub BossCheck_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Boss_Check.CheckedChanged

        ' Mod 128 keeps the level bits and the check box sets or clears bit 7.
        EnemyStats(EnemyNumber)(0) = (EnemyStats(EnemyNumber)(0) Mod 128) + IIf(Boss_Check.Checked, 128, 0)

    End Sub

    Private Sub HP_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles HP_Text.Leave

        HP_Text.Text = VerifyNumber(HP_Text.Text, 65535)
        ' HP is stored little-endian in bytes 1 and 2, so 1000 becomes 232 and 3.
        EnemyStats(EnemyNumber)(1) = Val(HP_Text.Text) Mod 256
        EnemyStats(EnemyNumber)(2) = Val(HP_Text.Text) \ 256
        MP_Text.Text = Val(HP_Text.Text) \ 16

    End Sub

    Private Sub CreatureType_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreatureType_OptionBox.InternalCheckedChange

        Dim RetVal, i As Integer
        Dim EqpChar As Boolean
        Dim HasGP As Boolean = BitValue(EnemyStats(EnemyNumber)(9), 3)

        For Each chk As Control In CreatureType_OptionBox.Controls
            If TypeOf chk Is CheckBox Then

                With CType(chk, CheckBox)

                    ' Each check box's Tag is its bit number, so the type byte is the sum of 2^Tag
                    ' over all checked boxes.
                    If .Checked Then RetVal += 2 ^ .Tag

                End With

            End If
        Next

        ' A zero mask means no creature type byte is wanted. In that case, when the &H8 flag is
        ' also clear, none of the branches below runs.
        EqpChar = IIf(RetVal = 0, False, True)

        'Find the proper index to insert the creature type byte.
        i = 10
        If EnemyStats(EnemyNumber)(9) And &H80 Then i += 3
        If EnemyStats(EnemyNumber)(9) And &H40 Then i += 3
        If EnemyStats(EnemyNumber)(9) And &H20 Then i += 1
        If EnemyStats(EnemyNumber)(9) And &H10 Then i += 1

        If HasGP And EqpChar Then

            ' The &H8 flag in byte 9 marks that the type byte is already present, so it is
            ' overwritten in place.
            EnemyStats(EnemyNumber)(i) = RetVal

        ElseIf HasGP And Not EqpChar Then

            'Remove the creature type byte, leaving the GP on the enemy.

            Dim StatLen
            ' StatLen counts bytes up to index i plus one byte each for flags &H8 and &H4. It is
            ' the total length the rebuild works with.
            StatLen = i
            If EnemyStats(EnemyNumber)(9) And &H8 Then StatLen += 1
            If EnemyStats(EnemyNumber)(9) And &H4 Then StatLen += 1

            Dim TempStats() As Byte
            TempStats = New Byte(StatLen - 2) {}
            Array.Copy(EnemyStats(EnemyNumber), 0, TempStats, 0, i)
            ' The bytes after index i shift down one place, dropping the type byte. Clearing &H8
            ' afterwards keeps the flag in step with the shorter array.
            Array.Copy(EnemyStats(EnemyNumber), i + 1, TempStats, i, StatLen - i - 1)

            ReDim EnemyStats(EnemyNumber)(StatLen - 2)
            Array.Copy(TempStats, 0, EnemyStats(EnemyNumber), 0, StatLen - 1)
            EnemyStats(EnemyNumber)(9) = EnemyStats(EnemyNumber)(9) And &HF7

        ElseIf Not HasGP And EqpChar Then

            'Add the creature type bytes, and address the enemy to have a GP value.

            Dim StatLen
            StatLen = i
            If EnemyStats(EnemyNumber)(9) And &H8 Then StatLen += 1
            If EnemyStats(EnemyNumber)(9) And &H4 Then StatLen += 1

            Dim TempStats() As Byte
            TempStats = New Byte(StatLen) {}
            Array.Copy(EnemyStats(EnemyNumber), 0, TempStats, 0, i)
            TempStats(i) = RetVal
            ' The new type byte goes in at index i and the old tail moves up one place. Setting
            ' &H8 then records that it is present.
            Array.Copy(EnemyStats(EnemyNumber), i, TempStats, i + 1, StatLen - i)

            ReDim EnemyStats(EnemyNumber)(StatLen)
            Array.Copy(TempStats, 0, EnemyStats(EnemyNumber), 0, StatLen + 1)
            EnemyStats(EnemyNumber)(9) = (EnemyStats(EnemyNumber)(9) And &HF7) + 8

        End If

    End Sub

    Private Sub GP_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles GP_Text.Leave

        Dim RetVal As Integer = Val(VerifyNumber(GP_Text.Text, 65535))

        ' GP and XP are kept as two little-endian bytes per enemy in their own copy arrays.
        EnemyGPCopy(EnemyNumber * 2) = RetVal Mod 256
        EnemyGPCopy((EnemyNumber * 2) + 1) = RetVal \ 256

        ' Writing back the checked value replaces whatever was typed with the number actually
        ' stored.
        GP_Text.Text = RetVal

    End Sub

    Private Sub XP_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles XP_Text.Leave

        Dim RetVal As Integer = Val(VerifyNumber(XP_Text.Text, 65535))

        EnemyXPCopy(EnemyNumber * 2) = RetVal Mod 256
        EnemyXPCopy((EnemyNumber * 2) + 1) = RetVal \ 256

        XP_Text.Text = RetVal

    End Sub

    Private Sub DropFreq_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DropFreq_Combo.SelectedIndexChanged

        ' Byte 7 holds the drop frequency in its top two bits and the drop set in its low six
        ' bits. Frequency 2 with set 5 gives &H85.
        EnemyStats(EnemyNumber)(7) = (EnemyStats(EnemyNumber)(7) And CByte(&H3F)) + (DropFreq_Combo.SelectedIndex << 6)

    End Sub

    Private Sub ItemsDropped_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemsDropped_Combo.SelectedIndexChanged

        EnemyStats(EnemyNumber)(7) = (EnemyStats(EnemyNumber)(7) And CByte(&HC0)) + ItemsDropped_Combo.SelectedIndex

    End Sub

    Private Sub AttSeq_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttSeq_Combo.SelectedIndexChanged, Moon_Check.CheckedChanged

        Dim BINOffset, i As Integer

        ' This handler also runs when Moon_Check changes. In that case it rewrites the same index
        ' and only the table shown below changes.
        EnemyStats(EnemyNumber)(8) = AttSeq_Combo.SelectedIndex

        AttSeq_List.Items.Clear()

        If Moon_Check.Checked Then
            ' Moon_Check decides which of two sequence tables is listed. Both are read as 2-byte
            ' condition/attack pairs.
            BINOffset = 473280
        Else
            BINOffset = 483888
        End If

        i = FindSetIndex(FF4Rom, BINOffset, AttSeq_Combo.SelectedIndex, 2)

        ' Each 255-terminated sequence adds a condition set and then its attack sequence to the
        ' list. A sequence that starts with 255 leaves the list empty.
        Do Until FF4Rom(BINOffset + i) = 255

            AddConditionSet(FF4Rom(BINOffset + i), AttSeq_List)
            AddAttackSequence(FF4Rom(BINOffset + i + 1), AttSeq_List)

            i += 2

        Loop

    End Sub

End Class
