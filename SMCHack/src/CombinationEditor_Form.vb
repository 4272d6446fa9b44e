' Shows and edits a working copy of the 512 eight-byte enemy combination entries read from
' Main.FF4Rom, and writes them back only when Apply is pressed. The constructor copies the table
' and fills the lists. Selecting an entry sets CombinationNumber, which every handler uses to
' index its eight bytes; UpdateForm pushes those bytes into the controls. Each control handler
' writes its field straight into CombinationCopy, then refreshes the list text or the preview. The
' undo buttons copy bytes back from the ROM and redraw.
Option Explicit On 

Imports System.Windows.Forms
Imports System.Drawing
Public Class CombinationEditor_Form

#Region "Declarations"

    ''' <summary>
    ''' Holds 512 entries of 8 bytes (indices 0 to 4095). Byte 0 holds enemy flags, bytes 1-3 the
    ''' enemy of each group (255 = empty), byte 4 the group counts, byte 5 the position set (255 =
    ''' none), byte 6 flags plus the theme in bits 2-3, and byte 7 is shown but never written here.
    ''' </summary>
    Public CombinationCopy(4095) As Byte
    ''' <summary>
    ''' Index of the selected entry; the byte offset of that entry is CombinationNumber * 8.
    ''' </summary>
    Private CombinationNumber As Integer

#End Region

#Region "Form Events"

    Sub New()
        InitializeComponent()
        ' The copy must happen before FillLists, because the list text is built from
        ' CombinationCopy; setting SelectedIndex afterwards fires Combination_Changed, which runs
        ' the first UpdateForm.
        Array.Copy(Main.FF4Rom, 459264, CombinationCopy, 0, 4096)
        FillLists()
        Combination_List.SelectedIndex = 0
    End Sub

#End Region

#Region "Form Functions"

    Private Sub FillLists()
        Dim Index As Integer

        Combination_PictureBox.Image = Image.FromFile(Main.MainDir & "/BattleBackground.bmp")
        Group1_Combo.BackColor = GetColor(Main.FF4Rom, 428498, 255)
        Group2_Combo.BackColor = GetColor(Main.FF4Rom, 428498, 255)
        Group3_Combo.BackColor = GetColor(Main.FF4Rom, 428498, 255)

        Combination_List.Items.Clear()
        For Index = 0 To 511 ' Fill combination list
            ' An entry counts as empty when the count bits of byte 4, read together, are zero.
            If DecodeNumber(CombinationCopy, (Index * 8) + 4, 2, 6) = 0 Then
                Combination_List.Items.Add(Format(Index, "000") & ": Empty Combination")
            Else
                Dim TextString As String = ""
                Dim Index2 As Integer
                For Index2 = 0 To 2
                    ' A group shows as "()" when its count is zero or its enemy byte is 255;
                    ' otherwise it shows as, for example, "(2 NAME)", with the name taken from the
                    ' 8-byte name table at 465408 + id * 8.
                    If DecodeNumber(CombinationCopy, (Index * 8) + 4, 6 - (Index2 * 2), 2) = 0 Or CombinationCopy((Index * 8) + Index2 + 1) = 255 Then
                        TextString &= "() "
                    Else
                        TextString &= "(" & DecodeNumber(CombinationCopy, (Index * 8) + 4, 6 - (Index2 * 2), 2) & " " & DecodeName(Main.FF4Rom, 465408 + (CombinationCopy((Index * 8) + Index2 + 1) * 8), 8) & ") "
                    End If
                Next
                Combination_List.Items.Add(Format(Index, "000") & ": " & TextString)
            End If
        Next


        Group1_Combo.Items.Clear()
        Group2_Combo.Items.Clear()
        Group3_Combo.Items.Clear()
        ' Each group combo gets ids 0 to 223 and then "Empty" at index 224, which UpdateForm and
        ' Enemy_Changed map to and from byte value 255.
        For Index = 0 To 223
            Group1_Combo.Items.Add(Index)
            Group2_Combo.Items.Add(Index)
            Group3_Combo.Items.Add(Index)
        Next
        Group1_Combo.Items.Add("Empty")
        Group2_Combo.Items.Add("Empty")
        Group3_Combo.Items.Add("Empty")

        Position_Combo.Items.Clear()
        ' Position sets 0 to 145 fill indices 0 to 145, and "None" sits at index 146, which stands
        ' for byte value 255.
        For Index = 0 To 145
            Position_Combo.Items.Add("#" & Format(Index, "000"))
        Next
        Position_Combo.Items.Add("None")
    End Sub

    ''' <summary>
    ''' Rebuilds the text of a single list row with the same rules as the loop in FillLists, so any
    ''' change to one must be made to the other. It reads CombinationNumber, which lets
    ''' UndoAllChanges loop over every row with it.
    ''' </summary>
    Private Sub UpdateListEntry()
        If DecodeNumber(CombinationCopy, CombinationNumber * 8 + 4, 2, 6) = 0 Then
            Combination_List.Items(CombinationNumber) = Format(CombinationNumber, "000") & ": Empty Combination"
        Else
            Dim TextString As String = ""
            Dim Index As Integer
            For Index = 0 To 2
                If DecodeNumber(CombinationCopy, CombinationNumber * 8 + 4, 6 - (Index * 2), 2) = 0 Or CombinationCopy(CombinationNumber * 8 + Index + 1) = 255 Then
                    TextString &= "() "
                Else
                    TextString &= "(" & DecodeNumber(CombinationCopy, CombinationNumber * 8 + 4, 6 - (Index * 2), 2) & " " & DecodeName(Main.FF4Rom, 465408 + (CombinationCopy(CombinationNumber * 8 + Index + 1) * 8), 8) & ") "
                End If
            Next
            Combination_List.Items(CombinationNumber) = Format(CombinationNumber, "000") & ": " & TextString
        End If
    End Sub

    Private Sub UpdateForm()
        Dim CurrentControl As Control
        For Each CurrentControl In EnemySpec_OptionBox.Controls
            If TypeOf (CurrentControl) Is CheckBox Then
                Dim CurrentCheck As CheckBox = CType(CurrentControl, CheckBox)
                ' Each checkbox's Tag is the bit number it shows in byte 0; the CombatSpec loop
                ' below does the same for byte 6.
                CurrentCheck.Checked = CBool(BitValue(CombinationCopy(CombinationNumber * 8), CInt(CurrentCheck.Tag)))
            End If
        Next
        For Each CurrentControl In CombatSpec_OptionBox.Controls
            If TypeOf (CurrentControl) Is CheckBox Then
                Dim CurrentCheck As CheckBox = CType(CurrentControl, CheckBox)
                CurrentCheck.Checked = CBool(BitValue(CombinationCopy(CombinationNumber * 8 + 6), CInt(CurrentCheck.Tag)))
            End If
        Next
        ' The battle theme is the two-bit field at bits 2-3 of byte 6, matching the shift and mask
        ' in BattleTheme_Changed.
        BattleTheme_Combo.SelectedIndex = DecodeNumber(CombinationCopy, (CombinationNumber * 8) + 6, 2, 2)
        ' A stored 255 is shown as combo index 224 ("Empty"); any other byte is used directly as
        ' the combo index.
        Group1_Combo.SelectedIndex = CInt(IIf(CombinationCopy((CombinationNumber * 8) + 1) = 255, 224, CombinationCopy((CombinationNumber * 8) + 1)))
        Group2_Combo.SelectedIndex = CInt(IIf(CombinationCopy((CombinationNumber * 8) + 2) = 255, 224, CombinationCopy((CombinationNumber * 8) + 2)))
        Group3_Combo.SelectedIndex = CInt(IIf(CombinationCopy((CombinationNumber * 8) + 3) = 255, 224, CombinationCopy((CombinationNumber * 8) + 3)))
        Group1_Text.Text = CStr(DecodeNumber(CombinationCopy, (CombinationNumber * 8) + 4, 6, 2))
        Group2_Text.Text = CStr(DecodeNumber(CombinationCopy, (CombinationNumber * 8) + 4, 4, 2))
        Group3_Text.Text = CStr(DecodeNumber(CombinationCopy, (CombinationNumber * 8) + 4, 2, 2))
        Position_Combo.SelectedIndex = CInt(IIf(CombinationCopy((CombinationNumber * 8) + 5) = 255, 146, CombinationCopy((CombinationNumber * 8) + 5)))
        Byte7_Text.Text = CStr(CombinationCopy(CombinationNumber * 8 + 7)) & ", $" & ToHex(CombinationCopy(CombinationNumber * 8 + 7), 2)
        Combination_PictureBox.Refresh()
    End Sub

#End Region

#Region "Control Events"

    Private Sub Combination_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combination_List.SelectedIndexChanged
        If Combination_List.SelectedIndex <> -1 Then
            CombinationNumber = Combination_List.SelectedIndex
            UpdateForm()
        End If
    End Sub

    ''' <summary>
    ''' Runs when a count box loses focus. The count is read through VerifyNumber, and the three
    ''' groups together are capped at 8: if the others hold 3 and 4 and 5 is typed, the total 12
    ''' exceeds 8, so the value becomes 8 - 7 = 1.
    ''' </summary>
    Private Sub EnemyNumber_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Group1_Text.Leave, Group2_Text.Leave, Group3_Text.Leave
        Dim CurrentText As TextBox = CType(sender, TextBox), Index As Integer, SplitVal As Integer = VerifyNumber(CurrentText.Text, 3)
        Dim TotalGroups As Integer
        Dim OtherGroups As Integer
        Dim EnemyNumber() As TextBox = {Group1_Text, Group2_Text, Group3_Text}
        For Index = 0 To 2
            If CurrentText.Tag = CObj(Index) Then
                TotalGroups += SplitVal
            Else
                TotalGroups += Val(EnemyNumber(Index).Text)
            End If
        Next
        If TotalGroups > 8 Then
            For Index = 0 To 2
                If Not (CurrentText.Tag = CObj(Index)) Then
                    OtherGroups += Val(EnemyNumber(Index).Text)
                End If
            Next
            SplitVal = 8 - OtherGroups
        End If
        ' The mask 255 - 4^(2 - Tag) * 12 clears only this group's two bits: Tag 0 gives 63 (bits
        ' 6-7), Tag 1 gives 207 (bits 4-5), Tag 2 gives 243 (bits 2-3). The new count is then
        ' shifted into the same bits.
        CombinationCopy(CombinationNumber * 8 + 4) = CByte((CombinationCopy(CombinationNumber * 8 + 4) And (255 - (4 ^ (2 - CInt(CurrentText.Tag)) * 12))) + CByte(SplitVal << (6 - (CInt(CurrentText.Tag) * 2))))
        ' Writes the capped value back into the box so that the text matches the stored count.
        CurrentText.Text = CStr(SplitVal)
        UpdateListEntry()
        Combination_PictureBox.Refresh()
    End Sub

    ''' <summary>
    ''' Handles SelectionChangeCommitted, which WinForms raises only for a user's choice, so the
    ''' SelectedIndex values set by UpdateForm do not write back through here.
    ''' </summary>
    Private Sub Enemy_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Group3_Combo.SelectionChangeCommitted, Group2_Combo.SelectionChangeCommitted, Group1_Combo.SelectionChangeCommitted
        Dim CurrentCombo As ComboBox = CType(sender, ComboBox)
        CombinationCopy((CombinationNumber * 8) + CInt(CurrentCombo.Tag) + 1) = CByte(IIf(CurrentCombo.SelectedIndex = 224, 255, CurrentCombo.SelectedIndex))
        UpdateListEntry()
        Combination_PictureBox.Refresh()
    End Sub

    Private Sub Position_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Position_Combo.SelectedIndexChanged
        ' Unlike the group combos, this handler also runs when UpdateForm sets SelectedIndex; it
        ' then writes back the value it has just read, so byte 5 is left as it was.
        If Position_Combo.SelectedIndex = 146 Then
            CombinationCopy(CombinationNumber * 8 + 5) = 255
        Else
            CombinationCopy((CombinationNumber * 8) + 5) = CByte(Position_Combo.SelectedIndex)
        End If

        Combination_PictureBox.Refresh()
    End Sub

    Private Sub EnemySpec_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnemySpec_OptionBox.InternalCheckedChange
        Dim CurrentControl As Control
        ' Byte 0 is rebuilt from scratch, so any bit with no checkbox attached is cleared on every
        ' change.
        CombinationCopy(CombinationNumber * 8) = 0
        For Each CurrentControl In EnemySpec_OptionBox.Controls
            If TypeOf (CurrentControl) Is CheckBox Then
                Dim CurrentCheck As CheckBox = CType(CurrentControl, CheckBox)
                If CurrentCheck.Checked Then CombinationCopy(CombinationNumber * 8) += CByte(1 << CInt(CurrentCheck.Tag))
            End If
        Next
    End Sub

    Private Sub CombatSpec_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombatSpec_OptionBox.InternalCheckedChange
        Dim CurrentControl As Control
        ' Masking with 12 keeps only bits 2-3, the battle theme, before the checked flags are
        ' added back in.
        CombinationCopy(CombinationNumber * 8 + 6) = CByte(CombinationCopy(CombinationNumber * 8 + 6) And 12)
        For Each CurrentControl In CombatSpec_OptionBox.Controls
            If TypeOf (CurrentControl) Is CheckBox Then
                Dim CurrentCheck As CheckBox = CType(CurrentControl, CheckBox)
                If CurrentCheck.Checked Then CombinationCopy(CombinationNumber * 8 + 6) += CByte(1 << CInt(CurrentCheck.Tag))
            End If
        Next
    End Sub

    Private Sub BattleTheme_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattleTheme_Combo.SelectedIndexChanged
        ' Masking with 243 clears bits 2-3, and the theme index shifted left by 2 fills them:
        ' theme 3 adds 12.
        CombinationCopy(CombinationNumber * 8 + 6) = CByte(CombinationCopy(CombinationNumber * 8 + 6) And 243) + CByte(BattleTheme_Combo.SelectedIndex << 2)
    End Sub

    Private Sub EnemyGroup_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Group1_Combo.DrawItem, Group2_Combo.DrawItem, Group3_Combo.DrawItem
        Dim CurrentCombo As ComboBox = CType(sender, ComboBox)
        e.DrawBackground()
        '[#]
        e.Graphics.DrawImage(Main.FF4Font(200), 28, e.Bounds.Y + 4)
        If e.Index = 224 Then
            'Empty
            e.Graphics.DrawImage(Main.FF4Font(130), 4, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(133), 12, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(133), 20, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(70), 44, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(104), 52, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(107), 60, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(111), 68, e.Bounds.Y + 4)
            e.Graphics.DrawImage(Main.FF4Font(116), 76, e.Bounds.Y + 4)
        Else
            Dim Index As Integer
            For Index = 0 To 2
                ' Draws the id as three digit glyphs, using glyph 128 + digit; for id 137 the
                ' digits 1, 3 and 7 go at x = 4, 12 and 20.
                e.Graphics.DrawImage(Main.FF4Font(CInt(128 + ((e.Index \ (CLng(10 ^ (2 - Index)))) Mod 10))), Index * 8 + 4, e.Bounds.Y + 4)
            Next
            For Index = 0 To 7
                ' Each name byte is used directly as a glyph index and drawn from x = 44 onward in
                ' steps of 8.
                e.Graphics.DrawImage(Main.FF4Font(Main.FF4Rom(465408 + (e.Index * 8) + Index)), ((Index + 5) * 8) + 4, e.Bounds.Y + 4)
            Next
        End If
    End Sub

    Private Sub Combination_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Combination_PictureBox.Paint
        Dim EnemyIndex, X, Y, GroupIndex As Integer
        For GroupIndex = 0 To 2
            ' PositionSlot has no initializer, so VB keeps its value across passes of the outer
            ' loop. It counts the enemies placed over all three groups and picks the next byte of
            ' the position set; adding "= 0" would stack every group on the first slots.
            Dim PositionSlot As Integer
            For EnemyIndex = 0 To DecodeNumber(CombinationCopy, CombinationNumber * 8 + 4, 6 - (GroupIndex * 2), 2) - 1
                Dim SizeIndex As Integer
                If CombinationCopy((CombinationNumber * 8) + GroupIndex + 1) < 224 Then
                    ' Each enemy has a 4-byte record at 510976 + id * 4: the first byte gives the
                    ' size index, the second the palette, and the third and fourth the tile
                    ' offset. Groups whose byte is 224 or above (such as 255, empty) draw nothing
                    ' and leave PositionSlot unchanged.
                    SizeIndex = DecodeNumber(Main.FF4Rom, 510976 + (CombinationCopy(CombinationNumber * 8 + GroupIndex + 1) * 4), 4)
                    Dim TilePal, TileOffset As Integer
                    TilePal = DecodeNumber(Main.FF4Rom, (510976 + (CombinationCopy(CombinationNumber * 8 + GroupIndex + 1) * 4)) + 1, 8)
                    TileOffset = DecodeNumber(Main.FF4Rom, (510976 + (CombinationCopy(CombinationNumber * 8 + GroupIndex + 1) * 4)) + 2, 16)
                    Dim Width, Height As Object
                    ' The width and height in tiles come from the two bytes at 459102 + SizeIndex
                    ' * 2.
                    Width = DecodeNumber(Main.FF4Rom, 459102 + (SizeIndex * 2), 4)
                    Height = DecodeNumber(Main.FF4Rom, (459102 + (SizeIndex * 2)) + 1, 4)
                    Dim BackColor As Color
                    BackColor = GetColor(Main.FF4Rom, 946176 + (TilePal * 16), 255)
                    ' Each byte of the 8-byte position set at 463360 + set * 8 gives the X and Y
                    ' of one slot in tile units; multiplying by 8 turns them into pixels.
                    Dim StartingX As Integer = DecodeNumber(Main.FF4Rom, 463360 + (CInt(CombinationCopy(CombinationNumber * 8 + 5)) * 8) + PositionSlot, 4, 4) * 8
                    Dim StartingY As Integer = DecodeNumber(Main.FF4Rom, 463360 + (CInt(CombinationCopy(CombinationNumber * 8 + 5)) * 8) + PositionSlot, 4) * 8
                    For Y = 0 To Height - 1
                        For X = 0 To Width - 1
                            ' Tiles are 24 bytes apart, stored row after row. The tile offset is
                            ' taken relative to 32768 from 295424, so offset 32768 with X = 1, Y =
                            ' 1 and Width = 4 reads from 295424 + 24 + 96.
                            DrawTile(Main.FF4Rom, 295424 + (((TileOffset - 32768) * 8) + (X * 24)) + ((Y * Width) * 24), Main.FF4Rom, 946176 + (TilePal * 16), 3, e.Graphics, (StartingX + (X * 8)) + 8, StartingY + (Y * 8), 1, BackColor, Color.Empty)
                        Next
                    Next Y
                    PositionSlot += 1
                End If
            Next EnemyIndex
        Next GroupIndex
    End Sub

#End Region

#Region "Button Events"

    Private Sub ApplyChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        ' Copies all 4096 bytes of the working copy back into Main.FF4Rom; nothing edited on this
        ' form reaches the ROM array before this runs.
        Array.Copy(CombinationCopy, 0, Main.FF4Rom, 459264, 4096)
    End Sub

    Private Sub UndoCombinationChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoCombination_Button.Click
        ' Restores only the selected entry's 8 bytes from the ROM; UpdateForm resets the controls
        ' and redraws the preview, and UpdateListEntry fixes the row text.
        Array.Copy(Main.FF4Rom, 459264 + (CombinationNumber * 8), CombinationCopy, (CombinationNumber * 8), 8)
        UpdateForm()
        UpdateListEntry()
    End Sub

    Private Sub UndoAllChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(Main.FF4Rom, 459264, CombinationCopy, 0, 4096)
        Combination_List.BeginUpdate()
        ' CombinationNumber serves as the loop variable because UpdateListEntry reads it. That is
        ' why it has to be set back from the list selection afterwards, or later edits would go to
        ' entry 511.
        For CombinationNumber = 0 To 511
            UpdateListEntry()
        Next
        Combination_List.EndUpdate()
        CombinationNumber = Combination_List.SelectedIndex
        UpdateForm()
    End Sub

#End Region

End Class
