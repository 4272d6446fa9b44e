''' <summary>
''' Shows one of three tile maps stored in the FF4Rom bytes in a scrollable picture box that can be
''' zoomed. The constructor first builds three sets of 128 16x16 tile bitmaps from FF4Rom. PaintMap
''' then decodes the selected map row by row and draws only the cells that fall inside the scrolled
''' view, each scaled to TrackBar1.Value pixels. The scroll, zoom and map-choice handlers only reset
''' the view or repaint it. All view state therefore lives in the two scroll bars, TrackBar1 and
''' Map_OptionBox.selected.
''' </summary>
Public Class OverworldMapViewer_Form

    ''' <summary>
    ''' ExtractTiles must run before the form first paints, because every painter indexes the tile
    ''' arrays it fills.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ExtractTiles()
        Map_OptionBox.selected = 0
    End Sub

    ''' <summary>
    ''' Each array holds 128 tiles, indexed 0 to 127. That matches map bytes below &amp;H80 and run
    ''' bytes minus &amp;H80.
    ''' </summary>
    Dim OverworldTile(127) As Bitmap
    Dim UnderworldTile(127) As Bitmap
    Dim MoonTile(127) As Bitmap

    ''' <summary>
    ''' Builds each 16x16 tile from four 8x8 quadrants, using three sets of tables that differ only
    ''' in their base addresses.
    ''' </summary>
    Private Sub ExtractTiles()
        'TILE EXTRACTION
        For i As Integer = 0 To 127
            OverworldTile(i) = New Bitmap(16, 16)
            ' j picks the quadrant: j Mod 2 is left or right, and j \ 2 is top or bottom. So j = 0
            ' is top-left and j = 3 is bottom-right.
            For j As Integer = 0 To 3
                'get the "type" of tile
                Dim Tile As Integer = FF4Rom(&HA0200 + j * &H80 + i)
                'get the address of the graphics of this type of tile
                Dim Address As Integer = &HA0B00
                ' The per-type byte is doubled because each colour entry is two bytes wide.
                Address += FF4Rom(&HA0800 + Tile) * &H2
                ' Walks the 64 pixels of one 8x8 quadrant in row order.
                For y As Integer = 0 To 63
                    ' Each 8x8 graphic takes &H20 bytes, so two pixels share a byte: y \ 2 picks
                    ' the byte and y Mod 2 picks the argument 0 or 4. The decoded colour number is
                    ' doubled and added to the colour base address.
                    Dim c As Color = GetColor(FF4Rom, Address + DecodeNumber(FF4Rom, &HE8200 + Tile * &H20 + y \ 2, IIf(y Mod 2 = 0, 0, 4), 4) * &H2, 255)
                    ' For example, j = 3 and y = 10 give the pixel (8 + 2, 8 + 1) = (10, 9).
                    OverworldTile(i).SetPixel((j Mod 2) * 8 + (y Mod 8), (j \ 2) * 8 + (y \ 8), c)
                Next
            Next
        Next
        ' Same layout as the first set, using the second set of tables.
        For i As Integer = 0 To 127
            UnderworldTile(i) = New Bitmap(16, 16)
            For j As Integer = 0 To 3
                'get the "type" of tile
                Dim Tile As Integer = FF4Rom(&HA0400 + j * &H80 + i)
                'get the address of the graphics of this type of tile
                Dim Address As Integer = &HA0B80
                Address += FF4Rom(&HA0900 + Tile) * &H2
                For y As Integer = 0 To 63
                    Dim c As Color = GetColor(FF4Rom, Address + DecodeNumber(FF4Rom, &HEA200 + Tile * &H20 + y \ 2, IIf(y Mod 2 = 0, 0, 4), 4) * &H2, 255)
                    UnderworldTile(i).SetPixel((j Mod 2) * 8 + (y Mod 8), (j \ 2) * 8 + (y \ 8), c)
                Next
            Next
        Next
        ' Same layout again, using the third set of tables.
        For i As Integer = 0 To 127
            MoonTile(i) = New Bitmap(16, 16)
            For j As Integer = 0 To 3
                'get the "type" of tile
                Dim Tile As Integer = FF4Rom(&HA0600 + j * &H80 + i)
                'get the address of the graphics of this type of tile
                Dim Address As Integer = &HA0C00
                Address += FF4Rom(&HA0A00 + Tile) * &H2
                For y As Integer = 0 To 63
                    Dim c As Color = GetColor(FF4Rom, Address + DecodeNumber(FF4Rom, &HEC200 + Tile * &H20 + y \ 2, IIf(y Mod 2 = 0, 0, 4), 4) * &H2, 255)
                    MoonTile(i).SetPixel((j Mod 2) * 8 + (y Mod 8), (j \ 2) * 8 + (y \ 8), c)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws the map chosen in Map_OptionBox, with each map cell scaled to TrackBar1.Value pixels.
    ''' </summary>
    Private Sub PaintMap(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        Dim i, j, Max As Integer
        Dim Address As Integer
        Dim x As Integer
        Dim Tile() As Bitmap

        Dim size As Integer = TrackBar1.Value

        ' The first two maps have &H100 rows and the third has &H40. Any other choice falls back
        ' to the first map.
        Select Case Map_OptionBox.selected
            Case 0
                Tile = OverworldTile
                Max = &H100
            Case 1
                Tile = UnderworldTile
                Max = &H100
            Case 2
                Tile = MoonTile
                Max = &H40
            Case Else
                Tile = OverworldTile
                Max = &H100
        End Select

        ' The range is the last row or column (Max - 1) minus what fits on screen, plus 10. For
        ' example, a width of 512 at size 16 gives 255 - 32 + 10 = 233.
        HScrollBar1.Maximum = CInt(Max - 1 - PictureBox1.Width / size + 10)
        If HScrollBar1.Maximum < 0 Then HScrollBar1.Maximum = 0
        VScrollBar1.Maximum = CInt(Max - 1 - PictureBox1.Height / size + 10)
        If VScrollBar1.Maximum < 0 Then VScrollBar1.Maximum = 0

        ' Each row is decoded from its start until the &HFF terminator, so rows can have different
        ' byte lengths.
        For i = 0 To Max - 1
            Select Case Map_OptionBox.selected
                Case 0
                    Address = &HB0680
                Case 1
                    Address = &HB4680
                Case 2
                    Address = &HB6380
                Case Else
                    Address = &HB0680

            End Select
            ' Row pointers are two bytes each, in tables &H200 apart: &HB0200, &HB0400 and &HB0600
            ' for the choices 0, 1 and 2.
            Address += DecodeNumber(FF4Rom, &HB0200 + Map_OptionBox.selected * &H200 + i * 2, 16)
            x = 0
            ' Three codes are handled: an expanding code on map 0, a single tile below &H80, or a
            ' run from &H80 up. x counts map columns and Address counts bytes, and the two advance
            ' independently.
            While FF4Rom(Address) <> &HFF
                ' On map 0, only the bytes &H00, &H10, &H20 and &H30 expand into four cells.
                If Map_OptionBox.selected = 0 And (FF4Rom(Address) And &HF) = 0 And FF4Rom(Address) <= &H30 Then
                    ' The lower bound is widened by 3 so that a four-cell group starting just left
                    ' of the view still shows its visible cells.
                    If x >= HScrollBar1.Value - 3 And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(OverworldTile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        ' The three cells after the code byte are &H70 + (code / &H10) * 3 plus 0,
                        ' 1 and 2. For example, &H20 gives &H20, &H76, &H77, &H78. The highest
                        ' index reached is &H7B, inside the tile array.
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3)), CInt((x - HScrollBar1.Value + 1) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3 + 1)), CInt((x - HScrollBar1.Value + 2) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3 + 2)), CInt((x - HScrollBar1.Value + 3) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 4
                    Address += 1
                ElseIf FF4Rom(Address) < &H80 Then
                    If x >= HScrollBar1.Value And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(Tile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 1
                    Address += 1
                Else
                    ' A run: the tile (byte - &H80) repeats FF4Rom(Address + 1) + 1 times. For
                    ' example, &H85 followed by 2 gives tile 5 three times.
                    For j = 0 To FF4Rom(Address + 1) Step 1
                        If x + j >= HScrollBar1.Value And x + j < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                            e.Graphics.DrawImage(Tile(FF4Rom(Address) - &H80), CInt((x + j - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        End If
                    Next
                    ' A run takes two bytes but covers count + 1 columns.
                    x += CInt(1 + FF4Rom(Address + 1))
                    Address += 2
                End If
            End While
        Next
    End Sub

    ''' <summary>
    ''' Lays out all 128 tiles of the third set in a 16-wide grid of 32-pixel cells. For example,
    ''' tile 37 lands at (5*32, 2*32) = (160, 64).
    ''' </summary>
    Private Sub PaintTiles(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        For i As Integer = 0 To 127
            e.Graphics.DrawImage(MoonTile(i), (i Mod 16) * 32, (i \ 16) * 32, 32, 32)
        Next
    End Sub

    ''' <summary>
    ''' Uses the same decoding as PaintMap for map 0, with a fixed cell size of 16 and no clamp on
    ''' the scroll maximum.
    ''' </summary>
    Private Sub PaintOverworldMap(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i, j As Integer
        Dim Address As Integer
        Dim x As Integer
        Dim size As Integer = 16

        ' 255 is the last of the &H100 rows and columns. 10 extra positions are allowed past the
        ' view.
        HScrollBar1.Maximum = CInt(255 - PictureBox1.Width / size + 10)
        VScrollBar1.Maximum = CInt(255 - PictureBox1.Height / size + 10)

        For i = 0 To &HFF
            Address = &HB0680 + DecodeNumber(FF4Rom, &HB0200 + i * 2, 16)
            x = 0
            While FF4Rom(Address) <> &HFF
                If (FF4Rom(Address) And &HF) = 0 And FF4Rom(Address) <= &H30 Then
                    If x >= HScrollBar1.Value - 3 And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(OverworldTile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3)), CInt((x - HScrollBar1.Value + 1) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3 + 1)), CInt((x - HScrollBar1.Value + 2) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        e.Graphics.DrawImage(OverworldTile(CInt(&H70 + FF4Rom(Address) / &H10 * 3 + 2)), CInt((x - HScrollBar1.Value + 3) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 4
                    Address += 1
                ElseIf FF4Rom(Address) < &H80 Then
                    If x >= HScrollBar1.Value And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(OverworldTile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 1
                    Address += 1
                Else
                    For j = 0 To FF4Rom(Address + 1) Step 1
                        If x + j >= HScrollBar1.Value And x + j < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                            e.Graphics.DrawImage(OverworldTile(FF4Rom(Address) - &H80), CInt((x + j - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        End If
                    Next
                    x += CInt(1 + FF4Rom(Address + 1))
                    Address += 2
                End If
            End While
        Next
    End Sub

    ''' <summary>
    ''' The same decoding with no four-cell expansion, using the pointer table at &amp;HB0400 and
    ''' the data base at &amp;HB4680.
    ''' </summary>
    Private Sub PaintUnderworldMap(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i, j As Integer
        Dim Address As Integer
        Dim x As Integer
        Dim size As Integer = 16

        HScrollBar1.Maximum = CInt(255 - PictureBox1.Width / size + 10)
        VScrollBar1.Maximum = CInt(255 - PictureBox1.Height / size + 10)

        For i = 0 To &HFF
            Address = &HB4680 + DecodeNumber(FF4Rom, &HB0400 + i * 2, 16)
            x = 0
            While FF4Rom(Address) <> &HFF
                If FF4Rom(Address) < &H80 Then
                    If x >= HScrollBar1.Value And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(UnderworldTile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 1
                    Address += 1
                Else
                    For j = 0 To FF4Rom(Address + 1) Step 1
                        If x + j >= HScrollBar1.Value And x + j < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                            e.Graphics.DrawImage(UnderworldTile(FF4Rom(Address) - &H80), CInt((x + j - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        End If
                    Next
                    x += CInt(1 + FF4Rom(Address + 1))
                    Address += 2
                End If
            End While
        Next
    End Sub

    ''' <summary>
    ''' The same decoding for the 64-row map, using the pointer table at &amp;HB0600 and the data
    ''' base at &amp;HB6380. The scroll range is based on 63.
    ''' </summary>
    Private Sub PaintMoonMap(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i, j As Integer
        Dim Address As Integer
        Dim x As Integer
        Dim size As Integer = 16

        HScrollBar1.Maximum = CInt(63 - PictureBox1.Width / size + 10)
        VScrollBar1.Maximum = CInt(63 - PictureBox1.Height / size + 10)

        For i = 0 To &H3F
            Address = &HB6380 + DecodeNumber(FF4Rom, &HB0600 + i * 2, 16)
            x = 0
            While FF4Rom(Address) <> &HFF
                If FF4Rom(Address) < &H80 Then
                    If x >= HScrollBar1.Value And x < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                        e.Graphics.DrawImage(MoonTile(FF4Rom(Address)), CInt((x - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                    End If
                    x += 1
                    Address += 1
                Else
                    For j = 0 To FF4Rom(Address + 1) Step 1
                        If x + j >= HScrollBar1.Value And x + j < HScrollBar1.Value + PictureBox1.Width / size And i >= VScrollBar1.Value And i < VScrollBar1.Value + PictureBox1.Height / size Then
                            e.Graphics.DrawImage(MoonTile(FF4Rom(Address) - &H80), CInt((x + j - HScrollBar1.Value) * size), CInt((i - VScrollBar1.Value) * size), size, size)
                        End If
                    Next
                    x += CInt(1 + FF4Rom(Address + 1))
                    Address += 2
                End If
            End While
        Next
    End Sub

    ''' <summary>
    ''' Paint reads the scroll values directly, so a repaint is all that scrolling needs.
    ''' </summary>
    Private Sub ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll, HScrollBar1.Scroll
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Converts the click point to a map column and row. For example, with the horizontal scroll at
    ''' 10, a cell size of 16 and e.X = 40, the column is 10 + 2 = 12.
    ''' </summary>
    Private Sub MapClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Debug.WriteLine(CStr(HScrollBar1.Value + e.X \ TrackBar1.Value) + " " + CStr((VScrollBar1.Value + e.Y \ TrackBar1.Value)))
    End Sub

    ''' <summary>
    ''' Resets the view to the top-left corner of the new map, so an offset from a larger map is not
    ''' carried into the 64-row one.
    ''' </summary>
    Private Sub ChangeMapNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles Map_OptionBox.InternalCheckedChange
        HScrollBar1.Value = 0
        VScrollBar1.Value = 0
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' The cell size is read from TrackBar1 during paint, which also recomputes the scroll ranges.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        PictureBox1.Refresh()
    End Sub
End Class
