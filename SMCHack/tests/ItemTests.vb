''' <summary>
''' Checks the item editors. Names, prices, gear stats and descriptions typed into the boxes must
''' reach their tables after OK, and Cancel leaves the image as it was. Values are limited to what
''' their byte holds. Bits that share a byte with a box but are not shown in it are expected back
''' unchanged.
''' </summary>
Public Class ItemTests
    Private Shared Sub SelectItem(ByVal dlg As Form, ByVal item As Integer)
        Ctl(dlg, "Item_List").SelectedIndex = item
    End Sub

    <Fact>
    Public Sub ItemEditorStoresEachKindOfValueAndMainCopiesTheFiveTablesBack()
        ClearRom()
        OpenFromMain("Open_ItemEditor",
            Sub(dlg)
                SelectItem(dlg, 3)
                Type(dlg, "Name_Text", "Blade")
                Type(dlg, "Value_Text", "350")
                Type(dlg, "AttackBase_Text", "40")
                Ctl(dlg, "Str_Combo").SelectedIndex = 3
                CallPrivate(Ctl(dlg, "Validate_Button"), "OnClick", EventArgs.Empty)
                ' The bonus box filled by Validate is what later lands in byte 7 of the item's
                ' gear record.
                Assert.Equal("130", Ctl(dlg, "AbilityBonus_Text").Text)
                SelectItem(dlg, 175)
                Type(dlg, "DefenseBase_Text", "7")
                SelectItem(dlg, 180)
                Type(dlg, "Byte2_Text", "9")
                SelectItem(dlg, 210)
                Ctl(dlg, "Description_Combo").SelectedIndex = 4
            End Sub)
        Assert.Equal(Fnct.EncodeName("Blade", 9), RomBytes(&H78200 + 3 * 9, 9))
        ' Below 1000 prices are stored in tens, so 350 becomes 35.
        Assert.Equal(35, Main.FF4Rom(&H7A650 + 3))
        ' Gear records are 8 bytes, with the attack base at byte 1 and the ability bonus at byte
        ' 7.
        Assert.Equal(40, Main.FF4Rom(&H79300 + 3 * 8 + 1))
        Assert.Equal(130, Main.FF4Rom(&H79300 + 3 * 8 + 7))
        Assert.Equal(7, Main.FF4Rom(&H79300 + 175 * 8 + 1))
        ' Item 180 is record 180 - 176 = 4 of the 6-byte table at &H79880.
        Assert.Equal(9, Main.FF4Rom(&H79880 + 4 * 6 + 2))
        ' Description bytes start at item 206, so item 210 uses byte 4.
        Assert.Equal(4, Main.FF4Rom(&H7B000 + 210 - 206))
    End Sub

    <Fact>
    Public Sub BoxesRepairTagsLimitBonusesAndKeepTheFlagBitBesideTheDefence()
        ClearRom()
        ' Item 96, defensive gear: 50 percent with the flag bit 7 of byte 2 set.
        Main.FF4Rom(&H79300 + 96 * 8 + 2) = &H80 + 50
        ' Item 180's code byte: code 5 with bit 6 set, which the code box does not show.
        Main.FF4Rom(&H79880 + 4 * 6 + 4) = &H45
        Dim gear() As Byte = Nothing
        OpenFromMain("Open_ItemEditor",
            Sub(dlg)
                gear = Ctl(dlg, "GearStatsCopy")
                SelectItem(dlg, 3)
                Type(dlg, "Name_Text", "@7A@1B")
                Type(dlg, "AbilityBonus_Text", "300")
                SelectItem(dlg, 96)
                Assert.Equal("50", Ctl(dlg, "DefensePerc_Text").Text)
                CallPrivate(Ctl(dlg, "DefensePerc_Text"), "OnLeave", EventArgs.Empty)
                SelectItem(dlg, 180)
            End Sub)
        ' "@7" and "@1" in the name become the raw bytes 7 and 1 between the letters.
        Assert.Equal(New Byte() {7, Fnct.EncodeName("A", 1)(0), 1, Fnct.EncodeName("B", 1)(0)}, RomBytes(&H78200 + 3 * 9, 4))
        ' A bonus of 300 does not fit a byte and is kept as 255.
        Assert.Equal(255, Main.FF4Rom(&H79300 + 3 * 8 + 7))
        ' Leaving the percentage box keeps bit 7, which shares byte 2 with the 50.
        Assert.Equal(&H80 + 50, Main.FF4Rom(&H79300 + 96 * 8 + 2))
        ' Merely selecting item 180 leaves bit 6 of its code byte set.
        Assert.Equal(&H45, Main.FF4Rom(&H79880 + 4 * 6 + 4))
    End Sub

    <Fact>
    Public Sub PriceIsKeptInTensBelow1270AndInThousandsFrom1000()
        ClearRom()
        Dim stored As New List(Of String)
        OpenFromMain("Open_ItemEditor",
            Sub(dlg)
                For Each price As String In {"1265", "1000", "1500", "25000", "200000"}
                    Type(dlg, "Value_Text", price)
                    stored.Add(Ctl(dlg, "Value_Text").Text & "=" & CType(Ctl(dlg, "ItemValueCopy"), Byte())(0))
                Next
            End Sub, "Cancel_Button")
        ' A byte below 128 is the price in tens: 1265 gives 126, read back as 1260. From 1000 the
        ' byte is 128 plus thousands: 129 for both 1000 and 1500, 153 for 25000, and a ceiling of
        ' 255 (127000) for 200000.
        Assert.Equal({"1260=126", "1000=129", "1000=129", "25000=153", "127000=255"}, stored)
    End Sub

    <Fact>
    Public Sub ItemTableEditorStoresMasksPropertiesAndPackedDescriptions()
        ClearRom()
        OpenFromMain("Open_ItemTableEditor",
            Sub(dlg)
                Ctl(dlg, "Equip_List").SelectedIndex = 3
                CallPrivate(Tagged(Ctl(dlg, "Equip_OptionBox"), 9), "OnClick", EventArgs.Empty)
                Ctl(dlg, "Property_list").SelectedIndex = 5
                CallPrivate(Tagged(Ctl(dlg, "Property_OptionBox"), 17), "OnClick", EventArgs.Empty)
                Ctl(dlg, "Description_List").SelectedIndex = 1
                Dim text As TextBox = Ctl(dlg, "Description_Text")
                text.Text = "Hi"
                CallPrivate(text, "OnLeave", EventArgs.Empty)
            End Sub)
        ' Option 9 sets bit 9 of the item's 16-bit equip mask, 200h, stored low byte first.
        Assert.Equal(New Byte() {0, 2}, RomBytes(&H7A750 + 3 * 2, 2))
        ' Property option 17 sets bit 17 of a 3-byte mask, 20000h, giving 0, 0, 2.
        Assert.Equal(New Byte() {0, 0, 2}, RomBytes(&H7A790 + 5 * 3, 3))
        ' 60 descriptions, the second "Hi": one terminator, two letters and a terminator, then 58
        ' more terminators; the rest of the 469 bytes is filled with F0.
        Dim expected(468) As Byte
        Array.Copy(Fnct.EncodeName("Hi", 2), 0, expected, 1, 2)
        For i As Integer = 62 To 468
            expected(i) = &HF0
        Next
        Assert.Equal(expected, RomBytes(&H7B02B, 469))
    End Sub

    <Fact>
    Public Sub DescriptionsStartAfterEachTerminatorAndUndoingOneKeepsTheOthersEdits()
        ClearRom()
        ' Description 0 is "A" padded with two FFh bytes; 1 is "B", 2 is "C".
        Array.Copy(New Byte() {Fnct.EncodeName("A", 1)(0), &HFF, &HFF, 0, Fnct.EncodeName("B", 1)(0), 0,
                               Fnct.EncodeName("C", 1)(0), 0}, 0, Main.FF4Rom, &H7B02B, 8)
        Dim shown As New List(Of String)
        OpenFromMain("Open_ItemTableEditor",
            Sub(dlg)
                Dim list As ListBox = Ctl(dlg, "Description_List")
                Ctl(dlg, "ItemTable_TabControl").SelectedIndex = 2
                ' Description 0 runs to its 0 terminator, FFh padding included, so entry 1 is "B".
                shown.Add(list.Items(1))
                list.SelectedIndex = 1
                Type(dlg, "Description_Text", "X")
                list.SelectedIndex = 2
                Type(dlg, "Description_Text", "Y")
                ' Undo restores only the selected entry 2, so entry 1 keeps "X".
                CallPrivate(Ctl(dlg, "UndoEntry_Button"), "OnClick", EventArgs.Empty)
                shown.Add(list.Items(1))
                shown.Add(list.Items(2))
                shown.Add(Ctl(dlg, "Description_Text").Text)
            End Sub, "Cancel_Button")
        Assert.Equal({"01: B", "01: X", "02: C", "C"}, shown)
        ' The Item Editor lists the same descriptions from the image.
        OpenFromMain("Open_ItemEditor", Sub(dlg) shown.Add(Ctl(dlg, "Description_Combo").Items(1)), "Cancel_Button")
        Assert.Equal("01: B", shown(4))
    End Sub
End Class
