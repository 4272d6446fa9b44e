' Fills the item editor's lists and labels from FF4Rom, shows the selected item's fields, and
' writes edits back into the working byte arrays. FillLists builds the lists and labels; choosing
' an entry in Item_List sets ItemNumber, shows the panels for its number range and calls
' UpdateForm, which reads that item's bytes from ItemNameCopy, ItemValueCopy, GearStatsCopy,
' ItemStatsCopy and ItemDescIndexCopy. The change handlers write each edited field back into the
' same arrays at offsets derived from ItemNumber: items 0 to 175 use eight bytes each in
' GearStatsCopy, and items 176 to 221 use six bytes each in ItemStatsCopy. ItemNumber must be set
' before any handler writes, since every write is indexed by it.
Option Strict Off
Option Explicit On
Imports OptionBox
Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form
#Region "Form Load/Unload & Copy"
    Private Sub FillLists()
        ' The list, the name picture box and the effect combo all take the same colour, read from
        ' FF4Rom by GetColor.
        Item_List.BackColor = GetColor(FF4Rom, 428498, 255)

        Name_PictureBox.BackColor = GetColor(FF4Rom, 428498, 255)
        EffectType_Combo.BackColor = GetColor(FF4Rom, 428498, 255)

        Dim I As Integer, K As Integer, cntrl As Control, box As CheckBox, name As String, propertyBox As CheckBox, Index As Integer
        Item_List.Items.Clear()
        For I = 0 To 255
            ' Names come from ItemNameCopy, nine bytes per item, so the list shows the working
            ' copy that Name_Changed edits rather than the bytes in FF4Rom.
            Item_List.Items.Add(Format(I, "000") & ": " & DecodeName(ItemNameCopy, I * 9, 9))
        Next I

        ' Indexes 0 to 71 use six-byte names and 72 to 175 use eight-byte names from a second
        ' table, so the combo index equals the effect byte stored at GearStatsCopy offset +3.
        EffectType_Combo.Items.Clear()
        For I = 0 To 71
            EffectType_Combo.Items.Add(Format(I, "000") & ": " & DecodeName(FF4Rom, 494336 + (I * 6), 6))
        Next I
        For I = 0 To 103
            EffectType_Combo.Items.Add(Format(I + 72, "000") & ": " & DecodeName(FF4Rom, 494768 + (I * 8), 8))
        Next I

        Equip_Combo.Items.Clear()
        ' Each of the 32 entries is two bytes holding 16 flags, drawn as X for a set bit and - for
        ' a clear one; for K = 9 the bit read is byte +1, bit 1.
        For I = 0 To 31
            name = ""
            For K = 0 To 15
                name = name & IIf(BitValue(FF4Rom(501584 + (I * 2) + K \ 8), (K Mod 8)) = 1, "X", "-")
            Next K
            Equip_Combo.Items.Add(Format(I, "00") & ": " & name)
        Next I

        For Each cntrl In Equip_OptionBox.Controls
            If TypeOf cntrl Is CheckBox Then
                box = CType(cntrl, CheckBox)

                ' Tags 0 to 13 take seven-byte names; tags 14 and 15 take six-byte names wrapped
                ' in parentheses, read at entries 12 and 13 of the table at 502032. Boxes with any
                ' other tag keep their text.
                Select Case box.Tag
                    Case 0 To 13
                        box.Text = DecodeName(FF4Rom, 502116 + (box.Tag * 7), 7)

                    Case 14, 15
                        box.Text = "( " & DecodeName(FF4Rom, 502032 + ((box.Tag - 2) * 6), 6) & " )"

                End Select
            End If
        Next cntrl

        For Each cntrl In Properties_OptionBox.Controls
            If TypeOf cntrl Is CheckBox Then
                propertyBox = CType(cntrl, CheckBox)
                ' Boxes tagged below 8 keep their designer text.
                If propertyBox.Tag >= 8 Then
                    ' Each group of eight tags reads its 16-bit entries in reverse order: tag 8
                    ' gives entry 7 (offset +14), tag 15 entry 0, tag 16 entry 15 (offset +30) and
                    ' tag 23 entry 8. The value read is then used as an offset added to 459264 for
                    ' the label text.
                    Index = DecodeNumber(FF4Rom, 505344 + ((15 - propertyBox.Tag) + (((propertyBox.Tag - 8) \ 8) * 16)) * 2, 16)
                    propertyBox.Text = DecodeName(FF4Rom, 459264 + Index, False)
                End If
            End If
        Next cntrl

        Properties_Combo.Items.Clear()
        ' Each of the 128 entries is three bytes, shown as two-digit hex, so UpdateForm can select
        ' one with a seven-bit index.
        For I = 0 To 127
            Dim temp As String
            temp = Format(I, "000") & ": "
            temp &= ToHex(DecodeNumber(FF4Rom, 501648 + (I * 3), 8), 2) & " "
            temp &= ToHex(DecodeNumber(FF4Rom, 501648 + (I * 3) + 1, 8), 2) & " "
            temp &= ToHex(DecodeNumber(FF4Rom, 501648 + (I * 3) + 2, 8), 2)
            Properties_Combo.Items.Add(temp)
        Next I

        Description_Combo.Items.Clear()
        Dim start As Integer = 503851
        For I = 0 To 59
            name = DecodeName(FF4Rom, start, False)

            Description_Combo.Items.Add(Format(I, "00") & ": " & name)
            ' The strings are packed back to back, each ended by one 00h byte. As in GetDescription,
            ' the next one starts after that byte: trailing FFh bytes and "@nnn" tags make the
            ' text and byte lengths differ.
            start = Array.IndexOf(FF4Rom, CByte(0), start) + 1
        Next I
    End Sub
#End Region
#Region "Form Update"
    ''' <summary>
    ''' Loads every field for ItemNumber from the working arrays. Setting Checked or SelectedIndex
    ''' here can raise the matching change handlers, which write back the value just read.
    ''' </summary>
    Private Sub UpdateForm()
        Dim Index As Integer, Box As Control, CheckBox As CheckBox, RadioArray() As RadioButton
        Name_Text.Text = DecodeName(ItemNameCopy, ItemNumber * 9, 9)

        ' The low seven bits are a count and bit 7 picks the unit: a byte of 133 has bit 7 set and
        ' a count of 5, so it shows 5000; a byte of 5 shows 50.
        Index = DecodeNumber(ItemValueCopy, ItemNumber, 7)
        If BitValue(ItemValueCopy(ItemNumber), 7) <> 0 Then
            Value_Text.Text = CStr(Index * 1000)
        Else
            Value_Text.Text = CStr(Index * 10)
        End If

        Select Case ItemNumber
            Case 0 To 95
                ' Weapon records: byte 1 is attack, byte 2 holds the percentage in its low seven
                ' bits with the can-be-used flag in bit 7, and byte 3 is the effect type index.
                AttackBase_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 1, 8))
                AttackPerc_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 2, 7))
                CanBeUsed_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 2), 7) <> 0
                EffectType_Combo.SelectedIndex = CInt(CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 3, 8)))

                OTwoHanded_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 6), 5) <> 0
                OShieldPlus_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 4), 7) <> 0
                OArrowsPlus_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 6), 6) <> 0
                OBowsPlus_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 6), 7) <> 0

                ' Each checkbox in Byte0_OptionBox shows the bit of byte 0 given by its Tag.
                For Each Box In Byte0_OptionBox.Controls
                    If TypeOf Box Is CheckBox Then
                        CheckBox = CType(Box, CheckBox)
                        CheckBox.Checked = BitValue(GearStatsCopy(ItemNumber * 8), CheckBox.Tag) <> 0
                    End If
                Next Box

                ' Properties_OptionBox, RacialProp_OptionBox and the two element checkboxes are
                ' shared by weapons and armour, so their captions are rewritten for each range.
                Elem6_Check.Text = "Drain"
                Elem7_Check.Text = "?"
                Properties_OptionBox.Text = "Elemental and Status Attacks"
                RacialProp_OptionBox.Text = "Dmg x4 vs"
            Case 96 To 175
                ' Armour records reuse the eight-byte layout, but byte 0 holds the magic defence
                ' percentage in its low seven bits and the metallic flag in bit 7.
                DefenseBase_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 1, 8))
                DefensePerc_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 2, 7))
                MagDefBase_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 3, 8))
                MagDefPerc_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8, 7))

                DMetallic_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8), 7) <> 0
                DShieldPlus_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 4), 7) <> 0
                DArrowsPlus_check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 6), 6) <> 0
                DBowsPlus_Check.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 6), 7) <> 0

                Elem6_Check.Text = "Absorbs"
                Elem7_Check.Text = "Immune"
                Properties_OptionBox.Text = "Dmg /2 (Elem) and Status Immunities"
                RacialProp_OptionBox.Text = "Dmg /4 from"
            Case 176 To 221
                ' The value read selects one of eight radio buttons by position, so it must lie
                ' between 0 and 7.
                ReDim RadioArray(7)
                RadioArray(0) = Target0_Check
                RadioArray(1) = Target1_Check
                RadioArray(2) = Target2_Check
                RadioArray(3) = Target3_Check
                RadioArray(4) = Target4_Check
                RadioArray(5) = Target5_Check
                RadioArray(6) = Target6_Check
                RadioArray(7) = Target7_Check

                RadioArray(DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6, 5, 3)).Checked = True

                ' Effect indexes up to 53 select the combo entry directly; higher ones are shifted
                ' down by 72, so 100 selects entry 28.
                Index = DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6 + 3, 7)
                If Index <= 53 Then
                    Effect_Combo.SelectedIndex = Index
                Else
                    Effect_Combo.SelectedIndex = Index - 72
                End If
                ' Mod 64 drops bit 6 of the seven-bit value; bit 7 of the same byte is shown
                ' separately by HitAnim_Check.
                Code_Combo.SelectedIndex = DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6 + 4, 7) Mod 64
                Byte2_Text.Text = CStr(DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6 + 2, 8))

                Byte3b7_Check.Checked = BitValue(ItemStatsCopy((ItemNumber - 176) * 6 + 3), 7) <> 0
                HitAnim_Check.Checked = BitValue(ItemStatsCopy((ItemNumber - 176) * 6 + 4), 7) <> 0
                IgnoreWalls_Check.Checked = BitValue(ItemStatsCopy((ItemNumber - 176) * 6 + 5), 7) <> 0

                Byte1_Text.Text = CStr(DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6 + 1, 8))
                ' The effect number decides how Byte1 is labelled. For the power effects it is
                ' scaled by four, so a Byte1 of 25 shows Base = 100; for the effects in the second
                ' case it is hidden and displayed as 0.
                Select Case DecodeNumber(ItemStatsCopy, (ItemNumber - 176) * 6 + 3, 7)
                    Case 0, 1, 2, 3, 4, 5, 21, 23
                        Byte1_Text.Visible = True
                        Byte1_Label.Text = "Power"
                        Byte1Expl_Label.Text = "Base = " & CStr(CInt(Val(Byte1_Text.Text)) * 4)
                    Case 6, 10, 11, 18, 22
                        Byte1_Text.Text = "0"
                        Byte1_Text.Visible = False
                        Byte1_Label.Text = ""
                        Byte1Expl_Label.Text = ""
                    Case 15 'Change Speed
                        Byte1_Text.Visible = True
                        Byte1_Label.Text = "Speed Modifier"
                        Byte1Expl_Label.Text = ""
                    Case 20 'absorb hp
                        Byte1_Text.Visible = True
                        Byte1_Label.Text = "Base =  1 /"
                        Byte1Expl_Label.Text = "of caster's HP"
                    Case 30 'death
                        Byte1_Text.Visible = True
                        Byte1_Label.Text = "DMG =  1 /"
                        Byte1Expl_Label.Text = "of target's HP"
                    Case Else
                        Byte1_Text.Visible = True
                        Byte1_Label.Text = "?  (Byte1)"
                        Byte1Expl_Label.Text = ""
                End Select

            ' Items 222 to 255 have no record in these arrays, so only their name and value are
            ' loaded.
            Case 222 To 255
        End Select

        Select Case ItemNumber
            Case 0 To 175
                ' Runs for weapons and armour alike, because byte 7 and bytes 4 to 6 sit at the
                ' same place in both layouts.
                AbilityBonus_Text.Text = CStr(DecodeNumber(GearStatsCopy, ItemNumber * 8 + 7, 8))
                ' Called directly so its handling runs on the value just loaded, which a Leave
                ' event would not do.
                AbilityBonus_Changed(Nothing, Nothing)

                For Each Box In Properties_OptionBox.Controls
                    If TypeOf Box Is CheckBox Then
                        CheckBox = CType(Box, CheckBox)
                        If CheckBox.Tag >= 8 Then
                            ' Same label formula as in FillLists; a change to one must be made to
                            ' the other.
                            Index = DecodeNumber(FF4Rom, 505344 + ((15 - CheckBox.Tag) + (((CheckBox.Tag - 8) \ 8) * 16)) * 2, 16)
                            CheckBox.Text = DecodeName(FF4Rom, 459264 + Index, False)
                        End If
                    End If
                Next Box

                ' The low five bits of byte 6 pick one of the 32 equip entries; bits 5 to 7 are
                ' the two-handed, arrows and bows flags.
                Equip_Combo.SelectedIndex = DecodeNumber(GearStatsCopy, ItemNumber * 8 + 6, 5)
                ' Mod 128 removes the shield-plus flag in bit 7, leaving an index into the 128
                ' property entries.
                Properties_Combo.SelectedIndex = DecodeNumber(GearStatsCopy, ItemNumber * 8 + 4, 8) Mod 128

                For Each Box In RacialProp_OptionBox.Controls
                    If TypeOf Box Is CheckBox Then
                        CheckBox = CType(Box, CheckBox)
                        CheckBox.Checked = BitValue(GearStatsCopy(ItemNumber * 8 + 5), CheckBox.Tag) <> 0
                    End If
                Next Box
            Case 206 To 234
                ' Items 206 to 234 map to slots 0 to 28 of ItemDescIndexCopy, whose value is the
                ' description number.
                Description_Combo.SelectedIndex = ItemDescIndexCopy(ItemNumber - 206)
        End Select

    End Sub
#End Region
#Region "Updating Form"
    Private Sub Item_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Item_List.SelectedIndexChanged 'CHANGES SELECTED ITEM...
        ' SelectedIndex is -1 when nothing is selected, for example while the list is cleared and
        ' refilled, so nothing is loaded then.
        If Item_List.SelectedIndex <> -1 Then
            ItemNumber = Item_List.SelectedIndex
            Name_PictureBox.Refresh()
            Select Case ItemNumber
                Case 0 To 95
                    OffensiveGear_Panel.Visible = True
                    DefensiveGear_Panel.Visible = False
                    Properties_Panel.Visible = True
                    CombatEffect_Panel.Visible = True
                    ItemSpecs_Panel.Visible = False
                    ItemEffect_Panel.Visible = False
                Case 96 To 175
                    OffensiveGear_Panel.Visible = False
                    DefensiveGear_Panel.Visible = True
                    Properties_Panel.Visible = True
                    CombatEffect_Panel.Visible = True
                    ItemSpecs_Panel.Visible = False
                    ItemEffect_Panel.Visible = False
                Case 176 To 221
                    OffensiveGear_Panel.Visible = False
                    DefensiveGear_Panel.Visible = False
                    Properties_Panel.Visible = False
                    CombatEffect_Panel.Visible = False
                    ItemSpecs_Panel.Visible = True
                    ItemEffect_Panel.Visible = True
                Case 222 To 255
                    OffensiveGear_Panel.Visible = False
                    DefensiveGear_Panel.Visible = False
                    Properties_Panel.Visible = False
                    CombatEffect_Panel.Visible = False
                    ItemSpecs_Panel.Visible = False
                    ItemEffect_Panel.Visible = False
            End Select
            ' The description range 206 to 234 cuts across the 176 to 221 and 222 to 255 ranges,
            ' so its panel is set in a separate check.
            Select Case ItemNumber
                Case 206 To 234
                    Description_Panel.Visible = True
                Case Else
                    Description_Panel.Visible = False
            End Select

            ' Panels are switched before UpdateForm, which fills only the fields for this item's
            ' range.
            UpdateForm()
        End If
    End Sub
    Private Sub Name_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Name_Text.Leave
        Dim Temp As String
        ' The name is trimmed to nine characters and put back in the box, so the field shows
        ' exactly what is encoded.
        Temp = VerifyString(Name_Text.Text, 9)
        Name_Text.Text = Temp
        Dim NameArray(8) As Byte
        NameArray = EncodeName(Temp, 9)

        Array.Copy(NameArray, 0, ItemNameCopy, (ItemNumber * 9), 9)
        ' The list entry is rebuilt from the encoded bytes, so it shows the name as stored rather
        ' than as typed.
        Item_List.Items.Item(ItemNumber) = Format(ItemNumber, "000") & ": " & DecodeName(ItemNameCopy, ItemNumber * 9, 9)

        Name_PictureBox.Refresh()
    End Sub
#End Region
#Region "Byte 0 to 31"
    Private Sub Value_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles Value_Text.Leave
        Value_Text.Text = CStr(VerifyNumber(Value_Text.Text, 127000))
        ' 1000 is stored as 129, a count of one in thousands. Below 1270 the value is rounded down
        ' to tens, so 1265 becomes 1260 and stores 126; above that it is rounded down to thousands
        ' with bit 7 set, so 45300 becomes 45000 and stores 173, and the maximum 127000 stores
        ' 255.
        If Val(Value_Text.Text) = 1000 Then
            ItemValueCopy(ItemNumber) = 129
        ElseIf Val(Value_Text.Text) < 1270 Then
            Value_Text.Text = CStr((Val(Value_Text.Text) \ 10) * 10)
            ItemValueCopy(ItemNumber) = Val(Value_Text.Text) \ 10
        Else
            Value_Text.Text = CStr((Val(Value_Text.Text) \ 1000) * 1000)
            ItemValueCopy(ItemNumber) = CByte(Val(Value_Text.Text) \ 1000) + 128
        End If
    End Sub
    Private Sub AttackBase_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles AttackBase_Text.Leave
        AttackBase_Text.Text = CStr(VerifyNumber(AttackBase_Text.Text, 255))
        GearStatsCopy(ItemNumber * 8 + 1) = CByte(Val(AttackBase_Text.Text))
    End Sub
    Private Sub AttackPerc_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles AttackPerc_Text.Leave
        AttackPerc_Text.Text = CStr(VerifyNumber(AttackPerc_Text.Text, 100))
        ' The percentage is at most 100 and fits in seven bits; And 128 keeps the can-be-used flag
        ' already in bit 7.
        GearStatsCopy(ItemNumber * 8 + 2) = CByte(Val(AttackPerc_Text.Text)) + (GearStatsCopy(ItemNumber * 8 + 2) And 128)
    End Sub
    Private Sub DefenseBase_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles DefenseBase_Text.Leave
        DefenseBase_Text.Text = CStr(VerifyNumber(DefenseBase_Text.Text, 255))
        GearStatsCopy(ItemNumber * 8 + 1) = CByte(Val(DefenseBase_Text.Text))
    End Sub
    Private Sub DefensePerc_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles DefensePerc_Text.Leave
        DefensePerc_Text.Text = CStr(VerifyNumber(DefensePerc_Text.Text, 100))
        GearStatsCopy(ItemNumber * 8 + 2) = CByte(Val(DefensePerc_Text.Text)) + (GearStatsCopy(ItemNumber * 8 + 2) And 128)
    End Sub
    Private Sub MagDefBase_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles MagDefBase_Text.Leave
        MagDefBase_Text.Text = CStr(VerifyNumber(MagDefBase_Text.Text, 255))
        GearStatsCopy(ItemNumber * 8 + 3) = CByte(Val(MagDefBase_Text.Text))
    End Sub
    Private Sub MagDefPerc_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles MagDefPerc_Text.Leave
        MagDefPerc_Text.Text = CStr(VerifyNumber(MagDefPerc_Text.Text, 100))
        ' Byte 0 of an armour record holds this percentage together with the metallic flag, so bit
        ' 7 is rebuilt from DMetallic_Check instead of being read from the array.
        GearStatsCopy(ItemNumber * 8) = CByte(Val(MagDefPerc_Text.Text)) + IIf(DMetallic_Check.Checked, 128, 0)
    End Sub

    Private Sub CanBeUsed_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles CanBeUsed_Check.CheckedChanged
        EffectType_Combo.Enabled = CanBeUsed_Check.Checked
        ' Mod 128 keeps the attack percentage in the low seven bits while bit 7 is replaced by the
        ' checkbox state.
        GearStatsCopy(ItemNumber * 8 + 2) = (GearStatsCopy(ItemNumber * 8 + 2) Mod 128) + IIf(CanBeUsed_Check.Checked, 128, 0)
    End Sub
    Private Sub EffectType_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles EffectType_Combo.SelectedIndexChanged
        GearStatsCopy(ItemNumber * 8 + 3) = CByte(EffectType_Combo.SelectedIndex)
    End Sub

    Private Sub OTwoHanded_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles OTwoHanded_Check.CheckedChanged
        Dim Box As CheckBox = CType(sender, CheckBox)
        ' 223 clears only bit 5, the two-handed flag, leaving the equip index and the other flags
        ' of byte 6.
        GearStatsCopy(ItemNumber * 8 + 6) = (GearStatsCopy(ItemNumber * 8 + 6) And 223) + IIf(Box.Checked, 32, 0)
    End Sub
    ''' <summary>
    ''' Weapon and armour checkboxes share this handler because both layouts keep this flag in bit 7
    ''' of byte 4.
    ''' </summary>
    Private Sub OShieldPlus_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles OShieldPlus_Check.CheckedChanged, DShieldPlus_Check.CheckedChanged
        Dim Box As CheckBox = CType(sender, CheckBox)
        GearStatsCopy(ItemNumber * 8 + 4) = (GearStatsCopy(ItemNumber * 8 + 4) And 127) + IIf(Box.Checked, 128, 0)
    End Sub
    Private Sub OArrowsPlus_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles OArrowsPlus_Check.CheckedChanged, DArrowsPlus_check.CheckedChanged
        Dim Box As CheckBox = CType(sender, CheckBox)
        ' 191 clears only bit 6 of byte 6 before the arrows flag is set again from the checkbox
        ' that raised the event.
        GearStatsCopy(ItemNumber * 8 + 6) = (GearStatsCopy(ItemNumber * 8 + 6) And 191) + IIf(Box.Checked, 64, 0)
    End Sub
    Private Sub OBowsPlus_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles OBowsPlus_Check.CheckedChanged, DBowsPlus_Check.CheckedChanged
        Dim Box As CheckBox = CType(sender, CheckBox)
        ' 127 clears bit 7 of byte 6, the bows flag, leaving the equip index in the low five bits
        ' untouched.
        GearStatsCopy(ItemNumber * 8 + 6) = (GearStatsCopy(ItemNumber * 8 + 6) And 127) + IIf(Box.Checked, 128, 0)
    End Sub
    Private Sub DMetallic_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles DMetallic_Check.CheckedChanged
        ' Only bit 7 changes here, so the magic defence percentage in the low seven bits is kept.
        GearStatsCopy(ItemNumber * 8) = (GearStatsCopy(ItemNumber * 8) And 127) + IIf(DMetallic_Check.Checked, 128, 0)
    End Sub
#End Region
End Class
