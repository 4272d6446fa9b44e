' Builds 16×16 tile bitmaps from bytes in FF4Rom and paints a 32×32-tile map of the selected
' location into PictureBox1. The constructor fills LocationTile through ExtractTiles before the
' form is shown, so the paint handler always finds its bitmaps. Each tile is assembled from four
' 8×8 subtiles, decoded from three bit planes and coloured from 16-byte palettes. PaintLocation
' reads LocationNumber to choose the map data and decodes a run-length tile stream. The two
' buttons step LocationNumber and call Refresh, which triggers a repaint.
Partial Public Class LocationMapViewer_Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.ExtractTiles()
    End Sub

    Dim CastleTile(127) As Bitmap
    ''' <summary>
    ''' The first index is the palette byte read in PaintLocation, from 0 to 15, and the second is a
    ''' tile byte below &amp;H80.
    ''' </summary>
    Dim LocationTile(15, 127) As Bitmap
    ''' <summary>
    ''' Starts at 0, and the buttons keep it between 0 and 383.
    ''' </summary>
    Dim LocationNumber As Integer

    Private Sub ExtractCTiles()
        For T As Integer = 0 To 127
            CastleTile(T) = New Bitmap(16, 16)
            Dim A As Integer
            ' A picks the quadrant: A Mod 2 gives the column and A \ 2 the row, so A=3 places the
            ' subtile at offset (8, 8).
            For A = 0 To 3
                ' Entries sit in four 256-byte blocks, one per quadrant, with two bytes per tile;
                ' for T=5 and A=2 the entry is at &HA2C00 + &H200 + 10.
                Dim TileNumber As Integer = DecodeNumber(FF4Rom, &HA2C00 + A * &H100 + T * 2, 10)
                ' Each palette is 16 bytes of eight two-byte colours, so a 3-bit PaletteCode times
                ' 2 stays inside it.
                Dim PaletteOffset As Integer = &HA6180 + DecodeNumber(FF4Rom, &HA2C00 + A * &H100 + T * 2 + 1, 2, 3) * &H10

                'Draw pixels

                For P As Integer = 0 To 63
                    ' Each subtile takes &H18 bytes: planes 0 and 1 interleaved in the first 16
                    ' bytes, and plane 2 at &H10 plus the row. For P=10 (row 1, column 2) it reads
                    ' bytes 2, 3 and &H11 at bit 5, so the leftmost pixel is the high bit.
                    Dim PaletteCode As Integer = BitValue(FF4Rom(&HEEF40 + TileNumber * &H18 + (P \ 8) * 2), 7 - P Mod 8)
                    PaletteCode = PaletteCode + (BitValue(FF4Rom(&HEEF40 + TileNumber * &H18 + (P \ 8) * 2 + 1), 7 - P Mod 8) << 1)
                    PaletteCode = PaletteCode + (BitValue(FF4Rom(&HEEF40 + TileNumber * &H18 + (P \ 8) + &H10), 7 - P Mod 8) << 2)

                    ' Bit &H40 of the entry's second byte mirrors the column and bit &H80 mirrors
                    ' the row; with A=1, P=0 and &H40 set, x = 8 + 7 = 15.
                    CastleTile(T).SetPixel((A Mod 2) * 8 + IIf((FF4Rom(&HA2C00 + A * &H100 + T * 2 + 1) And &H40) <> &H40, P Mod 8, 7 - P Mod 8), (A \ 2) * 8 + IIf((FF4Rom(&HA2C00 + A * &H100 + T * 2 + 1) And &H80) <> &H80, P \ 8, 7 - P \ 8), GetColor(FF4Rom, PaletteOffset + PaletteCode * 2, 255))
                Next P
            Next A

            ' Pixels in the first colour of the palette become transparent, so layered tiles show
            ' through.
            CastleTile(T).MakeTransparent(GetColor(FF4Rom, &HA6180 + DecodeNumber(FF4Rom, &HA2C00 + A * &H100 + T * 2 + 1, 2, 3) * &H10, 255))
        Next T
    End Sub

    Private Sub ExtractTiles()
        ' P selects one of 16 arrangement tables of &H400 bytes each, four &H100 quadrant blocks
        ' per set.
        For P As Integer = 0 To 15

            For T As Integer = 0 To 127

                ' Fixed at 4, this picks one &H80-byte palette group; the entry's palette bits
                ' then pick a 16-byte palette inside it.
                Dim TilesetNumber As Integer = 4

                LocationTile(P, T) = New Bitmap(16, 16)
                Dim A As Integer
                For A = 0 To 3
                    Dim TileNumber As Integer = DecodeNumber(FF4Rom, &HA2000 + P * &H400 + A * &H100 + T * 2, 10)

                    Dim PaletteOffset As Integer = &HA6000 + TilesetNumber * &H80 + DecodeNumber(FF4Rom, &HA2000 + P * &H400 + A * &H100 + T * 2 + 1, 2, 3) * &H10

                    Dim TilesetPointer As Integer

                    ' A 16-bit per-set base from a two-byte-per-set table, plus 24 bytes per
                    ' subtile; a bank base is added below.
                    TilesetPointer = DecodeNumber(FF4Rom, &HF0200 + P * 2, 16) + TileNumber * &H18

                    Select Case P
                        ' Sets 0 and 3 read pixel data from the &HE0200 bank and all others from
                        ' &HE8200.
                        Case 0, 3
                            TilesetPointer += &HE0200
                        Case Else : TilesetPointer += &HE8200
                    End Select

                    'Draw pixels

                    For Pix As Integer = 0 To 63
                        Dim PaletteCode As Integer = BitValue(FF4Rom(TilesetPointer + (Pix \ 8) * 2), 7 - Pix Mod 8)
                        PaletteCode = PaletteCode + (BitValue(FF4Rom(TilesetPointer + (Pix \ 8) * 2 + 1), 7 - Pix Mod 8) << 1)
                        PaletteCode = PaletteCode + (BitValue(FF4Rom(TilesetPointer + (Pix \ 8) + &H10), 7 - Pix Mod 8) << 2)

                        LocationTile(P, T).SetPixel((A Mod 2) * 8 + IIf((FF4Rom(&HA2000 + P * &H400 + A * &H100 + T * 2 + 1) And &H40) <> &H40, Pix Mod 8, 7 - Pix Mod 8), (A \ 2) * 8 + IIf((FF4Rom(&HA2000 + P * &H400 + A * &H100 + T * 2 + 1) And &H80) <> &H80, Pix \ 8, 7 - Pix \ 8), GetColor(FF4Rom, PaletteOffset + PaletteCode * 2, 255))
                    Next Pix
                Next A
                LocationTile(P, T).MakeTransparent(GetColor(FF4Rom, &HA6000 + TilesetNumber * &H80 + DecodeNumber(FF4Rom, &HA2000 + P * &H400 + T * 2 + 1, 2, 3) * &H10, 255))
            Next T
        Next P

    End Sub

    ''' <summary>
    ''' Fills all 1024 cells with tile &amp;H18, then overlays a run-length stream in the same
    ''' format that PaintLocation decodes.
    ''' </summary>
    Private Sub PaintCastle(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim tSize As Integer = 16
        For T As Integer = 0 To &H3FF
            e.Graphics.DrawImage(CastleTile(&H18), (T Mod 32) * 16, (T \ 32) * 16)
        Next T

        Dim CastlePointer As Integer = 764321
        Dim X, Y, A As Integer
        While Y < 32
            If FF4Rom(CastlePointer) < 128 Then
                e.Graphics.DrawImage(CastleTile(FF4Rom(CastlePointer)), X * tSize, Y * tSize, tSize, tSize)

                X += 1
                If X >= 32 Then
                    X = 0
                    Y += 1
                End If
                CastlePointer += 1
            Else
                For A = 0 To FF4Rom(CastlePointer + 1)
                    e.Graphics.DrawImage(CastleTile(FF4Rom(CastlePointer) - &H80), X * tSize, Y * tSize, tSize, tSize)

                    X += 1
                    If X >= 32 Then
                        X = 0
                        Y += 1
                    End If
                Next A
                CastlePointer += 2
            End If
        End While
    End Sub

    ''' <summary>
    ''' Draws two layers from the same run-length format; the second pass paints over the first.
    ''' </summary>
    Private Sub PaintLocation(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        PictureBox1.BackColor = Color.Black
        Dim X, Y, A As Integer
        Dim tSize As Integer = 16

        ' Records are 13 bytes long, and the pointer table at &HB8200 holds 16-bit offsets
        ' relative to &HB8200, so Tileset 2 reads its offset at &HB8204.
        Dim Tileset As Integer = FF4Rom(&HA9E8C + LocationNumber * 13)
        Dim DataPointer As Integer = &HB8200 + DecodeNumber(FF4Rom, &HB8200 + Tileset * 2, 16)

        ' Used as the first index of LocationTile, so a value above 15 throws
        ' IndexOutOfRangeException.
        Dim Palette As Integer = FF4Rom(&HA9E86 + Tileset * 13)

        While Y < 32
            ' A byte below &H80 draws one tile and advances one byte. Otherwise, byte minus &H80
            ' is the tile and the next byte is a count; &H85 &H03 draws tile 5 four times and
            ' advances two bytes.
            If FF4Rom(DataPointer) < &H80 Then
                e.Graphics.DrawImage(LocationTile(Palette, FF4Rom(DataPointer)), X * tSize, Y * tSize, tSize, tSize)
                X += 1
                ' Wraps to the next row after 32 columns; the loop ends once Y reaches 32.
                If X >= 32 Then
                    X = 0
                    Y += 1
                End If
                DataPointer += 1
            Else
                ' The inclusive bound draws count+1 tiles, so a count of 0 still draws one.
                For A = 0 To FF4Rom(DataPointer + 1)
                    e.Graphics.DrawImage(LocationTile(Palette, FF4Rom(DataPointer) - &H80), X * tSize, Y * tSize, tSize, tSize)

                    X += 1
                    If X >= 32 Then
                        X = 0
                        Y += 1
                    End If
                Next A
                DataPointer += 2
            End If
        End While

        DataPointer = &HB8200 + DecodeNumber(FF4Rom, &HB8200 + LocationNumber * 2, 16)
        Palette = FF4Rom(&HA9E86 + LocationNumber * 13)
        Debug.WriteLine(Tileset & "  " & Hex(DataPointer) & "  " & Palette)

        ' Resetting Y lets the second layer's loop run, since the first loop left Y at 32 or more.
        Y = 0
        While Y < 32
            If FF4Rom(DataPointer) < &H80 Then
                e.Graphics.DrawImage(LocationTile(Palette, FF4Rom(DataPointer)), X * tSize, Y * tSize, tSize, tSize)
                X += 1
                If X >= 32 Then
                    X = 0
                    Y += 1
                End If
                DataPointer += 1
            Else
                For A = 0 To FF4Rom(DataPointer + 1)
                    e.Graphics.DrawImage(LocationTile(Palette, FF4Rom(DataPointer) - &H80), X * tSize, Y * tSize, tSize, tSize)

                    X += 1
                    If X >= 32 Then
                        X = 0
                        Y += 1
                    End If
                Next A
                DataPointer += 2
            End If
        End While

    End Sub

    ''' <summary>
    ''' Lays the 128 castle tiles out 16 per row at double size, giving a 512×256 sheet.
    ''' </summary>
    Private Sub PaintTiles(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        For T As Integer = 0 To &H7F
            e.Graphics.DrawImage(CastleTile(T), (T Mod 16) * 16 * 2, (T \ 16) * 16 * 2, 16 * 2, 16 * 2)
        Next T

    End Sub

    Private Sub ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        PictureBox1.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LocationNumber += 1
        ' Clamps at 383, so pressing the button at the last location leaves it unchanged.
        If LocationNumber >= 384 Then
            LocationNumber = 383
        End If
        Label1.Text = LocationNumber
        ' Refresh repaints PictureBox1 at once, running PaintLocation with the new number.
        PictureBox1.Refresh()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LocationNumber -= 1
        ' Clamps at 0 so LocationNumber never indexes a negative record.
        If LocationNumber < 0 Then
            LocationNumber = 0
        End If
        Label1.Text = LocationNumber
        PictureBox1.Refresh()
    End Sub

End Class
