Imports System.IO

Public Class MainTests
    ''' <summary>
    ''' Writes the bytes to a temporary file, loads it through Main's LoadRom, then deletes it; the
    ''' caller disposes the returned form.
    ''' </summary>
    Private Shared Function LoadFile(ByVal data() As Byte) As Main
        Dim frm As New Main
        Dim path As String = System.IO.Path.GetTempFileName()
        File.WriteAllBytes(path, data)
        CallPrivate(frm, "LoadRom", path)
        File.Delete(path)
        Return frm
    End Function

    <Fact>
    Public Sub OpenKeepsAHeaderedImageAndPlacesAHeaderlessOneAfterTheHeader()
        ' 1049088 bytes: a 1048576-byte image behind a 512-byte header.
        Dim headered(1049087) As Byte
        headered(0) = 7 : headered(1049087) = 9
        LoadFile(headered).Dispose()
        Assert.False(Main.JapROM)
        Assert.Equal(7, Main.FF4Rom(0))
        Assert.Equal(9, Main.FF4Rom(1049087))

        ' A headerless image is placed 512 bytes in, so its last byte lands at 1048575 + 512 =
        ' 1049087, and JapROM is set.
        Dim headerless(1048575) As Byte
        headerless(0) = 5 : headerless(1048575) = 6
        LoadFile(headerless).Dispose()
        Assert.True(Main.JapROM)
        Assert.Equal(5, Main.FF4Rom(512))
        Assert.Equal(6, Main.FF4Rom(1049087))
    End Sub

    <Fact>
    Public Sub FontViewShowsRowsOf32GlyphsAndAClickPicksTheGlyphUnderIt()
        ClearRom()
        ' Glyph 33 sits at row 1, column 1.
        MarkGlyph(33)
        Using frm As New Main
            Dim view As Bitmap = Paint(frm, "PaintFont", 256, 64)
            Assert.Equal(Color.FromArgb(248, 0, 0).ToArgb(), view.GetPixel(8, 8).ToArgb())
            ' Pixels of unmarked glyphs stay transparent.
            Assert.Equal(0, view.GetPixel(33, 0).A)

            ' The click at (11, 19) is in row 19 \ 8 = 2, column 11 \ 8 = 1, so glyph 2 * 32 + 1 =
            ' 65.
            CallPrivate(frm, "PictureBox1_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 8 + 3, 16 + 3, 0))
            Assert.Equal("A   65", CType(Ctl(frm, "TextBox1"), TextBox).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TitleScreenMapFillsTheBoxRowByRow()
        ClearRom()
        ' Map entry 33 (row 1, column 1) shows tile 1, whose pixels all have colour 1: green.
        Main.FF4Rom(&H46200 + 33 * 2) = 1
        For row As Integer = 0 To 7
            ' Tile 1 starts 32 bytes in; FFh in each even byte of its first 16 sets one bitplane
            ' on all eight rows, so every pixel takes colour 1.
            Main.FF4Rom(&H44200 + 32 + row * 2) = &HFF
        Next
        ' Colour 1 is the second 2-byte entry after &H46A00.
        Fnct.PutColor(Main.FF4Rom, &H46A02, 0, 248, 0)
        Using frm As New Main
            Dim view As Bitmap = Paint(frm, "PaintIntroScreen", 260, 260)
            Assert.Equal(Color.FromArgb(0, 248, 0).ToArgb(), view.GetPixel(15, 15).ToArgb())
            Assert.Equal(Color.Black.ToArgb(), view.GetPixel(33, 0).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesBackInTheLayoutThatWasLoaded()
        Dim path As String = System.IO.Path.GetTempFileName()
        Dim headerless(1048575) As Byte
        headerless(0) = 5
        File.WriteAllBytes(path, headerless)
        Using frm As New Main
            CallPrivate(frm, "LoadRom", path)
            ' Image offset 513 is file byte 1 of a headerless file.
            Main.FF4Rom(513) = 8
            CallPrivate(frm, "File_Save", Nothing, EventArgs.Empty)
        End Using
        Dim saved() As Byte = File.ReadAllBytes(path)
        Assert.Equal(1048576, saved.Length)
        Assert.Equal({5, 8}, {saved(0), saved(1)})
        ' Saved as over a longer file, it still has the length of a headerless image.
        Dim other As String = System.IO.Path.GetTempFileName()
        File.WriteAllBytes(other, New Byte(1049087) {})
        Using frm As New Main
            ' JapROM is still set from the headerless load above, so SaveRom writes 1048576 bytes
            ' and cuts the longer file to that length.
            CallPrivate(frm, "SaveRom", other)
        End Using
        Assert.Equal(1048576, File.ReadAllBytes(other).Length)
        File.Delete(other)

        Dim headered(1049087) As Byte
        headered(512) = 4
        File.WriteAllBytes(path, headered)
        Using frm As New Main
            CallPrivate(frm, "LoadRom", path)
            Main.FF4Rom(0) = 3
            CallPrivate(frm, "File_Save", Nothing, EventArgs.Empty)
        End Using
        saved = File.ReadAllBytes(path)
        File.Delete(path)
        Assert.Equal(1049088, saved.Length)
        ' An image loaded with its header is written as it is, header included.
        Assert.Equal({3, 4}, {saved(0), saved(512)})
    End Sub

    <Fact>
    Public Sub EveryDialogOpensWithItsDesignedClientHeight()
        ClearRom()
        Dim designed As New Dictionary(Of String, Integer) From {
            {"Open_EnemyEditor", 372}, {"Open_EnemyTableEditor", 308}, {"Open_ItemEditor", 372},
            {"Open_ItemTableEditor", 308}, {"Open_SpellEditor", 372}, {"Open_SpellTableEditor", 308},
            {"Open_CombinationEditor", 308}, {"Open_CombinationSetEditor", 356}, {"Open_PositionEditor", 340},
            {"Open_DialogueEditor", 436}, {"Open_BattleDialogueEditor", 324}, {"Open_PeopleGFXViewer", 308}}
        Dim shown As New Dictionary(Of String, Integer)
        For Each handler As String In designed.Keys
            ' Each dialog is closed with Cancel_Button, so no table is written back between
            ' openings.
            OpenFromMain(handler, Sub(dlg) shown(handler) = dlg.ClientSize.Height, "Cancel_Button")
        Next
        Assert.Equal(designed, shown)
    End Sub
End Class
