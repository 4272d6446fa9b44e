' Event handlers that turn the item editor's controls into bytes in working buffers, then commit
' those buffers to the FF4Rom array or reload them from it. Gear items (numbers below 176) own an
' 8-byte record in GearStatsCopy at ItemNumber * 8, and later items own a 6-byte record in
' ItemStatsCopy at (ItemNumber - 176) * 6; names, values and description indexes sit in their own
' buffers. Many handlers rewrite only some bits of a byte and keep the rest, so handlers sharing a
' byte must agree on which bits each owns. ApplyChanges is the only handler here that writes
' FF4Rom, and the Undo handlers copy ROM bytes back.
Option Explicit On

Imports OptionBox
Imports System.Math

Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form


    'NOT AUTO GENERATED
    Private Sub Byte0_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte0_OptionBox.InternalCheckedChange
        Dim OptionCheck As CheckBox
        ' Byte 0 of the gear record is rebuilt from scratch: it is cleared, then each checked box
        ' adds 2 to the power of its Tag, so Tags must be distinct bit numbers 0 to 7. Example:
        ' boxes tagged 0 and 3 checked give 1 + 8 = 9.
        GearStatsCopy(ItemNumber * 8) = 0
        For Each Option_Opt As Control In Byte0_OptionBox.Controls
            If TypeOf Option_Opt Is CheckBox Then
                OptionCheck = CType(Option_Opt, CheckBox)
                GearStatsCopy(ItemNumber * 8) += IIf(OptionCheck.Checked, 1 << CType(OptionCheck.Tag, Int32), 0)
            End If
        Next
    End Sub
    'End Byte0 Changed
    'NOT AUTO GENERATED
    Private Sub Effect_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Effect_Combo.SelectedIndexChanged
        ' Combo indexes 0 to 53 are stored as they are, and later indexes are shifted up by 72, so
        ' index 54 is stored as 126 and codes 54 to 125 are skipped. Bit 7 is kept because
        ' Byte3b7_Check owns it.
        If Effect_Combo.SelectedIndex <= 53 Then
            ItemStatsCopy(((ItemNumber - 176) * 6) + 3) = (ItemStatsCopy(((ItemNumber - 176) * 6) + 3) And 128) + Effect_Combo.SelectedIndex
        Else
            ItemStatsCopy(((ItemNumber - 176) * 6) + 3) = (ItemStatsCopy(((ItemNumber - 176) * 6) + 3) And 128) + Effect_Combo.SelectedIndex + 72
        End If
    End Sub
    'End Effect Changed
    'NOT AUTO GENERATED
    Private Sub Code_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Code_Combo.SelectedIndexChanged
        ' Bit 7 belongs to HitAnim_Check and bit 6 is not shown, so both are kept and the code
        ' index must stay below 64.
        ItemStatsCopy(((ItemNumber - 176) * 6) + 4) = (ItemStatsCopy(((ItemNumber - 176) * 6) + 4) And 192) + Code_Combo.SelectedIndex
    End Sub
    'End Code Changed
    'NOT AUTO GENERATED
    Private Sub Byte1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte1_Text.Leave
        ' Runs on Leave rather than on each keystroke, so byte 1 of the item record changes only
        ' when focus leaves the box.
        Byte1_Text.Text = VerifyNumber(Byte1_Text.Text, 255)
        ItemStatsCopy(((ItemNumber - 176) * 6) + 1) = Val(Byte1_Text.Text)
        ' The hint depends on the number DecodeNumber reads from byte 3, the byte Effect_Changed
        ' writes; Effect_Changed does not refresh this label, so the hint updates only here.
        ' Example: with that number 2 and text 25, the label reads Base = 100.
        Select Case DecodeNumber(ItemStatsCopy, (((ItemNumber - 176) * 6) + 3), 7)
            Case 0 To 5
                Byte1Expl_Label.Text = "Base = " & CInt(Val(Byte1_Text.Text)) * 4
            Case 6, 10, 11, 18, 22
                Byte1Expl_Label.Text = ""
            Case 15
                Byte1Expl_Label.Text = ""
            Case 20
                Byte1Expl_Label.Text = "of caster's HP"
            Case 21, 23
                Byte1Expl_Label.Text = "Base = " & CInt(Val(Byte1_Text.Text)) * 4
            Case 30
                Byte1Expl_Label.Text = "of target's HP"
            Case Else
                Byte1Expl_Label.Text = ""
        End Select
    End Sub
    'End Byte1 Changed
    'NOT AUTO GENERATED
    Private Sub AbilityBonus_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbilityBonus_Text.Leave
        Dim OptionCombo As ComboBox
        AbilityBonus_Text.Text = CStr(VerifyNumber(AbilityBonus_Text.Text, 255))
        For Each Option_Opt As Control In AbilityBonus_OptionBox.Controls
            If TypeOf Option_Opt Is ComboBox Then
                OptionCombo = CType(Option_Opt, ComboBox)
                ' Each combo's Tag names a stat bit, 7 - Tag, the same bit Validate_Abilities sets
                ' with 2 ^ (7 - Tag); bit 2 of the value picks the index range and the number
                ' DecodeNumber gives for byte 7 (call it L) picks within it. Stat bit set: L + 1
                ' when bit 2 is clear, else L + 2, with L = 3 mapping to 2. Stat bit clear: 0 when
                ' bit 2 is clear, else L + 5, with L = 3 mapping to 6.
                If BitValue(CByte(Val(AbilityBonus_Text.Text)), (7 - OptionCombo.Tag)) Then
                    If BitValue(CByte(Val(AbilityBonus_Text.Text)), 2) = 0 Then
                        OptionCombo.SelectedIndex = DecodeNumber(GearStatsCopy, (ItemNumber * 8) + 7, 2) + 1
                    Else
                        If DecodeNumber(GearStatsCopy, (ItemNumber * 8) + 7, 2) <> 3 Then OptionCombo.SelectedIndex = DecodeNumber(GearStatsCopy, (ItemNumber * 8) + 7, 2) + 2 Else OptionCombo.SelectedIndex = 2
                    End If
                Else
                    ' In this single-line form the second If belongs to the first Else, so L is
                    ' consulted only when bit 2 is set.
                    If BitValue(CByte(Val(AbilityBonus_Text.Text)), 2) = 0 Then OptionCombo.SelectedIndex = 0 Else If DecodeNumber(GearStatsCopy, (ItemNumber * 8) + 7, 2) <> 3 Then OptionCombo.SelectedIndex = DecodeNumber(GearStatsCopy, (ItemNumber * 8) + 7, 2) + 5 Else OptionCombo.SelectedIndex = 6
                End If
            End If
        Next
        ' The text was made a number from 0 to 255 above, so CType to Byte does not throw.
        GearStatsCopy((ItemNumber * 8) + 7) = CType(AbilityBonus_Text.Text, Byte)
    End Sub
    'End Ability Bonus Changed
    'NOT AUTO GENERATED
    Private Sub Validate_Abilities(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Validate_Button.Click
        ' Turns the combo choices back into the ability byte, the inverse of AbilityBonus_Changed:
        ' the highest index chosen wins and every combo is forced to agree with it, then bits 7 -
        ' Tag mark the stats, bit 2 marks a winning index above 4, and the low two bits carry the
        ' rest of the choice.
        Dim OptionCombo As ComboBox
        Dim StatBonus, ResistBonus As Integer
        Dim MaxResist As Integer
        For Each Option_Opt As Control In AbilityBonus_OptionBox.Controls
            If TypeOf Option_Opt Is ComboBox Then
                OptionCombo = CType(Option_Opt, ComboBox)
                ' ResistBonus becomes the highest index in Controls order. MaxResist is used only
                ' when that highest is 6: it ends as the larger of the running maximum just before
                ' the first 6 and any later index below 5. Example: indexes 1, 6, 3 give
                ' ResistBonus 6 and MaxResist 3.
                If ResistBonus = 6 And OptionCombo.SelectedIndex < 5 Then 'Set Max
                    If OptionCombo.SelectedIndex > MaxResist Then MaxResist = OptionCombo.SelectedIndex
                End If
                If OptionCombo.SelectedIndex > ResistBonus Then 'Set Bonus
                    If OptionCombo.SelectedIndex = 6 Then MaxResist = ResistBonus
                    ResistBonus = OptionCombo.SelectedIndex
                End If
            End If
        Next
        Select Case ResistBonus 'Make selectedindex = value for all except 6
            ' For 1 to 4, every nonzero combo is set to ResistBonus and zero stays zero.
            Case 1 To 4
                For Each Option_Opt As Control In AbilityBonus_OptionBox.Controls
                    If TypeOf Option_Opt Is ComboBox Then
                        OptionCombo = CType(Option_Opt, ComboBox)
                        If OptionCombo.SelectedIndex > 4 Then OptionCombo.SelectedIndex = 0 Else If OptionCombo.SelectedIndex > 0 Then OptionCombo.SelectedIndex = ResistBonus
                    End If
                Next
            Case 5 To 8
                For Each Option_Opt As Control In AbilityBonus_OptionBox.Controls
                    If TypeOf Option_Opt Is ComboBox Then
                        OptionCombo = CType(Option_Opt, ComboBox)
                        ' For 6, combos below 5, including those at 0, become 3 when MaxResist is
                        ' 3 or 4 and 2 otherwise, and the rest become 6; for 5 or 7, combos at 4
                        ' or below become ResistBonus - 3 (2 or 4) and the others become
                        ' ResistBonus.
                        If ResistBonus = 6 Then
                            If OptionCombo.SelectedIndex < 5 Then
                                If MaxResist = 3 Or MaxResist = 4 Then OptionCombo.SelectedIndex = 3 Else OptionCombo.SelectedIndex = 2
                            Else
                                OptionCombo.SelectedIndex = 6
                            End If
                        Else
                            If OptionCombo.SelectedIndex <= 4 Then OptionCombo.SelectedIndex = ResistBonus - 3 Else OptionCombo.SelectedIndex = ResistBonus
                        End If
                    End If
                Next
        End Select
        For Each Option_Opt As Control In AbilityBonus_OptionBox.Controls
            If TypeOf Option_Opt Is ComboBox Then
                OptionCombo = CType(Option_Opt, ComboBox)
                ' Only indexes 1 to 4 set the stat bit. The layout holds only while each Tag is 0
                ' to 4, which keeps 7 - Tag in bits 3 to 7, clear of the three low bits set below.
                If OptionCombo.SelectedIndex > 0 And OptionCombo.SelectedIndex < 5 Then StatBonus += 2 ^ (7 - OptionCombo.Tag)
            End If
        Next
        If ResistBonus > 4 Then StatBonus += 4
        ' Continuing the example: indexes become 3, 6, 3; with Tags 0, 1, 2 that gives 128 + 32 =
        ' 160, plus 4 for ResistBonus over 4, plus 1 since MaxResist is 3, so 165, which
        ' AbilityBonus_Changed maps back to 3, 6, 3 when DecodeNumber returns 1 for it.
        Select Case ResistBonus
            Case 1 To 4
                StatBonus += ResistBonus - 1
            Case 5, 7
                StatBonus += (ResistBonus Mod 4) - 1
            Case 6
                If MaxResist >= 3 Then StatBonus += 1 Else StatBonus += 3
        End Select
        AbilityBonus_Text.Text = StatBonus
        GearStatsCopy((ItemNumber * 8) + 7) = StatBonus
    End Sub
    'End GearStats
    'NOT AUTO GENERATED
    Private Sub Equip_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Equip_Combo.SelectedIndexChanged
        Dim OptionCheck As CheckBox
        For Each Option_Opt As Control In Equip_OptionBox.Controls
            If TypeOf Option_Opt Is CheckBox Then
                OptionCheck = CType(Option_Opt, CheckBox)
                ' Each Tag is a bit number across a 2-byte entry of the FF4Rom table at &H7A750:
                ' byte Tag \ 8, bit Tag Mod 8, so Tag 11 reads bit 3 of the second byte. The boxes
                ' only show the chosen entry; this handler writes nothing back to that table.
                OptionCheck.Checked = BitValue(FF4Rom((&H7A750 + (Equip_Combo.SelectedIndex * 2)) + (OptionCheck.Tag \ 8)), OptionCheck.Tag Mod 8)
            End If
        Next
        ' The top three bits of byte 6 are kept, so the equip index must stay below 32.
        GearStatsCopy(((ItemNumber * 8) + 6)) = (GearStatsCopy(((ItemNumber * 8) + 6)) And 224) + Equip_Combo.SelectedIndex
    End Sub
    'End Equip
    'NOT AUTO GENERATED
    Private Sub Properties_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Properties_Combo.SelectedIndexChanged
        Dim OptionCheck As CheckBox
        For Each Option_Opt As Control In Properties_OptionBox.Controls
            If TypeOf Option_Opt Is CheckBox Then
                OptionCheck = CType(Option_Opt, CheckBox)
                ' Same scheme with 3-byte entries at &H7A790, so Tags may run up to 23.
                OptionCheck.Checked = BitValue(FF4Rom((&H7A790 + (Properties_Combo.SelectedIndex * 3)) + (OptionCheck.Tag \ 8)), OptionCheck.Tag Mod 8)
            End If
        Next
        ' Bit 7 of byte 4 is kept, so the index must stay below 128.
        GearStatsCopy(((ItemNumber * 8) + 4)) = (GearStatsCopy(((ItemNumber * 8) + 4)) And 128) + Properties_Combo.SelectedIndex
    End Sub
    'End Properties
    'NOT AUTO GENERATED
    Private Sub Description_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Description_Combo.SelectedIndexChanged
        ' ItemDescIndexCopy starts at item 206 (&HCE), so this holds only for items from 206 on;
        ' item 210 writes entry 4.
        ItemDescIndexCopy(ItemNumber - 206) = Description_Combo.SelectedIndex
    End Sub
    'End Description
    'NOT AUTO GENERATED
    Private Sub RacialProp_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RacialProp_OptionBox.InternalCheckedChange
        Dim OptionCheck As CheckBox
        ' Rebuilt from scratch like Byte0_Changed, here for byte 5 of the gear record.
        GearStatsCopy(ItemNumber * 8 + 5) = 0
        For Each Option_Opt As Control In RacialProp_OptionBox.Controls
            If TypeOf Option_Opt Is CheckBox Then
                OptionCheck = CType(Option_Opt, CheckBox)
                GearStatsCopy(ItemNumber * 8 + 5) += CType(IIf(OptionCheck.Checked, 1 << CType(OptionCheck.Tag, Int32), 0), Byte)
            End If
        Next
    End Sub
    'End RacialProp Changed
    'NOT AUTO GENERATED
    Private Sub Target_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_OptionBox.InternalCheckedChange
        ' Mod 32 keeps bits 0 to 4 and the selection fills bits 5 to 7, so it must be 0 to 7.
        ' Example: old byte 74 and selection 3 give 10 + 96 = 106.
        ItemStatsCopy(((ItemNumber - 176) * 6)) = ((ItemStatsCopy(((ItemNumber - 176) * 6)) Mod 32)) + (Target_OptionBox.selected << 5)
    End Sub
    'End Target Changed
    'NOT AUTO GENERATED
    Private Sub Byte2_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte2_Text.Leave
        Byte2_Text.Text = VerifyNumber(Byte2_Text.Text, 255)
        ItemStatsCopy(((ItemNumber - 176) * 6) + 2) = Val(Byte2_Text.Text)
    End Sub
    'End Byte2 Changed
    'NOT AUTO GENERATED
    Private Sub Byte3b7_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte3b7_Check.CheckedChanged
        ' Mod 128 keeps the effect number that Effect_Changed stores in bits 0 to 6.
        ItemStatsCopy(((ItemNumber - 176) * 6) + 3) = ((ItemStatsCopy(((ItemNumber - 176) * 6) + 3)) Mod 128) + IIf(Byte3b7_Check.Checked, 128, 0)
    End Sub
    'End Byte3b7 Changed
    'NOT AUTO GENERATED
    Private Sub Byte4b7_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HitAnim_Check.CheckedChanged
        ' Keeps bits 0 to 6, where Code_Changed stores the code.
        ItemStatsCopy(((ItemNumber - 176) * 6) + 4) = ((ItemStatsCopy(((ItemNumber - 176) * 6) + 4)) Mod 128) + IIf(HitAnim_Check.Checked, 128, 0)
    End Sub
    'End Byte4b7 Changed
    'NOT AUTO GENERATED
    Private Sub IgnoreWalls_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IgnoreWalls_Check.CheckedChanged
        ' Only bit 7 of byte 5 is set here; bits 0 to 6 are kept.
        ItemStatsCopy(((ItemNumber - 176) * 6) + 5) = ((ItemStatsCopy(((ItemNumber - 176) * 6) + 5)) Mod 128) + IIf(IgnoreWalls_Check.Checked, 128, 0)
    End Sub
    'End Ignore Walls Changed
    'AUTO GENERATED
    Private Sub ApplyChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        ' Each length is the whole buffer: 176 gear records of 8 bytes, 48 item records of 6, 256
        ' names of 9, 256 values and 43 description indexes. Only the FF4Rom array in memory is
        ' written.
        Array.Copy(GearStatsCopy, 0, FF4Rom, &H79300, 1408)
        Array.Copy(ItemStatsCopy, 0, FF4Rom, &H79880, 288)
        Array.Copy(ItemNameCopy, 0, FF4Rom, &H78200, 2304)
        Array.Copy(ItemValueCopy, 0, FF4Rom, &H7A650, 256)
        Array.Copy(ItemDescIndexCopy, 0, FF4Rom, &H7B000, 43)
    End Sub
    'End Apply Changes
    'NOT AUTO GENERATED
    Private Sub UndoItemChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoItem_Button.Click
        ' Restores one item by copying its bytes from FF4Rom into each buffer that holds them,
        ' using the same offset arithmetic as the handlers. Example: item &HB5 takes 6 bytes from
        ' &H79880 + 30 into ItemStatsCopy at 30.
        Select Case ItemNumber
            Case 0 To &HAF 'Weapons, Armors, Helmets, Tools, Quivers
                Array.Copy(FF4Rom, &H79300 + (ItemNumber * 8), GearStatsCopy, ItemNumber * 8, 8)
            Case &HB0 To &HDD 'Items, Boots, Gloves, Rings, Ninja Stars, Forged Weapons
                Array.Copy(FF4Rom, &H79880 + ((ItemNumber - &HB0) * 6), ItemStatsCopy, (ItemNumber - &HB0) * 6, 6)
        End Select
        Select Case ItemNumber
            Case &HCE To &HEA '[Gloves,Rings,Ninja Stars,Forged Weapons]
                Array.Copy(FF4Rom, &H7B000 + (ItemNumber - &HCE), ItemDescIndexCopy, ItemNumber - &HCE, 1)
        End Select
        Array.Copy(FF4Rom, &H78200 + (ItemNumber * 9), ItemNameCopy, ItemNumber * 9, 9)
        Array.Copy(FF4Rom, &H7A650 + ItemNumber, ItemValueCopy, ItemNumber, 1)
        ' Setting SelectedIndex again after FillLists keeps the restored item current in the list.
        FillLists()
        Item_List.SelectedIndex = ItemNumber
    End Sub
    'End Undo Changes
    'NOT AUTO GENERATED
    Private Sub UndoAllChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        ' Reverses ApplyChanges with the same offsets and lengths, discarding every uncommitted
        ' edit.
        Array.Copy(FF4Rom, &H79300, GearStatsCopy, 0, 1408)
        Array.Copy(FF4Rom, &H79880, ItemStatsCopy, 0, 288)
        Array.Copy(FF4Rom, &H78200, ItemNameCopy, 0, 2304)
        Array.Copy(FF4Rom, &H7A650, ItemValueCopy, 0, 256)
        Array.Copy(FF4Rom, &H7B000, ItemDescIndexCopy, 0, 43)
        FillLists()
        Item_List.SelectedIndex = ItemNumber
    End Sub
    'End Undo All
    'NOT AUTO GENERATED
    Private Sub ItemList_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Item_List.DrawItem
        e.DrawBackground()
        ' The row starts with the index as three decimal digits, glyph 128 + digit, 8 pixels
        ' apart. Example: index 37 gives glyphs 128, 131, 135.
        For Spacer As Integer = 0 To 2
            e.Graphics.DrawImage(FF4Font(128 + (e.Index \ Pow(10, 2 - Spacer)) Mod 10), Spacer * 8, e.Bounds.Y + 4)
        Next
        ' Glyph 200 at column 3 separates the number from the name, which starts at column 5.
        e.Graphics.DrawImage(FF4Font(200), 8 * 3, e.Bounds.Y + 4)
        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9))), 8 * 5, e.Bounds.Y + 4)

        ' Each name is 9 bytes at e.Index * 9; byte 0 is drawn at column 5 and bytes 1 to 8 at
        ' columns 6 to 13, each byte used directly as an FF4Font index.
        If Not JapROM Then
            For Spacer As Integer = 1 To 8
                e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer)), (Spacer + 5) * 8, e.Bounds.Y + 4)
            Next
        Else 'Japanese ROM (Creates Dakuten/Handakuten)
            ' On a Japanese ROM, codes 15 to 65 are drawn as a base glyph, found by a per-range
            ' offset, plus a mark glyph (192, or 193 for the pa and ha ranges) 8 pixels higher in
            ' the same column. Example: code 20 draws glyph 147 with glyph 192 above it.
            For Spacer As Integer = 1 To 8
                Select Case ItemNameCopy((e.Index * 9) + Spacer)
                    Case 15 'ga
                        e.Graphics.DrawImage(FF4Font(204), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(192), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 16 To 30  'za to yo
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 127), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(192), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 31 To 35  'va to vo
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 132), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(192), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 36 To 40  'pa to po
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 127), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(193), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 41 To 55  'ka to yo
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 166), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(192), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 56 To 60  'wa to wo
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 171), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(192), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case 61 To 65  'ha to ho
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer) + 166), (Spacer + 5) * 8, e.Bounds.Y + 4)
                        e.Graphics.DrawImage(FF4Font(193), (Spacer + 5) * 8, e.Bounds.Y - 4)
                    Case Else
                        e.Graphics.DrawImage(FF4Font(ItemNameCopy((e.Index * 9) + Spacer)), (Spacer + 5) * 8, e.Bounds.Y + 4)
                End Select
            Next
        End If
    End Sub
    'End Draw Item
End Class
