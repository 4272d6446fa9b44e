''' <summary>
''' Keeps a 1024-byte working copy of the spell colour table, copied out of FF4Rom at &amp;H74D00,
''' as 64 palettes of 16 bytes, each holding eight 2-byte colours. Choosing a palette in the list or
''' clicking a colour circle sets PaletteNumber and ColorNumber; every read and write then uses
''' offset PaletteNumber * 16 + ColorNumber * 2 through GetColor and PutColor. Edits touch only the
''' copy until Apply writes all 1024 bytes back, and the undo buttons reload from FF4Rom.
''' </summary>
Public Class SpellTableEditor_Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        System.Array.Copy(FF4Rom, &H74D00, SpellColorCopy, 0, 1024)
        FillLists()

        Me.Palette_List.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Size is 64 palettes times 16 bytes, so palette 63 ends exactly at byte 1023.
    ''' </summary>
    Public SpellColorCopy(1023) As Byte
    ''' <summary>
    ''' PaletteNumber is 0 to 63; ColorNumber picks one of the eight 2-byte colours inside it.
    ''' </summary>
    Private PaletteNumber As Integer
    Private ColorNumber As Integer

    Private Sub FillLists()
        FillPalette()
    End Sub

    Private Sub FillPalette()
        Dim Count As Integer

        Me.Palette_List.Items.Clear()
        For Count = 0 To 63
            Me.Palette_List.Items.Add("Palette #" & Format(Count, "00"))
        Next
    End Sub

    Private Sub UpdatePalette()
        Dim ColorValue As Color

        Me.Palette_PictureBox.Refresh()

        ' For palette 2, colour 5 this reads bytes 42 and 43 of the copy.
        ColorValue = GetColor(SpellColorCopy, PaletteNumber * 16 + ColorNumber * 2, 255)
        Me.Red_Text.Text = CType(ColorValue.R, String)
        Me.Green_Text.Text = CType(ColorValue.G, String)
        Me.Blue_Text.Text = CType(ColorValue.B, String)
    End Sub

    Private Sub PaintPalette(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Palette_PictureBox.Paint
        Dim BrushColor As New SolidBrush(Color.Black)
        Dim BorderColor As New SolidBrush(Color.Black)
        Dim ColorSize, BorderSize, BoxSize As Integer
        Dim Count As Integer

        ColorSize = 48
        BorderSize = 1
        ' Each cell is 48 + 8 = 56 pixels, the same 56 that Color_Changed divides mouse
        ' coordinates by.
        BoxSize = ColorSize + BorderSize * 8

        For Count = 0 To 7
            BrushColor.Color = GetColor(SpellColorCopy, PaletteNumber * 16 + Count * 2, 255)
            ' The selected colour gets a black disc filling its whole cell; the others get a ring
            ' 3 pixels in, 50 pixels wide, so only a 1-pixel edge shows.
            If Count = ColorNumber Then
                e.Graphics.FillEllipse(BorderColor, (Count Mod 4) * BoxSize, (Count \ 4) * BoxSize, BoxSize, BoxSize)
            Else
                e.Graphics.FillEllipse(BorderColor, (Count Mod 4) * BoxSize + BorderSize * 3, (Count \ 4) * BoxSize + BorderSize * 3, ColorSize + BorderSize * 2, ColorSize + BorderSize * 2)
            End If
            e.Graphics.FillEllipse(BrushColor, (Count Mod 4) * BoxSize + BorderSize * 4, (Count \ 4) * BoxSize + BorderSize * 4, ColorSize, ColorSize)
        Next Count

        BrushColor.Dispose()
        BorderColor.Dispose()
    End Sub

    Private Sub Palette_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Palette_List.SelectedIndexChanged
        If Palette_List.SelectedIndex <> -1 Then
            PaletteNumber = Palette_List.SelectedIndex
            UpdatePalette()
        End If
    End Sub

    Private Sub Color_Changed(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Palette_PictureBox.MouseUp
        Dim Obj As Control
        Dim TextBox As TextBox

        ' A focused component box is committed first, so its pending value is stored into the old
        ' colour before ColorNumber moves.
        For Each Obj In Component_OptionBox.Controls
            If TypeOf Obj Is TextBox Then
                TextBox = CType(Obj, TextBox)
                If TextBox.Focused Then
                    Component_Changed(TextBox, Nothing)
                End If
            End If
        Next

        ' Maps the click to a 4-by-2 grid: X=130, Y=70 gives (70 \ 56) * 4 + 130 \ 56 = 4 + 2 = 6.
        ColorNumber = (e.Y \ 56) * 4 + e.X \ 56
        UpdatePalette()
    End Sub

    Private Sub Component_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Component_OptionBox.InternalTextLeave
        Dim Number As Integer
        Dim Box As TextBox

        Box = CType(sender, TextBox)
        Number = VerifyNumber(Box.Text, 255)
        ' Rounds down to a multiple of 8, so 203 becomes 200 and the box shows the value that is
        ' stored.
        Number = Number - (Number Mod 8)
        Box.Text = CType(Number, String)

        PutColor(SpellColorCopy, PaletteNumber * 16 + ColorNumber * 2, CType(Me.Red_Text.Text, Integer), CType(Me.Green_Text.Text, Integer), CType(Me.Blue_Text.Text, Integer))
        Me.Palette_PictureBox.Refresh()
    End Sub

    Private Sub Open_ColorPicker(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPicker_Button.Click
        Dim ColorPicker As New ColorDialog
        ColorPicker.FullOpen = True
        ColorPicker.Color = GetColor(SpellColorCopy, PaletteNumber * 16 + ColorNumber * 2, 255)

        If ColorPicker.ShowDialog() = DialogResult.OK Then
            PutColor(SpellColorCopy, PaletteNumber * 16 + ColorNumber * 2, ColorPicker.Color)
        End If

        UpdatePalette()
    End Sub

    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        ' Commits the whole working table to FF4Rom; nothing else here writes back.
        System.Array.Copy(SpellColorCopy, 0, FF4Rom, &H74D00, &H400)
    End Sub

    ''' <summary>
    ''' Reloads only the current palette's 16 bytes; refilling the list resets the selection, so
    ''' reselecting PaletteNumber fires Palette_Changed and redraws.
    ''' </summary>
    Private Sub UndoPaletteChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoEntry_Button.Click
        ' Undo Palette
        System.Array.Copy(FF4Rom, &H74D00 + PaletteNumber * 16, SpellColorCopy, PaletteNumber * 16, 16)
        FillPalette()
        Me.Palette_List.SelectedIndex = PaletteNumber
    End Sub

    ''' <summary>
    ''' Reloads all 64 palettes from FF4Rom while keeping the current palette selected.
    ''' </summary>
    Private Sub UndoTabChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoTable_Button.Click
        ' Undo Table
        System.Array.Copy(FF4Rom, &H74D00, SpellColorCopy, 0, 1024)
        FillPalette()
        Me.Palette_List.SelectedIndex = PaletteNumber
    End Sub

    ''' <summary>
    ''' Does the same full reload as the table undo.
    ''' </summary>
    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        ' Undo ALL
        System.Array.Copy(FF4Rom, &H74D00, SpellColorCopy, 0, 1024)
        FillPalette()
        Me.Palette_List.SelectedIndex = PaletteNumber
    End Sub

End Class
