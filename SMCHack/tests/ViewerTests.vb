Public Class ViewerTests
    Private Shared ReadOnly Red As Integer = Color.FromArgb(248, 0, 0).ToArgb()
    Private Shared ReadOnly Green As Integer = Color.FromArgb(0, 248, 0).ToArgb()

    <Fact>
    Public Sub LocationMapViewerDrawsTheLocationsOfTheLoadedImage()
        ClearRom()
        ' Tile 0 of tileset 0 has colour 1 in every pixel, and every map block is built from it.
        For row As Integer = 0 To 7
            Main.FF4Rom(&HE0220 + row * 2) = &HFF
        Next
        ' Location 0 uses palette 0 (colour 1 green), location 1 palette 1 (colour 1 red).
        Main.FF4Rom(&HA9E89 + 13) = 1
        Fnct.PutColor(Main.FF4Rom, &HA6002, 0, 248, 0)
        Fnct.PutColor(Main.FF4Rom, &HA6082, 248, 0, 0)
        Dim shown As New List(Of Integer)
        OpenFromMain("Open_LocationMapViewer",
            Sub(dlg)
                shown.Add(Paint(dlg, "PaintMap", 548, 548).GetPixel(20, 20).ToArgb())
                CallPrivate(Ctl(dlg, "Button2"), "OnClick", EventArgs.Empty)
                shown.Add(Paint(dlg, "PaintMap", 548, 548).GetPixel(20, 20).ToArgb())
                ' Go takes text that is no number as 0, and "<" and ">" stay within the 512 maps.
                Dim number As TextBox = Ctl(dlg, "LocNo_Text")
                number.Text = "one"
                CallPrivate(Ctl(dlg, "Button3"), "OnClick", EventArgs.Empty)
                shown.Add(Paint(dlg, "PaintMap", 548, 548).GetPixel(20, 20).ToArgb())
                number.Text = "9999"
                CallPrivate(Ctl(dlg, "Button3"), "OnClick", EventArgs.Empty)
                CallPrivate(Ctl(dlg, "Button2"), "OnClick", EventArgs.Empty)
                Paint(dlg, "PaintMap", 548, 548)
                shown.Add(CInt(number.Text))
            End Sub, "Quit_Button")
        Assert.Equal({Green, Red, Green, 511}, shown)
    End Sub

    <Fact>
    Public Sub OverworldMapViewerDrawsTheChosenMapAtTheChosenZoom()
        ClearRom()
        ' Every surface row is tile 5 then three of tile 6; every underworld row is tile 7.
        Main.FF4Rom(&HB0680) = 5
        Main.FF4Rom(&HB0681) = &H86
        Main.FF4Rom(&HB0682) = 2
        Main.FF4Rom(&HB0683) = &HFF
        Main.FF4Rom(&HB4680) = 7
        Main.FF4Rom(&HB4681) = &HFF
        Main.FF4Rom(&HB6380) = &HFF
        ' Tiles 5 (surface) and 7 (underworld) use tile type 1, whose palette starts one colour
        ' later: red on the surface, green below; type 0 stays black.
        For quarter As Integer = 0 To 3
            Main.FF4Rom(&HA0200 + quarter * &H80 + 5) = 1
            Main.FF4Rom(&HA0400 + quarter * &H80 + 7) = 1
        Next
        Main.FF4Rom(&HA0801) = 1
        Main.FF4Rom(&HA0901) = 1
        Fnct.PutColor(Main.FF4Rom, &HA0B02, 248, 0, 0)
        Fnct.PutColor(Main.FF4Rom, &HA0B82, 0, 248, 0)
        Dim shown As New List(Of Integer)
        OpenFromMain("Open_OverworldMapViewer",
            Sub(dlg)
                shown.Add(Paint(dlg, "PaintMap", 512, 512).GetPixel(20, 4).ToArgb())
                Ctl(dlg, "TrackBar1").Value = 32
                shown.Add(Paint(dlg, "PaintMap", 512, 512).GetPixel(20, 4).ToArgb())
                CallPrivate(Ctl(dlg, "Underworld_Radio"), "OnClick", EventArgs.Empty)
                shown.Add(Paint(dlg, "PaintMap", 512, 512).GetPixel(20, 4).ToArgb())
            End Sub, Nothing)
        Assert.Equal({Color.Black.ToArgb(), Red, Green}, shown)
    End Sub

    <Fact>
    Public Sub PeopleGFXViewerDrawsPortraitBattlePoseAndOverworldSpriteInTheirPalettes()
        ClearRom()
        ' In each picture the top left pixel of one tile has colour 1 of the palette used.
        Main.FF4Rom(972224 + 2 * 384) = &H80
        Fnct.PutColor(Main.FF4Rom, 428240 + 2 * 16 + 2, 248, 0, 0)
        ' Hero 1, Guard: cell 1 of the 3 by 3 grid is tile 6.
        Main.FF4Rom(852480 + 2048 + 6 * 32) = &H80
        Fnct.PutColor(Main.FF4Rom, 950016 + 32 + 2, 0, 248, 0)
        ' Sprite 20, position 2: cell 1 of the 2 by 2 grid is tile 9, in misc palette 5.
        Main.FF4Rom(898304 + 3 * 384 + 9 * 24) = &H80
        Fnct.PutColor(Main.FF4Rom, 426704 + 5 * 16 + 2, 248, 0, 0)
        Dim shown As New List(Of Integer)
        OpenFromMain("Open_PeopleGFXViewer",
            Sub(dlg)
                Ctl(dlg, "Portrait_List").SelectedIndex = 2
                shown.Add(Paint(dlg, "Portrait_Paint", 64, 64).GetPixel(1, 1).ToArgb())
                Ctl(dlg, "BattlePic_List").SelectedIndex = 1
                Ctl(dlg, "Action_List").SelectedIndex = 1
                shown.Add(Paint(dlg, "BattlePic_Paint", 48, 48).GetPixel(17, 1).ToArgb())
                Ctl(dlg, "OverworldPic_List").SelectedIndex = 20
                Ctl(dlg, "Position_List").SelectedIndex = 2
                Ctl(dlg, "MiscPalette_Combo").SelectedIndex = 5
                shown.Add(Paint(dlg, "OverworldPic_Paint", 32, 32).GetPixel(17, 1).ToArgb())
            End Sub)
        Assert.Equal({Red, Green, Red}, shown)
    End Sub
End Class
