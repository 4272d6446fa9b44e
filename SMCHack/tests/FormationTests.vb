''' <summary>
''' Checks the formation editors: combinations of enemy groups, sets of combinations, and the
''' positions enemies stand at. Both combination and position editors draw on a 241 by 140 picture.
''' OK copies what they store into the image. After a combo changes, the form's handler is called
''' directly with the combo as sender.
''' </summary>
Public Class FormationTests
    ''' <summary>
    ''' Sets the index and then runs the named handler with the combo as sender, as the form's
    ''' selection event would.
    ''' </summary>
    Private Shared Sub Pick(ByVal dlg As Form, ByVal combo As String, ByVal index As Integer, ByVal handler As String)
        Dim box As ComboBox = Ctl(dlg, combo)
        box.SelectedIndex = index
        CallPrivate(dlg, handler, box, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub CombinationEditorStoresAFormationThatMainCopiesBack()
        ClearRom()
        OpenFromMain("Open_CombinationEditor",
            Sub(dlg)
                Assert.Equal(New Size(241, 140), Ctl(dlg, "Combination_PictureBox").Image.Size)
                Pick(dlg, "Group1_Combo", 5, "Enemy_Changed")
                Pick(dlg, "Group2_Combo", 224, "Enemy_Changed")
                Dim count As TextBox = Ctl(dlg, "Group1_Text")
                count.Text = "2"
                CallPrivate(dlg, "EnemyNumber_Changed", count, EventArgs.Empty)
                Ctl(dlg, "Position_Combo").SelectedIndex = 146
                Ctl(dlg, "BattleTheme_Combo").SelectedIndex = 2
                CallPrivate(Ctl(dlg, "Egg_Check"), "OnClick", EventArgs.Empty)
                CallPrivate(Ctl(dlg, "Floating_Check"), "OnClick", EventArgs.Empty)
            End Sub)
        ' Combination 0 is the first eight bytes at &H70200; group 2's pick of index 224 comes
        ' back as 255.
        Assert.Equal(New Byte() {&H80, 5, 255, 0, &H80, 255, &H48, 0}, RomBytes(&H70200, 8))
    End Sub

    <Fact>
    Public Sub CombinationSetEditorStoresThePickedCombination()
        ClearRom()
        OpenFromMain("Open_CombinationSetEditor",
            Sub(dlg)
                Ctl(dlg, "CombinationSet_List").SelectedIndex = 2
                Pick(dlg, "Comb3_Combo", 7, "Combination_Changed")
            End Sub)
        ' Sets are 8 bytes, one per combination slot, so set 2's third slot is &H74996 + 16 + 2.
        Assert.Equal(7, Main.FF4Rom(&H74996 + 2 * 8 + 2))
    End Sub

    <Fact>
    Public Sub PositionEditorStoresTypedAndDraggedPositions()
        ClearRom()
        OpenFromMain("Open_PositionEditor",
            Sub(dlg)
                Assert.Equal(New Size(241, 140), Ctl(dlg, "Position_PictureBox").Image.Size)
                Ctl(dlg, "Position_List").SelectedIndex = 1
                Type(dlg, "Position0X_Text", "5")
                Type(dlg, "Position0Y_Text", "20")
                ' Slot 1 sits at the origin; drag it by its top left tile to tile (3, 4).
                CallPrivate(dlg, "BattleSimulation_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 10, 2, 0))
                CallPrivate(dlg, "BattleSimulation_MouseMove", Nothing, New MouseEventArgs(MouseButtons.Left, 0, 33, 33, 0))
                CallPrivate(dlg, "BattleSimulation_MouseUp", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 33, 33, 0))
                ' Y was typed as 20 but reads back 15, the largest value a nibble holds.
                Assert.Equal("15", Ctl(dlg, "Position0Y_Text").Text)
            End Sub)
        ' Position 1 is 8 bytes on, one byte per slot with X in the high nibble and Y in the low:
        ' slot 0 is 5Fh (5, 15) and the dragged slot 1 is 34h (3, 4).
        Assert.Equal(New Byte() {&H5F, &H34, 0}, RomBytes(&H71200 + 8, 3))
    End Sub
End Class
