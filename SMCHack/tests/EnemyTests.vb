''' <summary>
''' Checks the enemy editors by driving their controls, then reading the image after OK closes the
''' dialog, or reading the dialog's lists before Cancel closes it. Enemy records follow a table of
''' 224 two-byte pointers and change length as property blocks are ticked, so the records are
''' repacked and the pointers shift. Names, gold, experience and graphics settings sit in separate
''' tables indexed by enemy. Attack scripts pair a condition set with an attack sequence, and
''' sequences are FFh-terminated runs counted from &amp;H76B00.
''' </summary>
Public Class EnemyTests
    ''' <summary>
    ''' Clicks the option box's child whose Tag equals tag, as a user ticking that option would.
    ''' </summary>
    Private Shared Sub Tick(ByVal dlg As Form, ByVal optionBox As String, ByVal tag As Integer)
        CallPrivate(Tagged(Ctl(dlg, optionBox), tag), "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub EnemyEditorRepacksTheEditedRecordsAndMainCopiesTheFiveTablesBack()
        ClearRom()
        OpenFromMain("Open_EnemyEditor",
            Sub(dlg)
                Dim records()() As Byte = Ctl(dlg, "EnemyStats")
                Ctl(dlg, "Enemy_List").SelectedIndex = 2
                Type(dlg, "Name_Text", "Imp")
                Type(dlg, "Level_Text", "12")
                Ctl(dlg, "Boss_Check").Checked = True
                Type(dlg, "HP_Text", "1000")
                Type(dlg, "GP_Text", "300")
                Type(dlg, "XP_Text", "500")
                Ctl(dlg, "Palette_Combo").SelectedIndex = 9
                ' A pointer of 8000h or more keeps its value when its hex box is left.
                Type(dlg, "GFXPointerDec_Text", "40000")
                CallPrivate(Ctl(dlg, "GFXPointerHex_Text"), "OnLeave", EventArgs.Empty)
                ' Takes damage from blindness: a 3-byte block after byte 9, flag 64.
                Tick(dlg, "DProperties_OptionBox", 9)
                ' The blindness block adds 3 bytes to the empty 10-byte record.
                Assert.Equal(13, records(2).Length)
                ' An attack block (flag 128) goes in front of it, and goes again when unticked.
                Tick(dlg, "OProperties_OptionBox", 0)
                ' Byte 9 now holds both flags, 128 + 64 = 192, and the attack block 1, 0, 0 comes
                ' before the blindness block 0, 2, 0, making a 16-byte record.
                Assert.Equal(New Byte() {128 + 64, 1, 0, 0, 0, 2, 0}, records(2).Skip(9).ToArray())
                Tick(dlg, "OProperties_OptionBox", 0)
            End Sub)
        ' Records follow the 224 pointers: enemies 0 and 1 take 10 bytes each, enemy 2 takes 13.
        Assert.Equal(New Byte() {&H60 + 20, &HA8, &H60 + 33, &HA8}, RomBytes(&H728A0 + 2 * 2, 4))
        ' Byte 0 is 140 = 128 + 12, level 12 with the boss box ticked. Bytes 1 and 2 are 1000 low
        ' byte first (3 * 256 + 232). After the attack block is unticked, byte 9 keeps only 64.
        Assert.Equal(New Byte() {140, 232, 3, 0, 0, 0, 0, 0, 0, 64, 0, 2, 0}, RomBytes(&H728A0 + 448 + 20, 13))
        Assert.Equal(Fnct.EncodeName("Imp", 8), RomBytes(&H71A00 + 2 * 8, 8))
        ' Gold 300 = 1 * 256 + 44 and experience 500 = 1 * 256 + 244, two bytes per enemy.
        Assert.Equal(New Byte() {44, 1}, RomBytes(&H72200 + 2 * 2, 2))
        Assert.Equal(New Byte() {244, 1}, RomBytes(&H723C0 + 2 * 2, 2))
        ' Graphics records are 4 bytes per enemy: the palette index is byte 1 and the pointer
        ' 40000 = 9C40h fills bytes 2 and 3, low byte first.
        Assert.Equal(9, Main.FF4Rom(&H7CC00 + 2 * 4 + 1))
        Assert.Equal(New Byte() {&H40, &H9C}, RomBytes(&H7CC00 + 2 * 4 + 2, 2))
    End Sub

    <Fact>
    Public Sub AttackScriptListNamesEachCodeAndEndsWithItsSequence()
        ClearRom()
        ' Moon script 0: condition set 0 ("Always") with attack sequence 0, which is spell 50,
        ' then End of Turn, then the end. Sequence 1 (spell 3) follows.
        Main.FF4Rom(&H738C1) = 0
        Main.FF4Rom(&H738C2) = &HFF
        Main.FF4Rom(&H76801) = &HFF
        Array.Copy(New Byte() {&HFF, &HFF, &HFF, &HFF}, 0, Main.FF4Rom, &H76900, 4)
        ' Sequence 0 is spell 50, then FEh (End of Turn), then its FFh end; sequence 1 begins
        ' right after, with spell 3.
        Array.Copy(New Byte() {50, &HFE, &HFF, 3, &HFF}, 0, Main.FF4Rom, &H76B00, 5)
        Array.Copy(Fnct.EncodeName("Fifty", 6), 0, Main.FF4Rom, &H78B00 + 50 * 6, 6)
        Dim shown As New List(Of String)
        OpenFromMain("Open_EnemyEditor",
            Sub(dlg)
                Ctl(dlg, "Moon_Check").Checked = True
                For Each line As Object In Ctl(dlg, "AttSeq_List").Items
                    shown.Add(line)
                Next
            End Sub, "Cancel_Button")
        ' Only sequence 0 is listed, indented three spaces under its condition; the spell name
        ' comes from the 6-byte slot at &H78B00 + 50 * 6.
        Assert.Equal({"Always", "   Fifty", "   End of Turn"}, shown)
    End Sub

    <Fact>
    Public Sub MoonBoxSwitchesTheAttackScriptList()
        ClearRom()
        ' Moon script 0 is condition set 1 with attack sequence 2; the normal script 0 is empty.
        Main.FF4Rom(&H738C0) = 1
        Main.FF4Rom(&H738C1) = 2
        Main.FF4Rom(&H738C2) = &HFF
        Main.FF4Rom(&H76800) = &HFF
        Main.FF4Rom(&H76802) = &HFF
        Main.FF4Rom(&H76B00) = &HFF
        Main.FF4Rom(&H76B01) = &HFF
        ' Sequences 0 and 1 are each a lone FFh, so sequence 2 starts at the third byte.
        Main.FF4Rom(&H76B02) = 5
        Main.FF4Rom(&H76B03) = &HFF
        Dim counts As New List(Of Integer)
        OpenFromMain("Open_EnemyEditor",
            Sub(dlg)
                Dim scripts As ListBox = Ctl(dlg, "AttSeq_List")
                counts.Add(scripts.Items.Count)
                Ctl(dlg, "Moon_Check").Checked = True
                counts.Add(scripts.Items.Count)
                Ctl(dlg, "Moon_Check").Checked = False
                counts.Add(scripts.Items.Count)
            End Sub, "Cancel_Button")
        ' The normal script lists nothing, the moon script shows a condition and one spell, and
        ' unticking brings back the normal list.
        Assert.Equal({0, 2, 0}, counts)
    End Sub

    <Fact>
    Public Sub EnemyTableEditorStoresAbilitiesSpeedsAndDropsThatMainCopiesBack()
        ClearRom()
        OpenFromMain("Open_EnemyTableEditor",
            Sub(dlg)
                Ctl(dlg, "CombatAbilities_List").SelectedIndex = 5
                Type(dlg, "Multiplier_Text", "3")
                Type(dlg, "Base_Text", "40")
                Type(dlg, "Percentage_Text", "150")
                Ctl(dlg, "SpeedRange_List").SelectedIndex = 10
                Type(dlg, "LowerLimit_Text", "7")
                Type(dlg, "UpperLimit_Text", "9")
                Ctl(dlg, "ItemsDropped_List").SelectedIndex = 3
                Dim item As ComboBox = Ctl(dlg, "Item3_Combo")
                item.SelectedIndex = 77
                CallPrivate(dlg, "Item_Changed", item, EventArgs.Empty)
            End Sub)
        ' Combat ability 5 is three bytes: the multiplier, then 100 where 150 was typed as the
        ' percentage, then the base.
        Assert.Equal(New Byte() {3, 100, 40}, RomBytes(&H72580 + 5 * 3, 3))
        Assert.Equal(New Byte() {7, 9}, RomBytes(&H72820 + 10 * 2, 2))
        ' Drop set 3 has four one-byte slots; the third combo fills the third.
        Assert.Equal(New Byte() {0, 0, 77, 0}, RomBytes(&H72100 + 3 * 4, 4))
    End Sub
End Class
