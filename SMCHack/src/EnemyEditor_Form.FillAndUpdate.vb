' Partial class of the enemy editor form that reads enemy data from the ROM and working-copy byte
' arrays, shows it in the form's controls and renders enemy graphics. FillLists runs first: it
' fills the lookup lists and splits the packed stats block into the per-enemy EnemyStats arrays
' that UpdateForm later reads, so UpdateForm depends on it. Enemy_Changed sets the shared
' EnemyNumber and then calls UpdateForm, which decodes that enemy's record into the controls.
' Name_Changed writes an edited name back into EnemyNameCopy, and EnemyList_DrawItem draws list
' rows from that same array with FF4Font glyph images. DrawEnemies assembles an enemy bitmap tile
' by tile through MyDrawTile and saves it to disk.
Partial Public Class EnemyEditor_Form
    Inherits Form


    ''' <summary>
    ''' Builds an enemy picture from the 4-byte graphics entry in EnemyGFXCopy and saves it as a
    ''' bitmap; the loop bounds cover enemy 121 alone.
    ''' </summary>
    Private Sub DrawEnemies()
        Dim EnemyNum As Integer
        Dim Palette As Integer
        Dim SizeIndex As Integer
        Dim GraphicsPointer As Integer
        Dim ColorList As Color
        Dim MyX, MyY As Integer
        For EnemyNum = 121 To 121
            ' Byte 0 of the 4-byte entry holds the size index, byte 1 the palette number and bytes
            ' 2-3 the graphics pointer.
            SizeIndex = Fnct.DecodeNumber(EnemyGFXCopy, EnemyNum * 4, 4)
            Palette = Fnct.DecodeNumber(EnemyGFXCopy, EnemyNum * 4 + 1, 8)
            GraphicsPointer = Fnct.DecodeNumber(EnemyGFXCopy, EnemyNum * 4 + 2, 16)
            ' The size table at &H7015E has 2 bytes per entry, giving the width and height in 8x8
            ' tiles, so the bitmap is MyX*8 by MyY*8 pixels.
            MyX = Fnct.DecodeNumber(FF4Rom, &H7015E + SizeIndex * 2, 4)
            MyY = Fnct.DecodeNumber(FF4Rom, &H7015E + SizeIndex * 2 + 1, 4)
            ColorList = Fnct.GetColor(FF4Rom, &HE7000 + Palette * &H10, 255)
            EnemyPic(EnemyNum) = New Bitmap(MyX * 8, MyY * 8)
            For TileY = 0 To MyY - 1
                For TileX = 0 To MyX - 1
                    ' Each tile is 24 bytes at 3 bits per pixel, so tiles in a row are 24 bytes
                    ' apart and rows are MyX*24 apart. For example, pointer &H8010 with a 2x2 size
                    ' puts tile (1,1) at &H48200 + 128 + 24 + 48 = &H48200 + &HC8. Each palette is
                    ' 16 bytes, which is 8 two-byte colours, matching the 3-bit indices.
                    MyDrawTile(FF4Rom, &H48200 + (GraphicsPointer - &H8000) * 8 + TileX * 8 * 3 + TileY * MyX * 8 * 3, FF4Rom, &HE7000 + Palette * &H10, 3, EnemyPic(EnemyNum), TileX * 8, TileY * 8)
                Next
            Next
            ' The file name pads the enemy number to three digits, for example M121.bmp, inside
            ' the htmltemp folder relative to the working directory.
            EnemyPic(EnemyNum).Save("htmltemp\M" & Format(EnemyNum, "000") & ".bmp", Imaging.ImageFormat.Bmp)
        Next
    End Sub
    ''' <summary>
    ''' Decodes one 8x8 planar tile and plots it at (TargetX, TargetY). Bit planes 0 and 1 are
    ''' interleaved as two bytes per row in the first 16 bytes, so a 2-bit tile takes 16 bytes.
    ''' Shared, so it needs no form instance.
    ''' </summary>
    Public Shared Sub MyDrawTile(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByRef PaletteArray() As Byte, ByVal PaletteOffset As Integer, ByVal bps As Integer, ByVal TargetPic As Bitmap, ByVal TargetX As Integer, ByVal TargetY As Integer)
        Dim MyCount As Integer
        Dim ThisPixel As Integer
        Dim PixelColor As Color

        ' MyCount \ 8 is the pixel row and MyCount Mod 8 the column. Column 0 takes bit 7 of each
        ' plane byte, so the leftmost pixel comes from the high bit.
        For MyCount = 0 To 63
            ' Get 1st bit of pixel
            ThisPixel = Fnct.BitValue(ArrayRef(Offset + (MyCount \ 8) * 2), 7 - (MyCount Mod 8))
            ' Get 2nd bit of pixel
            ThisPixel = ThisPixel + (Fnct.BitValue(ArrayRef(Offset + (MyCount \ 8) * 2 + 1), 7 - (MyCount Mod 8)) << 1)

            Select Case bps
                ' At 3 bits per pixel the third plane is packed as one byte per row after the
                ' first 16 bytes, giving a 24-byte tile.
                Case 3
                    ' Get 3rd bit of pixel
                    ThisPixel = ThisPixel + (Fnct.BitValue(ArrayRef(Offset + (MyCount \ 8) + 16), 7 - (MyCount Mod 8)) << 2)
                ' At 4 bits per pixel planes 2 and 3 are interleaved like planes 0 and 1, giving a
                ' 32-byte tile. Any other bps value leaves a 2-bit index.
                Case 4
                    ' Get 3rd bit of pixel
                    ThisPixel = ThisPixel + (Fnct.BitValue(ArrayRef(Offset + (MyCount \ 8) * 2 + 16), 7 - (MyCount Mod 8)) << 2)
                    ' Get 4th bit of pixel
                    ThisPixel = ThisPixel + (Fnct.BitValue(ArrayRef(Offset + (MyCount \ 8) * 2 + 17), 7 - (MyCount Mod 8)) << 3)
            End Select

            ' Each palette entry is 2 bytes, so index n is read at PaletteOffset + 2n; index 5,
            ' for example, reads from PaletteOffset + 10.
            PixelColor = Fnct.GetColor(PaletteArray, PaletteOffset + ThisPixel * 2, 255)
            ' Colour index 0 becomes a colour with alpha 0, so it is drawn as a transparent pixel
            ' rather than taken from the palette.
            If ThisPixel = 0 Then PixelColor = Color.FromArgb(0, 255, 1, 255)

            ' A pixel whose colour comes back as Color.Empty is left untouched, keeping whatever
            ' the bitmap already holds there.
            If PixelColor.Equals(Color.Empty) = False Then
                TargetPic.SetPixel(TargetX + (MyCount Mod 8), TargetY + (MyCount \ 8), PixelColor)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Fills every lookup list and combo box once from the ROM and working copies, and splits the
    ''' stats block into EnemyStats; UpdateForm relies on both.
    ''' </summary>
    Private Sub FillLists()
        ' Load the Pallete
        Enemy_List.BackColor = Fnct.GetColor(FF4Rom, &H689D2, 255)
        ItemsDropped_Combo.BackColor = Fnct.GetColor(FF4Rom, &H689D2, 255)
        Name_PictureBox.BackColor = Fnct.GetColor(FF4Rom, &H689D2, 255)

        ' Fill Enemy list
        Enemy_List.Items.Clear()
        For MyCount = 0 To 223
            ' Names are fixed 8-byte slots, so enemy n starts at n*8; the list index equals the
            ' enemy number.
            Enemy_List.Items.Add(Format(MyCount, "000") & ": " & Fnct.DecodeName(EnemyNameCopy, MyCount * 8, 8))
        Next
        Dim MyStr As String

        ' Decode Enemy Stats
        Dim StartCount As Integer = (Fnct.DecodeNumber(EnemyStatsCopy, 0, 16) - &HA860) + &H1C0
        ' StartCount is the first 16-bit value in the stats copy, rebased from &HA860 to an array
        ' offset by adding &H1C0. The records after it are then read back to back, so each start
        ' is the previous start plus its size.
        Dim TotalSize As Integer
        For MyCount = 0 To 223
            ' A record is 10 fixed bytes plus optional sections flagged in byte 9: &H80 and &H40
            ' add 3 bytes each, and &H20, &H10, &H08 and &H04 add 1 each. For example, a flag byte
            ' of &HC4 gives 10+3+3+1 = 17 bytes. Bits &H02 and &H01 add nothing.
            TotalSize = 10
            If EnemyStatsCopy(StartCount + 9) And &H80 Then TotalSize = TotalSize + 3
            If EnemyStatsCopy(StartCount + 9) And &H40 Then TotalSize = TotalSize + 3
            If EnemyStatsCopy(StartCount + 9) And &H20 Then TotalSize = TotalSize + 1
            If EnemyStatsCopy(StartCount + 9) And &H10 Then TotalSize = TotalSize + 1
            If EnemyStatsCopy(StartCount + 9) And &H8 Then TotalSize = TotalSize + 1
            If EnemyStatsCopy(StartCount + 9) And &H4 Then TotalSize = TotalSize + 1
            ' Each enemy gets its own array sized exactly to its record, so UpdateForm can index
            ' optional sections from offset 10.
            ReDim EnemyStats(MyCount)(TotalSize - 1)
            Array.Copy(EnemyStatsCopy, StartCount, EnemyStats(MyCount), 0, TotalSize)
            StartCount = StartCount + TotalSize
        Next

        ' Fill Items list
        ItemsDropped_Combo.Items.Clear()
        For MyCount = 0 To 63
            ItemsDropped_Combo.Items.Add(Format(MyCount, "00"))
        Next

        ' Fill Sequences lists
        AttSeq_Combo.Items.Clear()
        CounterAttack_Combo.Items.Clear()
        For MyCount = 0 To 255
            AttSeq_Combo.Items.Add("Seq. #" & Format(MyCount, "000"))
            CounterAttack_Combo.Items.Add("Counter #" & Format(MyCount, "000"))
        Next

        ' Fill Attack/Defense/MagDef List
        Attack_Combo.Items.Clear()
        Defense_Combo.Items.Clear()
        MagDef_Combo.Items.Clear()
        For MyCount = 0 To 223
            ' The table at &H72580 has 3 bytes per entry; the text shows byte 0 with "x", then
            ' byte 2, then byte 1 with "%". The same list serves attack, defense and magic
            ' defense.
            MyStr = Format(MyCount, "000") & ": " & FF4Rom(&H72580 + MyCount * 3) & "x " & FF4Rom(&H72580 + MyCount * 3 + 2) & ", " & FF4Rom(&H72580 + MyCount * 3 + 1) & "%"
            Attack_Combo.Items.Add(MyStr)
            Defense_Combo.Items.Add(MyStr)
            MagDef_Combo.Items.Add(MyStr)
        Next

        ' Fill Speed lists
        Speed_Combo.Items.Clear()
        For MyCount = 0 To 63
            ' Speed entries are 2 bytes, shown as a range from the first byte to the second.
            Speed_Combo.Items.Add(Format(MyCount, "00") & ": " & FF4Rom(&H72820 + MyCount * 2) & " to " & FF4Rom(&H72820 + MyCount * 2 + 1))
        Next

        Dim MyObj As Control
        Dim MyOpt As CheckBox
        Dim MyPointer As Integer

        ' Fill Good-Properties List
        For Each MyObj In OProperties_OptionBox.Controls
            If TypeOf MyObj Is CheckBox Then
                MyOpt = DirectCast(MyObj, CheckBox)
                ' Only checkboxes with Tag 8 or above get their caption from the ROM; Tags 0-7
                ' keep their designer text.
                If MyOpt.Tag >= 8 Then
                    ' The pointer index is 15 - Tag + ((Tag-8)\8)*16, which reverses the order
                    ' inside each group of 8 Tags. Tag 8 reads entry 7 and Tag 15 reads entry 0,
                    ' while Tag 16 reads entry 15 and Tag 23 reads entry 8. Each entry is 2 bytes,
                    ' and the text lies at pointer + &H70200.
                    MyPointer = Fnct.DecodeNumber(FF4Rom, CInt(&H7B600 + ((15 - MyOpt.Tag + (((MyOpt.Tag - 8) \ 8) * 16)) * 2)), 16)
                    MyOpt.Text = Fnct.DecodeName(FF4Rom, MyPointer + &H70200, False)
                End If
            End If
        Next

        ' Fill Bad-Properties List
        For Each MyObj In DProperties_OptionBox.Controls
            If TypeOf MyObj Is CheckBox Then
                MyOpt = DirectCast(MyObj, CheckBox)
                If MyOpt.Tag >= 8 Then
                    MyPointer = Fnct.DecodeNumber(FF4Rom, CInt(&H7B600 + ((15 - MyOpt.Tag + (((MyOpt.Tag - 8) \ 8) * 16)) * 2)), 16)
                    MyOpt.Text = Fnct.DecodeName(FF4Rom, MyPointer + &H70200, False)
                End If
            End If
        Next

        ' Fill Size List
        EnemySize_Combo.Items.Clear()
        For MyCount = 0 To 16
            ' Only the low nibble of each size byte is shown, giving 17 entries as width x height
            ' in tiles.
            EnemySize_Combo.Items.Add(Format(MyCount, "00") & ": " & FF4Rom(&H7015E + MyCount * 2) Mod &H10 & " x " & FF4Rom(&H7015E + MyCount * 2 + 1) Mod &H10)
        Next

        ' Fill Character Class List
        CharClass_Combo.Items.Clear()
        For MyCount = 0 To 13
            CharClass_Combo.Items.Add(Format(MyCount, "00") & ": " & Fnct.DecodeName(FF4Rom, &H7A964 + MyCount * 7, 7))
        Next
        ' The ROM provides 14 seven-byte class names; indices 14 and 15 are appended as fixed text
        ' so all 16 values can be selected.
        CharClass_Combo.Items.Add("14: ( Golbez )")
        CharClass_Combo.Items.Add("15: ( Anna )")

        ' Fill Special Form List
        EnemyForm_Combo.Items.Clear()
        For MyCount = 0 To 63
            EnemyForm_Combo.Items.Add("Spc. Form #" & Format(MyCount, "00"))
        Next

        ' Fill Palette List
        Palette_Combo.Items.Clear()
        For MyCount = 0 To 239
            Palette_Combo.Items.Add("Palette #" & Format(MyCount, "00"))
        Next
    End Sub

    ''' <summary>
    ''' Loads the record of the enemy in EnemyNumber into the controls. Optional sections are found
    ''' by adding the sizes of every flagged section that precedes them, in the order &amp;H80,
    ''' &amp;H40, &amp;H20, &amp;H10, &amp;H08, &amp;H04 that FillLists uses.
    ''' </summary>
    Private Sub UpdateForm()
        ' Load Name
        Name_Text.Text = Fnct.DecodeName(EnemyNameCopy, EnemyNumber * 8, 8)

        ' Load Stats
        Level_Text.Text = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 0, 7)
        ' Byte 0 is shared by the level and the boss flag in bit 7.
        Boss_Check.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(0), 7)
        HP_Text.Text = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 1, 16)
        MP_Text.Text = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 1, 16) \ 16

        ' Refresh enemy pictures
        Enemy_PictureBox.Refresh()
        Enemy2_PictureBox.Refresh()

        Dim MyObj As Control
        ' Load Creature type
        If Fnct.BitValue(EnemyStats(EnemyNumber)(9), 3) Then ' Flag for first properties byte
            ' The creature-type byte follows the &H80, &H40, &H20 and &H10 sections, which is why
            ' only those flags are summed here.
            Dim StartCount = 10
            If EnemyStats(EnemyNumber)(9) And &H80 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H40 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H20 Then StartCount = StartCount + 1
            If EnemyStats(EnemyNumber)(9) And &H10 Then StartCount = StartCount + 1

            Dim MyOpt As CheckBox
            For Each MyObj In CreatureType_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    ' Each checkbox Tag is the bit number it shows within that one byte.
                    MyOpt.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(StartCount), MyOpt.Tag)
                End If
            Next
        Else
            Dim MyOpt As CheckBox
            ' Uncheck all checkboxes
            For Each MyObj In CreatureType_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    MyOpt.Checked = False
                End If
            Next
        End If

        ' Load GP and XP
        GP_Text.Text = Fnct.DecodeNumber(EnemyGPCopy, EnemyNumber * 2, 16)
        XP_Text.Text = Fnct.DecodeNumber(EnemyXPCopy, EnemyNumber * 2, 16)

        ' Load Dropped Items
        DropFreq_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 7, 6, 2)
        ItemsDropped_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 7, 6)
        ' Load Enemy Attack Sequence
        AttSeq_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 8, 8)
        ' Load Counter Attack Sequence
        CounterAttack_Check.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(9), 2)
        If CounterAttack_Check.Checked = True Then
            ' The counter-attack byte comes after every other optional section except itself, so
            ' the flags &H80 through &H08 are all added.
            Dim StartCount = 10
            If EnemyStats(EnemyNumber)(9) And &H80 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H40 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H20 Then StartCount = StartCount + 1
            If EnemyStats(EnemyNumber)(9) And &H10 Then StartCount = StartCount + 1
            If EnemyStats(EnemyNumber)(9) And &H8 Then StartCount = StartCount + 1

            ' When the flag is clear, SelectedIndex -1 leaves the combo with no selection.
            CounterAttack_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), StartCount, 8)
        Else : CounterAttack_Combo.SelectedIndex = -1
        End If

        ' Load Attack
        Attack_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 3, 8)
        ' Load Defense
        Defense_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 4, 8)
        ' Load Magical Defense
        MagDef_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 5, 8)
        ' Load Speed
        Speed_Combo.SelectedIndex = Fnct.DecodeNumber(EnemyStats(EnemyNumber), 6, 6)

        If Fnct.BitValue(EnemyStats(EnemyNumber)(9), 4) Then ' Flag for special power used
            ' The spell power byte follows only the &H80, &H40 and &H20 sections.
            Dim StartCount = 10
            If EnemyStats(EnemyNumber)(9) And &H80 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H40 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H20 Then StartCount = StartCount + 1

            SpellPower_Text.Text = Fnct.DecodeNumber(EnemyStats(EnemyNumber), StartCount, 8)
        Else
            SpellPower_Text.Text = "0"
        End If

        ' Load Gives Damage to
        If Fnct.BitValue(EnemyStats(EnemyNumber)(9), 7) Then ' Flag for first properties byte
            ' The 3-byte "gives damage" section always starts at offset 10 because nothing comes
            ' before it.
            Dim StartCount = 10
            Dim MyOpt As CheckBox
            For Each MyObj In OProperties_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    ' The Tag selects both the byte and the bit; for example, Tag 13 reads byte
                    ' StartCount + 1, bit 5. Tags 0-23 span the 3 bytes.
                    MyOpt.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(StartCount + (MyOpt.Tag \ 8)), MyOpt.Tag Mod 8)
                End If
            Next
        Else
            Dim MyOpt As CheckBox
            ' Uncheck all checkboxes
            For Each MyObj In OProperties_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    MyOpt.Checked = False
                End If
            Next
        End If

        ' Load takes Damage to
        If Fnct.BitValue(EnemyStats(EnemyNumber)(9), 6) Then ' Flag for first properties byte
            ' The "takes damage" section follows the 3-byte &H80 section only when that section is
            ' present.
            Dim StartCount = 10
            If EnemyStats(EnemyNumber)(9) And &H80 Then StartCount = StartCount + 3
            Dim MyOpt As CheckBox
            For Each MyObj In DProperties_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    MyOpt.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(StartCount + (MyOpt.Tag \ 8)), MyOpt.Tag Mod 8)
                End If
            Next
        Else
            Dim MyOpt As CheckBox
            ' Uncheck all checkboxes
            For Each MyObj In DProperties_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyOpt = DirectCast(MyObj, CheckBox)
                    MyOpt.Checked = False
                End If
            Next
        End If

        ' Load weaknesses
        If Fnct.BitValue(EnemyStats(EnemyNumber)(9), 5) Then ' Flag for weakenesses
            ' The weakness byte comes after the two 3-byte property sections, so for example it
            ' sits at 16 when both are flagged.
            Dim StartCount = 10
            If EnemyStats(EnemyNumber)(9) And &H80 Then StartCount = StartCount + 3
            If EnemyStats(EnemyNumber)(9) And &H40 Then StartCount = StartCount + 3

            Dim MyC As CheckBox
            For Each MyObj In Weakness_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyC = DirectCast(MyObj, CheckBox)
                    MyC.Checked = Fnct.BitValue(EnemyStats(EnemyNumber)(StartCount), MyC.Tag)
                End If
            Next
        Else
            Dim MyC As CheckBox
            For Each MyObj In Weakness_OptionBox.Controls
                If TypeOf MyObj Is CheckBox Then
                    MyC = DirectCast(MyObj, CheckBox)
                    MyC.Checked = False
                End If
            Next
        End If

        ' Load Enemy Size
        If Fnct.BitValue(EnemyGFXCopy(EnemyNumber * 4), 6) Then ' Flag for character graphics
            CharEnemy_Radio.Checked = True
        ElseIf Fnct.BitValue(EnemyGFXCopy(EnemyNumber * 4), 7) Then ' Flag for special graphics
            SpecialGFX_Radio.Checked = True
        Else ' Normal graphics
            NormalEnemy_Radio.Checked = True
        End If
        ' The size index is the low nibble of graphics byte 0; the upper bits hold the
        ' graphics-type flags checked above.
        EnemySize_Combo.SelectedIndex = EnemyGFXCopy(EnemyNumber * 4) Mod &H10
        ' Load Palette used
        Palette_Combo.SelectedIndex = EnemyGFXCopy(EnemyNumber * 4 + 1)
        ' Load Graphics pointer
        GFXPointerDec_Text.Text = Fnct.DecodeNumber(EnemyGFXCopy, EnemyNumber * 4 + 2, 16)
        ' The same 16-bit pointer is shown in both decimal and hexadecimal.
        GFXPointerHex_Text.Text = Hex(Fnct.DecodeNumber(EnemyGFXCopy, EnemyNumber * 4 + 2, 16))

        For MyCount = 0 To 223
            For MyCount2 = 0 To 3
            Next
        Next
    End Sub

    ''' <summary>
    ''' EnemyNumber must be set before UpdateForm runs, because UpdateForm and the name drawing read
    ''' it.
    ''' </summary>
    Private Sub Enemy_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Enemy_List.SelectedIndexChanged
        ' Clearing the selection raises the event with index -1, which would be out of range for
        ' every table.
        If Enemy_List.SelectedIndex = -1 Then Exit Sub
        EnemyNumber = Enemy_List.SelectedIndex
        Name_PictureBox.Refresh()
        UpdateForm()
    End Sub

    ''' <summary>
    ''' Runs when the name box loses focus; the text is first reduced to what the 8-byte name slot
    ''' accepts.
    ''' </summary>
    Private Sub Name_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Name_Text.Leave
        Dim NewName As String = Fnct.VerifyString(Name_Text.Text, 8)
        Name_Text.Text = NewName
        Dim NewNameString(7) As Byte
        NewNameString = Fnct.EncodeName(NewName, 8)
        ' The encoded name overwrites the enemy's 8-byte slot in EnemyNameCopy, which the list
        ' drawing reads.
        Array.Copy(NewNameString, 0, EnemyNameCopy, EnemyNumber * 8, 8)
        ' Replacing the list item keeps its text in step with the edited name.
        Enemy_List.Items(EnemyNumber) = Format(EnemyNumber, "000") & ": " & NewName
        Name_PictureBox.Refresh()
    End Sub

    ''' <summary>
    ''' Owner-draws each list row with game-font glyphs: a three-digit index, a separator glyph,
    ''' then the 8 name bytes.
    ''' </summary>
    Private Sub EnemyList_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Enemy_List.DrawItem
        e.DrawBackground()

        For MyCount = 0 To 2
            ' Each digit is glyph &H80 plus the digit. For index 57 the steps give 57\100 = 0,
            ' 57\10 Mod 10 = 5 and 57 Mod 10 = 7, drawn 8 pixels apart.
            e.Graphics.DrawImage(FF4Font(&H80 + ((e.Index \ (10 ^ (2 - MyCount))) Mod 10)), MyCount * 8, e.Bounds.Y + 4)
        Next
        ' The separator glyph goes at x = 24, and the name starts at x = 40, leaving one blank
        ' cell.
        e.Graphics.DrawImage(FF4Font(&HC8), 3 * 8, e.Bounds.Y + 4)
        If Not JapROM Then
            For MyCount = 0 To 7
                ' In this branch, name bytes index FF4Font directly as glyph numbers.
                e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount)), (MyCount + 5) * 8, e.Bounds.Y + 4)
            Next
        Else
            For MyCount = 0 To 7
                ' In the other branch, codes &H0F to &H41 are drawn as a base glyph plus a mark
                ' glyph (&HC0 or &HC1) drawn 8 pixels higher in the same cell.
                Select Case EnemyNameCopy(e.Index * 8 + MyCount)
                    Case &HF
                        e.Graphics.DrawImage(FF4Font(&HCC), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC0), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18, &H19, &H1A, &H1B, &H1C, &H1D, &H1E
                        ' The offset maps the code to its base glyph; for example, &H12 + &H7F
                        ' gives glyph &H91, and code &H20 in the next case gives &H20 + &H84 =
                        ' &HA4.
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &H7F), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC0), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H1F, &H20, &H21, &H22, &H23
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &H84), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC0), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H24, &H25, &H26, &H27, &H28
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &H7F), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC1), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H29, &H2A, &H2B, &H2C, &H2D, &H2E, &H2F, &H30, &H31, &H32, &H33, &H34, &H35, &H36, &H37
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &HA6), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC0), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H38, &H39, &H3A, &H3B, &H3C
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &HAB), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC0), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case &H3D, &H3E, &H3F, &H40, &H41
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount) + &HA6), (MyCount + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(&HC1), (MyCount + 5) * 8, e.Bounds.Y - 4)
                    Case Else
                        e.Graphics.DrawImage(FF4Font(EnemyNameCopy(e.Index * 8 + MyCount)), (MyCount + 5) * 8, e.Bounds.Y + 4)
                End Select
            Next
        End If
    End Sub

End Class
