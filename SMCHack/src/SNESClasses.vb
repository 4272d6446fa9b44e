''' <summary>
''' Turns SNES planar tile graphics and palette bytes into .NET bitmaps. SNESTile decodes 8x8 pixels
''' of 2, 3 or 4 bitplanes from a byte array into palette indices. Its ToBitmap looks each index up
''' in a palette byte array through GetColor, while SNESuPal resolves a whole palette up front.
''' SNESTileForm unpacks a tile attribute byte. SNESSprite lays out a grid of tiles row-major,
''' flipping each tile from its attribute before drawing it into one sprite bitmap.
''' </summary>
Public Class SNESTile
    ''' <summary>
    ''' One palette index per pixel, row-major: pixel n is column n Mod 8 of row n \ 8.
    ''' </summary>
    Private PixelArray(63) As Byte

    Public Sub New()
        For cnt As Integer = 0 To 63
            PixelArray(cnt) = 0
        Next cnt
    End Sub
    Public Sub New(ByRef GFXArray() As Byte, ByVal GFXOffset As Integer, ByVal bpp As Integer)
        For cnt As Integer = 0 To 63
            ' Planes 0 and 1 are interleaved two bytes per row, and bit 7 is the leftmost pixel;
            ' pixel 10 (row 1, column 2) reads bit 5 of bytes GFXOffset+2 and +3. Any bpp other
            ' than 3 or 4 decodes as 2bpp over 16 bytes.
            Dim r As Integer = BitValue(GFXArray(GFXOffset + ((cnt \ 8) * 2)), 7 - (cnt Mod 8))
            r += BitValue(GFXArray(GFXOffset + ((cnt \ 8) * 2) + 1), 7 - (cnt Mod 8)) << 1
            Select Case bpp
                Case 3
                    ' 3bpp keeps plane 2 as one byte per row after the first 16 bytes, so the tile
                    ' spans 24 bytes.
                    r += BitValue(GFXArray(GFXOffset + (cnt \ 8) + 16), 7 - (cnt Mod 8)) << 2
                Case 4
                    ' 4bpp stores planes 2 and 3 interleaved like planes 0 and 1, in bytes 16 to
                    ' 31.
                    r += BitValue(GFXArray(GFXOffset + ((cnt \ 8) * 2) + 16), 7 - (cnt Mod 8)) << 2
                    r += BitValue(GFXArray(GFXOffset + ((cnt \ 8) * 2) + 17), 7 - (cnt Mod 8)) << 3
            End Select
            PixelArray(cnt) = CByte(r)
        Next cnt
    End Sub
    Public Function ToBitmap(ByRef PalArray() As Byte, ByVal PalPtr As Integer) As System.Drawing.Bitmap
        Dim TmpBitmap As New System.Drawing.Bitmap(8, 8), cnt As Integer
        For cnt = 0 To 63
            ' Each colour takes two palette bytes, so index 5 reads from PalPtr+10; index 0 passes
            ' 0 to GetColor and every other index passes 255.
            TmpBitmap.SetPixel(cnt Mod 8, cnt \ 8, GetColor(PalArray, PalPtr + (PixelArray(cnt) * 2), IIf(PixelArray(cnt) = 0, 0, 255)))
        Next cnt
        Return TmpBitmap
    End Function

    Default Public Property Pixel(ByVal PixelNo As Integer) As Byte
        Get
            Return PixelArray(PixelNo)
        End Get
        Set(ByVal Value As Byte)
            PixelArray(PixelNo) = Value
        End Set
    End Property
    Default Public Property Pixel(ByVal PixelCol As Integer, ByVal PixelRow As Integer) As Byte
        Get
            ' Column and row should each be 0 to 7; a column of 8 or more spills into the next row
            ' instead of failing, so (8,0) is the same pixel as (0,1).
            Return PixelArray((PixelRow * 8) + PixelCol)
        End Get
        Set(ByVal Value As Byte)
            PixelArray((PixelRow * 8) + PixelCol) = Value
        End Set
    End Property
End Class
Public Class SNESuPal
    Private ColorArray(15) As System.Drawing.Color

    Public Sub New()
        For cnt As Integer = 0 To 15
            ColorArray(cnt) = Drawing.Color.Black
        Next cnt
    End Sub
    Public Sub New(ByRef PalArray() As Byte, ByVal PalOffset As Integer, ByVal bpp As Integer, Optional ByVal TrColor As Byte = 0)
        ' The palette is resized to 2^bpp entries, for example 16 for 4bpp, replacing the 16 black
        ' defaults.
        ReDim ColorArray(CInt(2 ^ bpp) - 1)
        For cnt As Integer = 0 To 2 ^ bpp - 1
            ' Only the entry whose index equals TrColor gets 0 as the last GetColor argument.
            ColorArray(cnt) = GetColor(PalArray, PalOffset + (cnt * 2), IIf(cnt = TrColor, 0, 255))
        Next cnt
    End Sub

    Default Public Property Color(ByVal ColorNo As Integer) As System.Drawing.Color
        Get
            Return ColorArray(ColorNo)
        End Get
        Set(ByVal Value As Drawing.Color)
            ColorArray(ColorNo) = Value
        End Set
    End Property
End Class

Public Structure SNESTileForm
    Public VFlip As Boolean
    Public HFlip As Boolean
    Public TilePriority As Boolean
    Public PalIndex As Byte
    Public Anim As Boolean

    Public Sub New(ByVal TileForm As Byte)
        Me.VFlip = BitBValue(TileForm, 7)
        Me.HFlip = BitBValue(TileForm, 6)
        Me.TilePriority = BitBValue(TileForm, 5)
        ' Bits 2 to 4 give the palette number; &HA4 sets VFlip and TilePriority and yields
        ' PalIndex 1.
        Me.PalIndex = ((TileForm >> 2) Mod 8)
        Me.Anim = BitBValue(TileForm, 0)
    End Sub
End Structure
Public Class SNESSprite
    Private TileArray() As SNESTile
    Private TileFormation() As SNESTileForm
    ''' <summary>
    ''' TileX is the column count used to map tile indices to grid positions.
    ''' </summary>
    Private ReadOnly TileX As Integer, TileY As Integer

    Public Sub New(ByVal DimX As Integer, ByVal DimY As Integer)
        ReDim TileArray(DimX * DimY - 1)
        ' Attributes start as default structures: no flips, priority or animation, and palette 0.
        ReDim TileFormation(DimX * DimY - 1)
        Me.TileX = DimX
        Me.TileY = DimY
        For cnt As Integer = 0 To DimX * DimY - 1
            TileArray(cnt) = New SNESTile
        Next cnt
    End Sub
    Public Sub New(ByVal DimX As Integer, ByVal DimY As Integer, ByVal NewArray() As SNESTile, ByVal NewForm() As SNESTileForm)
        ReDim TileArray(DimX * DimY - 1)
        Me.TileX = DimX
        Me.TileY = DimY
        For cnt As Integer = 0 To DimX * DimY - 1
            ' Tile references are taken from the first DimX*DimY entries, so NewArray must hold at
            ' least that many.
            TileArray(cnt) = NewArray(cnt)
        Next cnt
        ' The attribute array is shared rather than copied, so later changes to NewForm show up
        ' here.
        TileFormation = NewForm
    End Sub

    Default Public Property Tile(ByVal TileNo As Integer) As SNESTile
        Get
            Return TileArray(TileNo)
        End Get
        Set(ByVal Value As SNESTile)
            TileArray(TileNo) = Value
        End Set
    End Property
    Default Public Property Tile(ByVal TileCol As Integer, ByVal TileRow As Integer) As SNESTile
        Get
            ' Row-major order: in a 2x2 sprite, tile (1,1) is index 3.
            Return TileArray(TileRow * Me.TileX + TileCol)
        End Get
        Set(ByVal Value As SNESTile)
            TileArray(TileRow * Me.TileX + TileCol) = Value
        End Set
    End Property
    Public Property TileForm(ByVal TileNo As Integer) As SNESTileForm
        Get
            Return TileFormation(TileNo)
        End Get
        Set(ByVal Value As SNESTileForm)
            TileFormation(TileNo) = Value
        End Set
    End Property
    ''' <summary>
    ''' PalPtr holds one palette offset per tile. Colour 0 of every tile stays transparent.
    ''' </summary>
    Public Function ToBitmap(ByRef PalArray() As Byte, ByVal PalPtr() As Integer) As System.Drawing.Bitmap
        Dim TmpBitmap As New System.Drawing.Bitmap(Me.TileX * 8, Me.TileY * 8), cnt As Integer
        For cnt = 0 To Me.TileX * Me.TileY - 1
            Dim TileBitmap As System.Drawing.Bitmap = Me.Tile(cnt).ToBitmap(PalArray, PalPtr(cnt))
            ' Flips act on the tile's own 8x8 bitmap, so each tile mirrors in place and its grid
            ' position stays the same.
            If Me.TileForm(cnt).HFlip Then TileBitmap.RotateFlip(Drawing.RotateFlipType.RotateNoneFlipX)
            If Me.TileForm(cnt).VFlip Then TileBitmap.RotateFlip(Drawing.RotateFlipType.RotateNoneFlipY)
            ' Tile cnt lands at column cnt Mod TileX and row cnt \ TileX; the tile bitmap is
            ' disposed once it has been copied in.
            InsertBitmap(TileBitmap, TmpBitmap, (cnt Mod Me.TileX) * 8, (cnt \ Me.TileX) * 8)
            TileBitmap.Dispose()
        Next cnt
        Return TmpBitmap
    End Function
End Class
