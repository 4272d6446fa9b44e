' Lets the user edit the game's spell and enemy-attack records held in MAIN.FF4Rom. The
' constructor copies four ROM regions (stats, spell names, attack names, visual data) into working
' arrays, and the handlers in this class change only those copies until Apply writes them all
' back. Selecting a list entry sets SpellNumber, and UpdateForm decodes that entry's bytes into
' the controls; each control's handler then packs its value into the right bits of the same entry.
' Entries 0-71 are spells with six-byte names, entries 72-191 are attacks with eight-byte names,
' and each of the 192 has a six-byte stats record. The list and name box are drawn glyph by glyph
' from the name bytes with Main.FF4Font.
Option Explicit On 

Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text

Public Class SpellEditor_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Working copies sized to the lengths copied: 192 stats records of 6 bytes, 72 spell names of
    ''' 6 bytes, 120 attack names of 8 bytes, and 768 bytes of four-byte visual records.
    ''' </summary>
    Public SpellStatsCopy(1535) As Byte    'Copys of FF4Rom Data
    Public SpellNameCopy(431) As Byte
    Public AttackNameCopy(959) As Byte
    Public VisualDataCopy(767) As Byte

    ''' <summary>
    ''' Entry being edited, 0-191; every handler uses it to locate its bytes. It keeps its value
    ''' while the list is cleared, which lets the undo handlers reselect it.
    ''' </summary>
    Dim SpellNumber As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'COPY SPELL DATA INTO SpellEditor MEMORY
        Array.Copy(MAIN.FF4Rom, 498080, SpellStatsCopy, 0, 1536)
        Array.Copy(MAIN.FF4Rom, 494336, SpellNameCopy, 0, 432)
        Array.Copy(MAIN.FF4Rom, 494768, AttackNameCopy, 0, 960)
        Array.Copy(MAIN.FF4Rom, 500304, VisualDataCopy, 0, 768)

        'FILL LISTS AND UPDATE FORM
        FillLists()
        ' Raises SelectedIndexChanged, which runs Spell_Changed and then UpdateForm for entry 0.
        Spell_List.SelectedIndex = 0    'Executes 'UpdateForm()'

    End Sub

    ''' <summary>
    ''' Rebuilds both lists from the working copies. Items are numbered 000-191, so an item's index
    ''' equals its entry number; clearing Spell_List drops the selection, which is why callers set
    ''' SelectedIndex again afterward.
    ''' </summary>
    Private Sub FillLists()
        Dim i As Integer

        'Init Colors
        Spell_List.BackColor = GetColor(Main.FF4Rom, 428498, 255)
        Name_PictureBox.BackColor = GetColor(Main.FF4Rom, 428498, 255)

        'Clear Out Spell_List
        Spell_List.Items.Clear()

        'Fill Spell_List
        For i = 0 To 71
            ' Spell i's name starts at i*6; spell 10 reads bytes 60-65.
            Spell_List.Items.Add(Format(i, "000") & ": " & DecodeName(SpellNameCopy, i * 6, 6))
        Next
        For i = 0 To 119
            ' Attacks follow the 72 spells in the list, so attack i is shown as entry i+72 while
            ' its name starts at i*8 in AttackNameCopy.
            Spell_List.Items.Add(Format((i + 72), "000") & ": " & DecodeName(AttackNameCopy, i * 8, 8))
        Next

        'Clear Out SpellPalette_Combo
        SpellPalette_Combo.Items.Clear()

        'Fill SpellPalette_Combo
        For i = 0 To 63
            ' The combo index is the palette number stored in the first byte of a visual record.
            SpellPalette_Combo.Items.Add("Palette #" & Format(i, "00"))
        Next
    End Sub

    ''' <summary>
    ''' Decodes the stats record at SpellNumber*6 and the visual record into the controls. When
    ''' setting a combo index or check state changes it, that control's change handler runs and
    ''' writes the value just shown back into the copy; the text boxes write back only on Leave.
    ''' </summary>
    Private Sub UpdateForm()
        Dim i As Integer
        Dim RadioArray() As RadioButton

        'Update Name_Text
        Select Case SpellNumber

            Case 0 To 71
                Name_Text.Text = DecodeName(SpellNameCopy, SpellNumber * 6, 6)
            ' Attack names are offset past the 72 spells: entry 75 reads AttackNameCopy bytes
            ' 24-31.
            Case 72 To 191
                Name_Text.Text = DecodeName(AttackNameCopy, (SpellNumber - 72) * 8, 8)
        End Select

        'Update Target_OptionBox
        ReDim RadioArray(7)
        RadioArray(0) = Target0_Check
        RadioArray(1) = Target1_Check
        RadioArray(2) = Target2_Check
        RadioArray(3) = Target3_Check
        RadioArray(4) = Target4_Check
        RadioArray(5) = Target5_Check
        RadioArray(6) = Target6_Check
        RadioArray(7) = Target7_Check
        ' The top three bits of byte 0 pick one of the eight target buttons; Target_Changed writes
        ' the same bits back from Target_OptionBox.
        RadioArray(DecodeNumber(SpellStatsCopy, SpellNumber * 6, 5, 3)).Checked = True

        'Update Effect_Combo
        i = DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 3, 7)
        ' The effect is the low seven bits of byte 3. Values up to 53 are combo items directly and
        ' later items map to the raw value minus 72, so raw 126 selects item 54; Effect_Changed
        ' applies the reverse mapping.
        If i <= 53 Then
            Effect_Combo.SelectedIndex = i
        Else : Effect_Combo.SelectedIndex = i - 72
        End If

        'Update Code_Combo
        Code_Combo.SelectedIndex = DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 4, 7) Mod 64

        'Update CastingTime_Text
        CastingTime_Text.Text = DecodeNumber(SpellStatsCopy, SpellNumber * 6, 5)

        'Update MPCost_Text
        MPCost_Text.Text = DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 5, 7)

        'Update Byte2_Text
        Byte2_Text.Text = DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 2, 8)

        'Update MachineRes_Check
        MachineRes_Check.Checked = BitValue(SpellStatsCopy(SpellNumber * 6 + 3), 7)

        'Update HitAnim_Check
        HitAnim_Check.Checked = BitValue(SpellStatsCopy(SpellNumber * 6 + 4), 7)

        'Update IgnoreWalls_Check
        IgnoreWalls_Check.Checked = BitValue(SpellStatsCopy(SpellNumber * 6 + 5), 7)

        '(NEW VERSION)     Update Byte1_Text Stuff     (NEW VERSION)
        'Update Byte1_Text
        Byte1_Text.Text = DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 1, 8)

        'Update Byte1_Text Stuff
        Select Case DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 3, 7)

            ' These effects treat byte 1 as power, and the label shows it times four; 25 gives
            ' "Base = 100".
            Case 0, 1, 2, 3, 4, 5, 21, 23
                Byte1_Text.Visible = True
                Byte1_Label.Text = "Power"
                Byte1Expl_Label.Text = "Base = " & CInt(Val(Byte1_Text.Text)) * 4

            ' For these effects the byte-1 box is hidden and its text set to 0.
            Case 6, 10, 11, 18, 22
                Byte1_Text.Text = "0"
                Byte1_Text.Visible = False
                Byte1_Label.Text = ""
                Byte1Expl_Label.Text = ""

            Case 15
                Byte1_Text.Visible = True
                Byte1_Label.Text = "Speed Modifier"
                Byte1Expl_Label.Text = ""

            ' Here byte 1 acts as a divisor: the two labels frame the text box value as "1 / n" of
            ' the caster's or target's HP.
            Case 20
                Byte1_Text.Visible = True
                Byte1_Label.Text = "Base =  1 /"
                Byte1Expl_Label.Text = "of caster's HP"

            Case 30
                Byte1_Text.Visible = True
                Byte1_Label.Text = "DMG =  1 /"
                Byte1Expl_Label.Text = "of target's HP"

            Case Else
                Byte1_Text.Visible = True
                Byte1_Label.Text = "?  (Byte1)"
                Byte1Expl_Label.Text = ""
        End Select

        'Update Visual Data Stuff
        If SpellNumber <> 0 Then
            SpellPalette_Label.Visible = True
            SpellPalette_Combo.Visible = True
            SpellPalette_PictureBox.Visible = True
            VisualData_Label.Visible = True
            VisualData1_Text.Visible = True
            VisualData2_Text.Visible = True
            VisualData3_Text.Visible = True

            ' When this changes the index, SpellPalette_Changed repaints the swatches and stores
            ' the same index back.
            SpellPalette_Combo.SelectedIndex = DecodeNumber(VisualDataCopy, ((SpellNumber - 1) * 4), 8)

            VisualData1_Text.Text = DecodeNumber(VisualDataCopy, ((SpellNumber - 1) * 4) + 1, 8)
            VisualData2_Text.Text = DecodeNumber(VisualDataCopy, ((SpellNumber - 1) * 4) + 2, 8)
            VisualData3_Text.Text = DecodeNumber(VisualDataCopy, ((SpellNumber - 1) * 4) + 3, 8)

        Else
            SpellPalette_Label.Visible = False
            SpellPalette_Combo.Visible = False
            SpellPalette_PictureBox.Visible = False
            VisualData_Label.Visible = False
            VisualData1_Text.Visible = False
            VisualData2_Text.Visible = False
            VisualData3_Text.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Draws the eight colors of the selected palette as 16-pixel swatches, each inside an 18-pixel
    ''' black square, spaced 20 pixels apart. Palettes are 16 bytes of eight two-byte colors from
    ''' &amp;H74D00, so palette 2, color 3 is read at &amp;H74D00 + 32 + 6.
    ''' </summary>
    Private Sub PaintPalette(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SpellPalette_PictureBox.Paint

        Dim i As Integer
        Dim FillBrush As New System.Drawing.SolidBrush(Color.Black)
        Dim BackBrush As New System.Drawing.SolidBrush(Color.Black)

        For i = 0 To 7
            FillBrush.Color = GetColor(Main.FF4Rom, &H74D00 + SpellPalette_Combo.SelectedIndex * &H10 + i * 2, 255)
            e.Graphics.FillRectangle(BackBrush, i * 20, 0, 18, 18)
            e.Graphics.FillRectangle(FillBrush, i * 20 + 1, 1, 16, 16)
        Next
        ' Both brushes are created on each paint, so both are disposed here.
        FillBrush.Dispose()
        BackBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Clearing the list in FillLists raises this with index -1; the guard keeps SpellNumber on the
    ''' last real entry. The name box is repainted before the controls are refreshed for the new
    ''' entry.
    ''' </summary>
    Private Sub Spell_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spell_List.SelectedIndexChanged
        If Spell_List.SelectedIndex <> -1 Then
            SpellNumber = Spell_List.SelectedIndex
            Name_PictureBox.Refresh()
            UpdateForm()
        End If

    End Sub
    ''' <summary>
    ''' Runs when the name box loses focus: VerifyString fits the text to the entry's name length,
    ''' the result is echoed back, encoded and copied over the entry's name bytes. The list item is
    ''' then replaced so its owner-drawn row repaints from the new bytes.
    ''' </summary>
    Private Sub Name_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Name_Text.Leave
        Dim NewName As String
        Dim Data() As Byte
        Select Case SpellNumber

            Case 0 To 71
                NewName = VerifyString(Name_Text.Text, 6)
                Name_Text.Text = NewName

                ReDim Data(6 - 1)
                ' EncodeName's array replaces the one from ReDim; its first six bytes are what get
                ' copied.
                Data = EncodeName(NewName, 6)

                Array.Copy(Data, 0, SpellNameCopy, SpellNumber * 6, 6)
                Name_PictureBox.Refresh()

            Case 72 To 191
                NewName = VerifyString(Name_Text.Text, 8)
                Name_Text.Text = NewName

                ReDim Data(8 - 1)
                Data = EncodeName(NewName, 8)

                Array.Copy(Data, 0, AttackNameCopy, (SpellNumber - 72) * 8, 8)
                Name_PictureBox.Refresh()

        End Select
        Spell_List.Items.Item(SpellNumber) = Format(SpellNumber, "000") & ": " & Name_Text.Text

    End Sub

    ''' <summary>
    ''' Rebuilds byte 3 from the kept bit 7 (MachineRes_Check) plus the effect value; items above 53
    ''' add 72, so item 54 stores 126 with bit 7 clear.
    ''' </summary>
    Private Sub Effect_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Effect_Combo.SelectedIndexChanged
        If Effect_Combo.SelectedIndex <= 53 Then
            SpellStatsCopy(SpellNumber * 6 + 3) = (SpellStatsCopy(SpellNumber * 6 + 3) And 128) + Effect_Combo.SelectedIndex
        Else
            SpellStatsCopy(SpellNumber * 6 + 3) = (SpellStatsCopy(SpellNumber * 6 + 3) And 128) + Effect_Combo.SelectedIndex + 72
        End If
    End Sub
    Private Sub Code_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Code_Combo.SelectedIndexChanged
        ' Bit 7 of byte 4 belongs to HitAnim_Check and is kept, and so is bit 6, which the combo
        ' does not show. The combo index becomes the low bits.
        SpellStatsCopy(SpellNumber * 6 + 4) = (SpellStatsCopy(SpellNumber * 6 + 4) And 192) + Code_Combo.SelectedIndex
    End Sub
    ''' <summary>
    ''' Passes the text through VerifyNumber with a limit of 255, stores it as the whole of byte 1,
    ''' and refreshes only the explanation label using the same effect cases as UpdateForm; the
    ''' label text and box visibility stay as UpdateForm set them.
    ''' </summary>
    Private Sub Byte1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte1_Text.Leave
        Byte1_Text.Text = VerifyNumber(Byte1_Text.Text, 255)
        SpellStatsCopy(SpellNumber * 6 + 1) = Val(Byte1_Text.Text)

        Select Case DecodeNumber(SpellStatsCopy, SpellNumber * 6 + 3, 7)

            Case 0, 1, 2, 3, 4, 5, 21, 23
                Byte1Expl_Label.Text = "Base = " & CInt(Val(Byte1_Text.Text)) * 4

            Case 6, 10, 11, 18, 22
                Byte1Expl_Label.Text = ""

            Case 15
                Byte1Expl_Label.Text = ""

            Case 20
                Byte1Expl_Label.Text = "of caster's HP"

            Case 30
                Byte1Expl_Label.Text = "of target's HP"

            Case Else
                Byte1Expl_Label.Text = ""
        End Select

    End Sub
    ''' <summary>
    ''' Casting time is the low five bits of byte 0 (0-31); And 224 keeps the three target bits.
    ''' Byte &amp;HA3 with time 7 becomes &amp;HA7.
    ''' </summary>
    Private Sub CastingTime_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CastingTime_Text.Leave
        CastingTime_Text.Text = VerifyNumber(CastingTime_Text.Text, 31)
        SpellStatsCopy(SpellNumber * 6) = (SpellStatsCopy(SpellNumber * 6) And 224) + Val(CastingTime_Text.Text)
    End Sub
    ''' <summary>
    ''' MP cost is the low seven bits of byte 5 (0-127); bit 7 belongs to IgnoreWalls_Check and is
    ''' kept.
    ''' </summary>
    Private Sub MPCost_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPCost_Text.Leave
        MPCost_Text.Text = VerifyNumber(MPCost_Text.Text, 127)
        SpellStatsCopy((SpellNumber * 6) + 5) = (SpellStatsCopy((SpellNumber * 6) + 5) And 128) + Val(MPCost_Text.Text)
    End Sub
    ''' <summary>
    ''' Shifts the chosen target into bits 5-7 of byte 0 and keeps the casting time bits; target 3
    ''' adds 96.
    ''' </summary>
    Private Sub Target_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Target_OptionBox.InternalCheckedChange
        SpellStatsCopy(SpellNumber * 6) = (SpellStatsCopy(SpellNumber * 6) And 31) + (Target_OptionBox.selected << 5)

    End Sub
    ''' <summary>
    ''' Byte 2 is stored whole after VerifyNumber with a limit of 255.
    ''' </summary>
    Private Sub Byte2_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byte2_Text.Leave
        Byte2_Text.Text = VerifyNumber(Byte2_Text.Text, 255)
        SpellStatsCopy(SpellNumber * 6 + 2) = Val(Byte2_Text.Text)
    End Sub

    ''' <summary>
    ''' Mod 128 clears bit 7 and keeps the low seven bits, then a checked box adds 128; the next two
    ''' handlers set bit 7 of bytes 4 and 5 the same way.
    ''' </summary>
    Private Sub Byte3b7_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachineRes_Check.CheckedChanged
        SpellStatsCopy(SpellNumber * 6 + 3) = (SpellStatsCopy(SpellNumber * 6 + 3) Mod 128) + IIf(MachineRes_Check.Checked = True, 128, 0)
    End Sub
    Private Sub Byte4b7_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HitAnim_Check.CheckedChanged
        SpellStatsCopy(SpellNumber * 6 + 4) = (SpellStatsCopy(SpellNumber * 6 + 4) Mod 128) + IIf(HitAnim_Check.Checked = True, 128, 0)
    End Sub
    Private Sub IgnoreWalls_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IgnoreWalls_Check.CheckedChanged
        SpellStatsCopy(SpellNumber * 6 + 5) = (SpellStatsCopy(SpellNumber * 6 + 5) Mod 128) + IIf(IgnoreWalls_Check.Checked = True, 128, 0)
    End Sub

    ''' <summary>
    ''' The swatches are repainted from the new index, and the index goes into the first byte of the
    ''' entry's four-byte visual record.
    ''' </summary>
    Private Sub SpellPalette_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellPalette_Combo.SelectedIndexChanged
        SpellPalette_PictureBox.Refresh()
        VisualDataCopy((SpellNumber - 1) * 4) = SpellPalette_Combo.SelectedIndex

    End Sub
    ''' <summary>
    ''' Shared Leave handler for the three visual text boxes: each box's Tag is added to the
    ''' record's base offset to pick which byte it edits, after VerifyNumber limits the value to
    ''' 255.
    ''' </summary>
    Private Sub VisualData_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualData1_Text.Leave, VisualData2_Text.Leave, VisualData3_Text.Leave
        Dim TempTextBox As TextBox = sender
        Dim TempValue As Integer
        TempValue = VerifyNumber(TempTextBox.Text, 255)
        TempTextBox.Text = TempValue
        VisualDataCopy(((SpellNumber - 1) * 4) + CInt(TempTextBox.Tag)) = TempValue
    End Sub

    ''' <summary>
    ''' Writes all four working copies back into MAIN.FF4Rom at the offsets and lengths they were
    ''' read from; this is the one handler here that changes the ROM buffer.
    ''' </summary>
    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        Array.Copy(SpellStatsCopy, 0, Main.FF4Rom, 498080, 1536)
        Array.Copy(SpellNameCopy, 0, Main.FF4Rom, 494336, 432)
        Array.Copy(AttackNameCopy, 0, Main.FF4Rom, 494768, 960)
        Array.Copy(VisualDataCopy, 0, Main.FF4Rom, 500304, 768)

    End Sub

    ''' <summary>
    ''' Reloads the current entry's name, stats record and, for entries other than 0, visual record
    ''' from the ROM buffer, then rebuilds the lists and reselects the entry so UpdateForm shows the
    ''' restored values. Unapplied edits to other entries are kept.
    ''' </summary>
    Private Sub UndoSpellChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoSpell_Button.Click
        Select Case SpellNumber

            Case 0 To 71
                Array.Copy(Main.FF4Rom, 494336 + (SpellNumber * 6), SpellNameCopy, SpellNumber * 6, 6)
            Case 72 To 191
                Array.Copy(Main.FF4Rom, 494768 + ((SpellNumber - 72) * 8), AttackNameCopy, (SpellNumber - 72) * 8, 8)
        End Select

        Array.Copy(Main.FF4Rom, 498080 + (SpellNumber * 6), SpellStatsCopy, SpellNumber * 6, 6)
        If SpellNumber <> 0 Then
            Array.Copy(Main.FF4Rom, 500304 + ((SpellNumber - 1) * 4), VisualDataCopy, (SpellNumber - 1) * 4, 4)
        End If

        FillLists()
        Spell_List.SelectedIndex = SpellNumber

    End Sub
    ''' <summary>
    ''' Discards every unapplied edit by copying all four regions from the ROM buffer again, then
    ''' reselects the same entry.
    ''' </summary>
    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(Main.FF4Rom, 498080, SpellStatsCopy, 0, 1536)
        Array.Copy(Main.FF4Rom, 494336, SpellNameCopy, 0, 432)
        Array.Copy(Main.FF4Rom, 494768, AttackNameCopy, 0, 960)
        Array.Copy(Main.FF4Rom, 500304, VisualDataCopy, 0, 768)
        FillLists()
        Spell_List.SelectedIndex = SpellNumber
    End Sub

    ''' <summary>
    ''' Owner-draws each row from the working byte arrays with 8-pixel FF4Font glyphs: three digits,
    ''' a colon at column 3, and the name from column 5, so a renamed entry shows its new bytes once
    ''' its row repaints.
    ''' </summary>
    Private Sub SpellList_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Spell_List.DrawItem

        Dim i As Integer

        e.DrawBackground()

        'Draw Spell #
        For i = 0 To 2
            ' Digit i is (Index \ 10^(2-i)) Mod 10, drawn as glyph &H80 plus the digit; index 147
            ' gives 1, 4, 7.
            e.Graphics.DrawImage(Main.FF4Font(&H80 + ((e.Index \ (10 ^ (2 - i))) Mod 10)), i * 8, e.Bounds.Y + 4)
        Next

        'Draw Colon
        e.Graphics.DrawImage(Main.FF4Font(&HC8), 3 * 8, e.Bounds.Y + 4)

        'Draw Spell/Attack Name
        If Main.JapROM = False Then

            ' Non-Japanese ROMs draw each name byte directly as its glyph.
            Select Case e.Index
                Case 0 To 71

                    For i = 0 To 5
                        e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i)), (i + 5) * 8, e.Bounds.Y + 4)
                    Next
                Case 72 To 191
                    For i = 0 To 7
                        e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i)), (i + 5) * 8, e.Bounds.Y + 4)
                    Next
            End Select
        Else
            ' Japanese ROMs remap byte ranges to other glyphs by adding an offset and draw a mark
            ' glyph (&HC0 or &HC1) one row higher at Y-4; byte &H12 draws glyph &H91 with &HC0
            ' above it. Bytes outside the ranges are drawn unchanged.
            Select Case e.Index
                Case 0 To 71
                    ' The first byte of a spell name is drawn without remapping; only bytes 1-5 go
                    ' through the ranges.
                    e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy(e.Index * 6)), 5 * 8, e.Bounds.Y + 4)

                    For i = 1 To 5
                        Select Case SpellNameCopy((e.Index * 6) + i)
                            Case &HF
                                e.Graphics.DrawImage(Main.FF4Font(&HCC), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H10 To &H1E
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &H7F), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H1F To &H23
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &H84), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H24 To &H28
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &H7F), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC1), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H29 To &H37
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &HA6), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H38 To &H3C
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &HAB), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H3D To &H41
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i) + &HA6), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC1), (i + 5) * 8, e.Bounds.Y - 4)

                            Case Else
                                e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((e.Index * 6) + i)), (i + 5) * 8, e.Bounds.Y + 4)
                        End Select
                    Next
                ' Attack names send all eight bytes through the same ranges.
                Case 72 To 191
                    For i = 0 To 7
                        Select Case AttackNameCopy(((e.Index - 72) * 8) + i)
                            Case &HF
                                e.Graphics.DrawImage(Main.FF4Font(&HCC), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H10 To &H1E
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &H7F), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H1F To &H23
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &H84), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H24 To &H28
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &H7F), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC1), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H29 To &H37
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &HA6), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H38 To &H3C
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &HAB), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC0), (i + 5) * 8, e.Bounds.Y - 4)
                            Case &H3D To &H41
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i) + &HA6), (i + 5) * 8, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(Main.FF4Font(&HC1), (i + 5) * 8, e.Bounds.Y - 4)
                            Case Else
                                e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((e.Index - 72) * 8) + i)), (i + 5) * 8, e.Bounds.Y + 4)
                        End Select
                    Next
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the current entry's name bytes as glyphs scaled to 16x16, one every 16 pixels from
    ''' x=1; unlike the list, no Japanese remapping is applied here.
    ''' </summary>
    Private Sub Name_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Name_PictureBox.Paint
        Dim i As Integer

        Select Case SpellNumber
            Case 0 To 71
                For i = 0 To 5
                    e.Graphics.DrawImage(Main.FF4Font(SpellNameCopy((SpellNumber * 6) + i)), i * 16 + 1, 1, 16, 16)
                Next
            Case 72 To 191
                For i = 0 To 7
                    e.Graphics.DrawImage(Main.FF4Font(AttackNameCopy(((SpellNumber - 72) * 8) + i)), i * 16 + 1, 1, 16, 16)
                Next
        End Select

    End Sub

End Class
