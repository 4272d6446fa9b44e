''' <summary>
''' Edits change only the copies. FF4Rom changes only when Apply is pressed, and only for the shown
''' tab. Tables: 224 combat ability entries of 3 bytes, 64 speed ranges of 2 bytes, and 64 item drop
''' sets of 4 bytes.
''' </summary>
Public Class EnemyTableEditor_Form
    'Stores copies of the original data, to allow for immediate applications of changes,
    'while leaving open the possibility of undoing all/a tab/one entry of the changes.
    Public CombatAbilitiesCopy(671), SpeedRangeCopy(127), ItemsDroppedCopy(255) As Byte
    ''' <summary>
    ''' Indexes of the entries selected in each list. They survive list refills so undo can select
    ''' the same entry again.
    ''' </summary>
    Dim CombatAbilitiesNumber, SpeedRangeNumber, ItemsDroppedNumber As Integer

#Region " Initialization "

    ''' <summary>
    ''' The copies must be taken before FillLists, because the lists are built from them. Selecting
    ''' index 0 then raises the change handlers, which fill the edit boxes.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Get copies of the data in Enemy Table
        Array.Copy(FF4Rom, 468352, CombatAbilitiesCopy, 0, 672)
        ' 468352 + 672 = 469024, so the speed range table directly follows the combat abilities in
        ' the image.
        Array.Copy(FF4Rom, 469024, SpeedRangeCopy, 0, 128)
        Array.Copy(FF4Rom, 467200, ItemsDroppedCopy, 0, 256)

        'Initialize the tabs' lists
        FillLists()

        'Establish the current values of the items in the tabs' lists
        CombatAbilities_List.SelectedIndex = 0
        SpeedRange_List.SelectedIndex = 0
        ItemsDropped_List.SelectedIndex = 0
    End Sub

    Private Sub FillLists()
        'Initialize the tabs' lists
        FillCombatAbilities()
        FillSpeedRange()
        FillItemsDropped()
    End Sub

    Private Sub FillCombatAbilities()
        Dim i As Integer

        'Initialize the Combat Abilities tab's list
        CombatAbilities_List.Items.Clear()
        For i = 0 To 223
            ' Entry layout: byte 0 is the multiplier, byte 2 the base, byte 1 the percentage. So
            ' entry 5 uses bytes 15, 17 and 16, shown as "005: 15x 17, 16%".
            CombatAbilities_List.Items.Add(Format(i, "000") & ": " & CombatAbilitiesCopy(i * 3) _
             & "x " & CombatAbilitiesCopy(i * 3 + 2) & ", " & CombatAbilitiesCopy(i * 3 + 1) & "%")
        Next
    End Sub

    Private Sub FillSpeedRange()
        Dim i As Integer

        'Initialize the Speed Range tab's list
        SpeedRange_List.Items.Clear()
        For i = 0 To 63
            SpeedRange_List.Items.Add(Format(i, "00") & ": " & SpeedRangeCopy(i * 2) _
             & " to " & SpeedRangeCopy(i * 2 + 1))
        Next
    End Sub

    Private Sub FillItemsDropped()
        Dim i As Integer

        'Make the backgrounds of the boxes look cooler.
        ItemsDropped_List.BackColor = GetColor(FF4Rom, 428498, 255)
        Item1_Combo.BackColor = GetColor(FF4Rom, 428498, 255)
        Item2_Combo.BackColor = GetColor(FF4Rom, 428498, 255)
        Item3_Combo.BackColor = GetColor(FF4Rom, 428498, 255)
        Item4_Combo.BackColor = GetColor(FF4Rom, 428498, 255)

        'Initialize the Items Dropped tab's list
        ItemsDropped_List.Items.Clear()
        For i = 0 To 63
            ItemsDropped_List.Items.Add(Format(i, "00"))
        Next

        'Initialize the Items Dropped tab's drop-down lists
        Item1_Combo.Items.Clear()
        Item2_Combo.Items.Clear()
        Item3_Combo.Items.Clear()
        Item4_Combo.Items.Clear()
        ' Each combo holds 256 entries, so the combo index equals the item byte and any value 0 to
        ' 255 is valid in UpdateItemsDropped.
        For i = 0 To 255
            Item1_Combo.Items.Add(Format(i, "000"))
            Item2_Combo.Items.Add(Format(i, "000"))
            Item3_Combo.Items.Add(Format(i, "000"))
            Item4_Combo.Items.Add(Format(i, "000"))
        Next
    End Sub

#End Region

#Region " Update Methods "

    Private Sub UpdateCombatAbilities()
        Multiplier_Text.Text = CombatAbilitiesCopy(CombatAbilitiesNumber * 3)
        Base_Text.Text = CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 2)
        Percentage_Text.Text = CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 1)
    End Sub

    Private Sub UpdateSpeedRange()
        LowerLimit_Text.Text = SpeedRangeCopy(SpeedRangeNumber * 2)
        UpperLimit_Text.Text = SpeedRangeCopy(SpeedRangeNumber * 2 + 1)
    End Sub

    Private Sub UpdateItemsDropped()
        Item1_Combo.SelectedIndex = ItemsDroppedCopy(ItemsDroppedNumber * 4)
        Item2_Combo.SelectedIndex = ItemsDroppedCopy(ItemsDroppedNumber * 4 + 1)
        Item3_Combo.SelectedIndex = ItemsDroppedCopy(ItemsDroppedNumber * 4 + 2)
        Item4_Combo.SelectedIndex = ItemsDroppedCopy(ItemsDroppedNumber * 4 + 3)
    End Sub

#End Region

#Region " Tab 1: Combat Abilities "
    Private Sub CombatAbilities_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombatAbilities_List.SelectedIndexChanged
        ' SelectedIndex is -1 while nothing is selected, as after a refill; skipping it keeps the
        ' last entry number, so the undo buttons can select that entry again.
        If CombatAbilities_List.SelectedIndex <> -1 Then
            CombatAbilitiesNumber = CombatAbilities_List.SelectedIndex
            UpdateCombatAbilities()
        End If
    End Sub

    Private Sub Multiplier_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Multiplier_Text.Leave
        Dim number As Integer

        ' CType to Byte throws for values outside 0 to 255, so the cap passed here must not exceed
        ' 255. The number is written back to the box so it shows the value actually stored.
        number = VerifyNumber(Multiplier_Text.Text, 255)
        CombatAbilitiesCopy(CombatAbilitiesNumber * 3) = CType(number, Byte)
        Multiplier_Text.Text = number
        ' This text must match the format in FillCombatAbilities, or edited rows will look
        ' different from refilled ones.
        CombatAbilities_List.Items().Item(CombatAbilitiesNumber) = _
         Format(CombatAbilitiesNumber, "000") & ": " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3) _
         & "x " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 2) & ", " _
         & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 1) & "%"
    End Sub

    Private Sub Base_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Base_Text.Leave
        Dim number As Integer

        number = VerifyNumber(Base_Text.Text, 255)
        CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 2) = CType(number, Byte)
        Base_Text.Text = number
        CombatAbilities_List.Items().Item(CombatAbilitiesNumber) = _
         Format(CombatAbilitiesNumber, "000") & ": " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3) _
         & "x " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 2) & ", " _
         & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 1) & "%"
    End Sub

    Private Sub Percentage_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Percentage_Text.Leave
        Dim number As Integer

        ' Percentage is capped at 100, unlike the other two values.
        number = VerifyNumber(Percentage_Text.Text, 100)
        CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 1) = CType(number, Byte)
        Percentage_Text.Text = number
        CombatAbilities_List.Items().Item(CombatAbilitiesNumber) = _
         Format(CombatAbilitiesNumber, "000") & ": " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3) _
         & "x " & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 2) & ", " _
         & CombatAbilitiesCopy(CombatAbilitiesNumber * 3 + 1) & "%"
    End Sub

#End Region

#Region " Tab 2: Speed Range "

    Private Sub SpeedRange_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeedRange_List.SelectedIndexChanged
        If SpeedRange_List.SelectedIndex <> -1 Then
            SpeedRangeNumber = SpeedRange_List.SelectedIndex
            UpdateSpeedRange()
        End If
    End Sub

    Private Sub SpeedLimit_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowerLimit_Text.Leave, UpperLimit_Text.Leave
        Dim number As Integer, field As TextBox

        field = CType(sender, TextBox)
        number = VerifyNumber(field.Text, 255)
        ' Tag is "0" on the lower limit box and "1" on the upper, so it picks the byte; e.g. entry
        ' 10, upper limit, is byte 21.
        SpeedRangeCopy(SpeedRangeNumber * 2 + field.Tag) = CType(number, Byte)
        field.Text = number
        SpeedRange_List.Items().Item(SpeedRangeNumber) = _
         Format(SpeedRangeNumber, "00") & ": " & SpeedRangeCopy(SpeedRangeNumber * 2) _
         & " to " & SpeedRangeCopy(SpeedRangeNumber * 2 + 1)
    End Sub

#End Region

#Region " Tab 3: Items Dropped "

    Private Sub ItemsDropped_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemsDropped_List.SelectedIndexChanged
        If ItemsDropped_List.SelectedIndex <> -1 Then
            ItemsDroppedNumber = ItemsDropped_List.SelectedIndex
            UpdateItemsDropped()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user picks an item, not when UpdateItemsDropped
    ''' sets SelectedIndex from code, so loading an entry never writes it back. Tag "0" to "3" picks
    ''' the slot byte; e.g. entry 3, third combo (Tag 2) writes byte 3*4+2 = 14.
    ''' </summary>
    Private Sub Item_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item1_Combo.SelectionChangeCommitted, Item2_Combo.SelectionChangeCommitted, _
     Item3_Combo.SelectionChangeCommitted, Item4_Combo.SelectionChangeCommitted
        Dim item As ComboBox
        item = CType(sender, ComboBox)

        ItemsDroppedCopy(ItemsDroppedNumber * 4 + item.Tag) = CType(item.SelectedIndex, Byte)
        ' The list draws names from ItemsDroppedCopy, so it must be repainted after the copy
        ' changes.
        ItemsDropped_List.Refresh()
    End Sub

    ''' <summary>
    ''' Each 32 pixel row shows the two digit index, then the four slot names in a 2 by 2 grid: slot
    ''' j starts at x = (j Mod 2)*88 + 36 and y offset (j \ 2)*16 + 4, so slot 3 sits at x 124, y
    ''' offset 20. Names are 9 bytes each starting at &amp;H78200, so item 10 starts at &amp;H78200
    ''' + 90.
    ''' </summary>
    Private Sub ItemsDropped_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ItemsDropped_List.DrawItem
        e.DrawBackground()

        Dim i, j, ItemNumber As Integer

        ' Digit glyphs start at 128. For index 47: i = 0 gives 47 \ 10 = 4, i = 1 gives 47 Mod 10
        ' = 7.
        For i = 0 To 1
            ' Paint the <ItemNumber> : prefix.
            e.Graphics.DrawImage(FF4Font(128 + (e.Index \ 10 ^ (1 - i)) Mod 10), i * 8 + 4, e.Bounds.Y + 12)
        Next
        e.Graphics.DrawImage(FF4Font(200), 20, e.Bounds.Y + 12)

        ' These land right after the ninth glyph of the first three slots: 36 + 72 = 108 and 124 +
        ' 72 = 196. The fourth slot gets none.
        e.Graphics.DrawImage(FF4Font(201), 108, e.Bounds.Y + 4)
        e.Graphics.DrawImage(FF4Font(201), 196, e.Bounds.Y + 4)
        e.Graphics.DrawImage(FF4Font(201), 108, e.Bounds.Y + 20)


        'Paint the items.
        If Not JapROM Then
            For j = 0 To 3
                ItemNumber = DecodeNumber(ItemsDroppedCopy, e.Index * 4 + j, 8)
                For i = 0 To 8
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i)), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                Next
            Next
        Else
            For j = 0 To 3
                ItemNumber = DecodeNumber(ItemsDroppedCopy, e.Index * 4 + j, 8)
                ' In this branch the first byte is drawn unchanged, bytes 1 to 7 go through the
                ' remapping below, and byte 8 is not drawn.
                e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9)), (j Mod 2) * 88 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)

                For i = 1 To 7
                    ' Each byte range is shifted by a fixed amount to reach its glyph; e.g. &H10 +
                    ' 127 = 143, &H29 + 166 = 207. The overlay glyph, 192 or 193, is drawn 8
                    ' pixels above the character.
                    Select Case FF4Rom(&H78200 + ItemNumber * 9 + i)
                        Case &HF
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 204), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(192), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H10 To &H1E
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 127), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(192), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H1F To &H23
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 132), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(192), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H24 To &H28
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 127), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(193), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H29 To &H37
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 166), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(192), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H38 To &H3C
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 171), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(192), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case &H3D To &H41
                            'print the small character, and then paint a small x over it, to denote that
                            'this weapon can attack two times.
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i) + 166), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                            e.Graphics.DrawImage(FF4Font(193), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 - 4)
                        Case Else
                            'paint the weapon letter
                            e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + ItemNumber * 9 + i)), (j Mod 2) * 88 + i * 8 + 36, e.Bounds.Y + (j \ 2) * 16 + 4)
                    End Select
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Combo rows show a three digit index, a separator at x 28, then the name: byte 0 at x 44 and
    ''' byte i at (i + 5)*8 + 4, so byte 1 sits at x 52. Only name bytes 0 to 7 are drawn here.
    ''' </summary>
    Private Sub Item_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Item1_Combo.DrawItem, Item2_Combo.DrawItem, _
     Item3_Combo.DrawItem, Item4_Combo.DrawItem
        e.DrawBackground()

        Dim i As Integer

        For i = 0 To 2
            ' Paint the <ItemNumber> : prefix.
            e.Graphics.DrawImage(FF4Font(128 + (e.Index \ 10 ^ (2 - i)) Mod 10), i * 8 + 4, e.Bounds.Y + 4)
        Next
        e.Graphics.DrawImage(FF4Font(200), 28, e.Bounds.Y + 4)

        'Paint the item.
        e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9)), 36 + 8, e.Bounds.Y + 4)
        For i = 1 To 7
            Select Case FF4Rom(&H78200 + e.Index * 9 + i)
                Case &HF
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 204), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(192), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H10 To &H1E
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 127), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(192), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H1F To &H23
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 132), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(192), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H24 To &H28
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 127), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(193), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H29 To &H37
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 166), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(192), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H38 To &H3C
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 171), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(192), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case &H3D To &H41
                    'print the small character, and then paint a small x over it, to denote that
                    'this weapon can attack two times.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i) + 166), (i + 5) * 8 + 4, e.Bounds.Y + 4)
                    e.Graphics.DrawImage(FF4Font(193), (i + 5) * 8 + 4, e.Bounds.Y - 4)
                Case Else
                    'paint the weapon letter
                    e.Graphics.DrawImage(FF4Font(FF4Rom(&H78200 + e.Index * 9 + i)), (i + 5) * 8 + 4, e.Bounds.Y + 4)
            End Select
        Next
    End Sub

#End Region

#Region " Buttons "

    ''' <summary>
    ''' Only the shown tab's copy is written to FF4Rom; edits on other tabs stay pending. The Case
    ''' numbers follow the order the tabs were added to the TabControl, not their TabIndex
    ''' properties.
    ''' </summary>
    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        Select Case EnemyTable_TabControl.SelectedIndex
            Case 0 : Array.Copy(CombatAbilitiesCopy, 0, FF4Rom, 468352, 672)
            Case 1 : Array.Copy(SpeedRangeCopy, 0, FF4Rom, 469024, 128)
            Case 2 : Array.Copy(ItemsDroppedCopy, 0, FF4Rom, 467200, 256)
        End Select

    End Sub

    ''' <summary>
    ''' Undo reads from FF4Rom, so it returns to the last applied state rather than the state when
    ''' the dialog opened.
    ''' </summary>
    Private Sub UndoDataChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoEntry_Button.Click
        Select Case EnemyTable_TabControl.SelectedIndex
            Case 0
                Array.Copy(FF4Rom, 468352 + CombatAbilitiesNumber * 3, CombatAbilitiesCopy, CombatAbilitiesNumber * 3, 3)
                ' Refilling clears the list, which leaves nothing selected; setting SelectedIndex
                ' afterwards raises SelectedIndexChanged, which reloads the text boxes or combos
                ' from the restored copy.
                FillCombatAbilities()
                CombatAbilities_List.SelectedIndex = CombatAbilitiesNumber
            Case 1
                Array.Copy(FF4Rom, 469024 + SpeedRangeNumber * 2, SpeedRangeCopy, SpeedRangeNumber * 2, 2)
                FillSpeedRange()
                SpeedRange_List.SelectedIndex = SpeedRangeNumber
            Case 2
                Array.Copy(FF4Rom, 467200 + ItemsDroppedNumber * 4, ItemsDroppedCopy, ItemsDroppedNumber * 4, 4)
                ' This also clears and refills the four combos; reselecting the list entry then
                ' sets their selections again.
                FillItemsDropped()
                ItemsDropped_List.SelectedIndex = ItemsDroppedNumber
        End Select
    End Sub

    Private Sub UndoTabChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoTable_Button.Click
        Select Case EnemyTable_TabControl.SelectedIndex
            Case 0
                Array.Copy(FF4Rom, 468352, CombatAbilitiesCopy, 0, 672)
                FillCombatAbilities()
                CombatAbilities_List.SelectedIndex = CombatAbilitiesNumber
            Case 1
                Array.Copy(FF4Rom, 469024, SpeedRangeCopy, 0, 128)
                FillSpeedRange()
                SpeedRange_List.SelectedIndex = SpeedRangeNumber
            Case 2
                Array.Copy(FF4Rom, 467200, ItemsDroppedCopy, 0, 256)
                FillItemsDropped()
                ItemsDropped_List.SelectedIndex = ItemsDroppedNumber
        End Select
    End Sub

    ''' <summary>
    ''' All three copies are restored before the lists are rebuilt, and each list then selects its
    ''' previous entry again.
    ''' </summary>
    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(FF4Rom, 468352, CombatAbilitiesCopy, 0, 672)
        Array.Copy(FF4Rom, 469024, SpeedRangeCopy, 0, 128)
        Array.Copy(FF4Rom, 467200, ItemsDroppedCopy, 0, 256)
        FillCombatAbilities()
        FillSpeedRange()
        FillItemsDropped()
        CombatAbilities_List.SelectedIndex = CombatAbilitiesNumber
        SpeedRange_List.SelectedIndex = SpeedRangeNumber
        ItemsDropped_List.SelectedIndex = ItemsDroppedNumber
    End Sub

#End Region

End Class
