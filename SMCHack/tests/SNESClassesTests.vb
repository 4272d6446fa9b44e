Public Class SNESClassesTests
    <Fact>
    Public Sub SpriteUsesEachTilesPaletteAndFlipsAndKeepsColourZeroTransparent()
        ' One 2 bpp tile whose only set pixel, top left, has colour 1.
        Dim gfx(15) As Byte
        gfx(0) = &H80
        Dim tile As New SNESTile(gfx, 0, 2)
        ' Four palettes of 4 colours; colour 1 of palette n is red 8 * (n + 1).
        Dim pal(31) As Byte
        For n As Integer = 0 To 3
            Fnct.PutColor(pal, n * 8 + 2, 8 * (n + 1), 0, 0)
        Next
        Dim forms() As SNESTileForm = {New SNESTileForm(0), New SNESTileForm(&H40), New SNESTileForm(&H80), New SNESTileForm(&HC0)}
        Dim sprite As New SNESSprite(2, 2, {tile, tile, tile, tile}, forms)

        Dim bmp As Bitmap = sprite.ToBitmap(pal, {0, 8, 16, 24})

        Assert.Equal(16, bmp.Width)
        Assert.Equal(16, bmp.Height)
        Assert.Equal(Color.FromArgb(255, 8, 0, 0), bmp.GetPixel(0, 0))
        Assert.Equal(Color.FromArgb(255, 16, 0, 0), bmp.GetPixel(15, 0))
        Assert.Equal(Color.FromArgb(255, 24, 0, 0), bmp.GetPixel(0, 15))
        Assert.Equal(Color.FromArgb(255, 32, 0, 0), bmp.GetPixel(15, 15))
        Assert.Equal(0, bmp.GetPixel(1, 0).A)
        Assert.Equal(0, bmp.GetPixel(8, 0).A)
        ' A sprite made from its size alone has blank tiles, drawn unflipped.
        Assert.Equal(0, New SNESSprite(1, 1).ToBitmap(pal, {0}).GetPixel(0, 0).A)
    End Sub
End Class
