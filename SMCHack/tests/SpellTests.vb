''' <summary>
''' Checks the spell editors. Names and stats typed into the boxes must reach their tables after OK.
''' Flag bits that share a byte with a box are kept or set as boxes and checks change. The palette
''' grid maps a click to a colour whose components are stored in the image.
''' </summary>
Public Class SpellTests
    <Fact>
    Public Sub SpellEditorStoresNamesStatsAndVisualsAndMainCopiesTheFourTablesBack()
        ClearRom()
        OpenFromMain("Open_SpellEditor",
            Sub(dlg)
                Ctl(dlg, "Spell_List").SelectedIndex = 100
                Type(dlg, "Name_Text", "Blaze")
                Ctl(dlg, "Spell_List").SelectedIndex = 5
                Type(dlg, "Name_Text", "Fire2")
                Type(dlg, "CastingTime_Text", "3")
                Type(dlg, "MPCost_Text", "20")
                Ctl(dlg, "SpellPalette_Combo").SelectedIndex = 7
                Type(dlg, "VisualData2_Text", "33")
            End Sub)
        ' Spells from 72 on have 8-byte names at &H78CB0, so spell 100 is slot 28; lower spells
        ' use the 6-byte names at &H78B00.
        Assert.Equal(Fnct.EncodeName("Blaze", 8), RomBytes(&H78CB0 + (100 - 72) * 8, 8))
        Assert.Equal(Fnct.EncodeName("Fire2", 6), RomBytes(&H78B00 + 5 * 6, 6))
        ' Stat records are 6 bytes, with the casting time at byte 0 and the MP cost at byte 5.
        Assert.Equal(New Byte() {3, 0, 0, 0, 0, 20}, RomBytes(&H799A0 + 5 * 6, 6))
        ' Visual records are 4 bytes and spell 5 uses record 4: the palette is byte 0 and the
        ' typed visual value byte 2.
        Assert.Equal(New Byte() {7, 0, 33, 0}, RomBytes(&H7A250 + 4 * 4, 4))
    End Sub

    <Fact>
    Public Sub BoxesKeepTheFlagBitsThatShareTheirByte()
        ClearRom()
        ' Spell 0's code byte: code 5 with bit 6 set, which the code box does not show.
        Main.FF4Rom(&H799A0 + 4) = &H45
        Dim stored As New List(Of Byte)
        OpenFromMain("Open_SpellEditor",
            Sub(dlg)
                Dim stats() As Byte = Ctl(dlg, "SpellStatsCopy")
                stored.Add(stats(4))
                Type(dlg, "MPCost_Text", "20")
                Ctl(dlg, "IgnoreWalls_Check").Checked = True
                stored.Add(stats(5))
                Type(dlg, "MPCost_Text", "200")
                stored.Add(stats(5))
                Ctl(dlg, "IgnoreWalls_Check").Checked = False
                stored.Add(stats(5))
            End Sub, "Cancel_Button")
        ' The code byte keeps its hidden bit, and the check is bit 7 of the MP byte (128 + 20 =
        ' 148). MP 200 is limited to 127, giving 255 with the bit; unticking leaves 127.
        Assert.Equal(New Byte() {&H45, 148, 255, 127}, stored)
    End Sub

    <Fact>
    Public Sub SpellTableEditorPicksAColourByItsPlaceInTheGridAndStoresItsComponents()
        ClearRom()
        ' Palettes hold 8 two-byte colours, so palette 2's colour 6 is at &H74D00 + 32 + 12.
        Fnct.PutColor(Main.FF4Rom, &H74D00 + 2 * 16 + 6 * 2, 0, 0, 248)
        OpenFromMain("Open_SpellTableEditor",
            Sub(dlg)
                Ctl(dlg, "Palette_List").SelectedIndex = 2
                ' Row 1, column 2 of the 4 by 2 grid of 56-pixel cells: colour 6.
                CallPrivate(dlg, "Color_Changed", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 120, 70, 0))
                Assert.Equal("248", Ctl(dlg, "Blue_Text").Text)
                Using view As New Bitmap(224, 112), g As Graphics = Graphics.FromImage(view)
                    CallPrivate(dlg, "PaintPalette", Nothing, New PaintEventArgs(g, New Rectangle(0, 0, 224, 112)))
                    Assert.Equal(Color.FromArgb(0, 0, 248).ToArgb(), view.GetPixel(2 * 56 + 28, 56 + 28).ToArgb())
                End Using
                Type(dlg, "Red_Text", "203")
            End Sub)
        ' The 203 typed as red is stored as 200, as components go in steps of 8.
        Assert.Equal(Fnct.GetColor(Main.FF4Rom, &H74D00 + 2 * 16 + 6 * 2), Color.FromArgb(200, 0, 248))
    End Sub
End Class
