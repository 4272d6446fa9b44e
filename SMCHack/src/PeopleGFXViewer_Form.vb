''' <summary>
''' Shows three views of character graphics read from the loaded ROM bytes: a portrait, a battle
''' picture in a chosen action, and a field sprite in a chosen position and palette. Each list's
''' change handler stores the selection in a number field. Where the picture has a dependent action
''' or position list, the handler rebuilds that list. It then refreshes a PictureBox whose Paint
''' handler works out tile and palette offsets from those fields and draws through Fnct.DrawTile.
''' GetTileNumber and GetPosTileNumber map a grid cell and the current action or position to a tile
''' index. A dependent list must be rebuilt, which clamps its field, before each repaint.
''' </summary>
Public Class PeopleGFXViewer_Form
    ''' <summary>
    ''' Index of the selected portrait, 0 to 16. Portrait_Paint reads it to find both the tile block
    ''' and the palette slot.
    ''' </summary>
    Private PortraitNumber As Integer
    ''' <summary>
    ''' Index of the selected battle picture, 0 to 16. UpdateActionList and BattlePic_Paint both
    ''' branch on it: pictures 0 to 13 share one layout, while 14, 15 and 16 each have their own
    ''' case.
    ''' </summary>
    Private BattlePicNumber As Integer
    ''' <summary>
    ''' Index into the current Action_List. It is not reset when the battle picture changes, so
    ''' UpdateActionList reselects the same action when the new list is long enough. GetTileNumber
    ''' reads it to pick the frame.
    ''' </summary>
    Private ActionNumber As Integer
    ''' <summary>
    ''' Index of the selected field sprite, 0 to 106. Its range picks the position list, the
    ''' graphics block with its stride, and which palette combo applies.
    ''' </summary>
    Private OverworldPicNumber As Integer
    ''' <summary>
    ''' Index into the current Position_List, kept across sprite changes in the same way as
    ''' ActionNumber. GetPosTileNumber turns it into the first of four consecutive tiles.
    ''' </summary>
    Private PositionNumber As Integer

    ''' <summary>
    ''' Builds the fixed lists, then selects the first entry of each list so that every change
    ''' handler runs once and the number fields and pictures start out consistent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Call FillLists()

        ' Setting SelectedIndex raises SelectedIndexChanged, so each of these lines runs the
        ' matching handler, which stores the number and repaints.
        Portrait_List.SelectedIndex = 0
        ' Selecting battle picture 0 makes BattlePic_Changed fill Action_List and select action 0,
        ' so that list is no longer empty when the next line runs. Moving the next line above this
        ' one would set an index on an empty list, which is out of range.
        BattlePic_List.SelectedIndex = 0
        ' Action 0 was already selected by the step above, so this assignment raises no further
        ' change event.
        Action_List.SelectedIndex = 0
        ' Fills Position_List through OverworldPic_Changed and shows the character palette combo,
        ' since sprite 0 lies in the 0 to 16 range.
        OverworldPic_List.SelectedIndex = 0
        ' Depends on the position list that the previous line filled, for the same reason as the
        ' action list above.
        Position_List.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Fills only the lists whose contents never change. Action_List and Position_List are rebuilt
    ''' for each selection by UpdateActionList and UpdatePositionList.
    ''' </summary>
    Private Sub FillLists()

        Call FillPortrait()
        Call FillBattlePic()
        Call FillOverworldPic()

    End Sub
    ''' <summary>
    ''' Lists 17 portraits: 14 whose labels come from name text in the ROM, then three with fixed
    ''' labels. The list position is the portrait number that Portrait_Paint uses, so the entries
    ''' must stay in this order.
    ''' </summary>
    Private Sub FillPortrait()

        Portrait_List.Items.Clear()

        Dim i As Integer

        For i = 0 To 13
            ' Names are fixed 7-byte records, one per index, so entry i is decoded from 502116 + i
            ' * 7; for i = 3 that is 502137. Format pads the index to two digits, which puts "03:
            ' " before the name.
            Portrait_List.Items.Add(Format(i, "00") & ": " & Fnct.DecodeName(Main.FF4Rom, 502116 + i * 7, 7))
        Next

        ' Entries 14 to 16 get no ROM name, but their indexes still select graphics at the same
        ' stride as the named ones.
        Portrait_List.Items.Add("14: ( Pig )")
        Portrait_List.Items.Add("15: ( Small )")
        Portrait_List.Items.Add("16: ( Frog )")

    End Sub
    ''' <summary>
    ''' Uses the same 14 decoded names as the portrait list, since battle pictures 0 to 13 follow
    ''' the same numbering. The three trailing fixed entries differ, and each one maps to its own
    ''' branch in BattlePic_Paint and UpdateActionList.
    ''' </summary>
    Private Sub FillBattlePic()

        BattlePic_List.Items.Clear()

        Dim i As Integer

        For i = 0 To 13
            BattlePic_List.Items.Add(Format(i, "00") & ": " & Fnct.DecodeName(Main.FF4Rom, 502116 + i * 7, 7))
        Next

        ' Battle picture 14 is drawn from the per-character block like 0 to 13. Pictures 15 and 16
        ' come from separate blocks with their own tile tables.
        BattlePic_List.Items.Add("14: ( Pig )")
        BattlePic_List.Items.Add("15: ( Golbez )")
        BattlePic_List.Items.Add("16: ( Anna )")

    End Sub
    ''' <summary>
    ''' Adds the 107 field sprite labels and fills both palette combos. Item order matters: the list
    ''' index becomes OverworldPicNumber. The ranges 0-16, 17-47, 48-69 and 70-106 in
    ''' UpdatePositionList, OverworldPic_Changed and OverworldPic_Paint assume these exact
    ''' positions, so inserting or removing an entry shifts every later sprite into the wrong block.
    ''' </summary>
    Private Sub FillOverworldPic()

        OverworldPic_List.Items.Clear()

        ' Entries 0 to 16 form the first range: eight positions each, drawn with a character
        ' palette.
        OverworldPic_List.Items.Add("000: DK. Cecil")
        OverworldPic_List.Items.Add("001: Kain")
        OverworldPic_List.Items.Add("002: Young Rydia")
        OverworldPic_List.Items.Add("003: Tellah")
        OverworldPic_List.Items.Add("004: Edward")
        OverworldPic_List.Items.Add("005: Rosa")
        OverworldPic_List.Items.Add("006: Yang")
        OverworldPic_List.Items.Add("007: Palom")
        OverworldPic_List.Items.Add("008: Porom")
        OverworldPic_List.Items.Add("009: Paladin Cecil")
        OverworldPic_List.Items.Add("010: Cid")
        OverworldPic_List.Items.Add("011: Older Rydia")
        OverworldPic_List.Items.Add("012: Edge")
        OverworldPic_List.Items.Add("013: FuSoYa")
        OverworldPic_List.Items.Add("014: Small")
        OverworldPic_List.Items.Add("015: Frog")
        OverworldPic_List.Items.Add("016: Pig")
        ' First entry of the 17 to 47 range, which has four positions per sprite and uses the misc
        ' palette.
        OverworldPic_List.Items.Add("017: Man")
        OverworldPic_List.Items.Add("018: Woman")
        OverworldPic_List.Items.Add("019: Lass")
        OverworldPic_List.Items.Add("020: Old Man")
        OverworldPic_List.Items.Add("021: Old Woman")
        OverworldPic_List.Items.Add("022: Boy")
        OverworldPic_List.Items.Add("023: Girl")
        OverworldPic_List.Items.Add("024: Soldier")
        OverworldPic_List.Items.Add("025: Engineer")
        OverworldPic_List.Items.Add("026: Astrophysician")
        OverworldPic_List.Items.Add("027: Black Mage")
        OverworldPic_List.Items.Add("028: White Mage")
        OverworldPic_List.Items.Add("029: Cid's Worker")
        OverworldPic_List.Items.Add("030: Chocobo")
        OverworldPic_List.Items.Add("031: Fabul Monk")
        OverworldPic_List.Items.Add("032: Officer/Baigan")
        OverworldPic_List.Items.Add("033: Bomb")
        OverworldPic_List.Items.Add("034: Summoned Monster")
        OverworldPic_List.Items.Add("035: Namingway")
        OverworldPic_List.Items.Add("036: Golbez")
        OverworldPic_List.Items.Add("037: King Baron")
        OverworldPic_List.Items.Add("038: Mysidia Elder")
        OverworldPic_List.Items.Add("039: Queen")
        OverworldPic_List.Items.Add("040: Dwarf")
        OverworldPic_List.Items.Add("041: Doll")
        OverworldPic_List.Items.Add("042: King Giott")
        OverworldPic_List.Items.Add("043: Dr. Lugae")
        OverworldPic_List.Items.Add("044: Luca")
        OverworldPic_List.Items.Add("045: Golbez's Hand")
        OverworldPic_List.Items.Add("046: Cecil + Rosa")
        OverworldPic_List.Items.Add("047: Crystal")
        ' First entry of the 48 to 69 range, which has two frames per sprite.
        OverworldPic_List.Items.Add("048: Heart")
        OverworldPic_List.Items.Add("049: Fire")
        OverworldPic_List.Items.Add("050: Zzz")
        OverworldPic_List.Items.Add("051: Yang's Wife (Wave)")
        OverworldPic_List.Items.Add("052: Yang's Wife (Nod)")
        OverworldPic_List.Items.Add("053: Edward + Harp")
        OverworldPic_List.Items.Add("054: Water Splash")
        OverworldPic_List.Items.Add("055: Floating Katana")
        OverworldPic_List.Items.Add("056: Dancer")
        OverworldPic_List.Items.Add("057: Sacred Sword")
        OverworldPic_List.Items.Add("058: Bonded Rosa")
        OverworldPic_List.Items.Add("059: Rubicant")
        OverworldPic_List.Items.Add("060: Shuriken ?")
        OverworldPic_List.Items.Add("061: Wishing Elder")
        OverworldPic_List.Items.Add("062: Wishing B.Mage")
        OverworldPic_List.Items.Add("063: Fallen Zemus")
        OverworldPic_List.Items.Add("064: Wishing W.Mage")
        OverworldPic_List.Items.Add("065: Faerie")
        OverworldPic_List.Items.Add("066: Zemus Unleashed")
        OverworldPic_List.Items.Add("067: Unhelmed Kain")
        OverworldPic_List.Items.Add("068: Energy Bolt")
        OverworldPic_List.Items.Add("069: Dr.Lugae Unleashed")
        ' First entry of the 70 to 106 range, which has a single frame per sprite.
        OverworldPic_List.Items.Add("070: Big Chocobo 1")
        OverworldPic_List.Items.Add("071: Big Chocobo 2")
        OverworldPic_List.Items.Add("072: Big Chocobo 3")
        OverworldPic_List.Items.Add("073: Big Chocobo 4")
        OverworldPic_List.Items.Add("074: Big Namingway 1")
        OverworldPic_List.Items.Add("075: Big Namingway 2")
        OverworldPic_List.Items.Add("076: Big Namingway 3")
        OverworldPic_List.Items.Add("077: Big Namingway 4")
        OverworldPic_List.Items.Add("078: Valvalis")
        OverworldPic_List.Items.Add("079: Foot in water")
        OverworldPic_List.Items.Add("080: Asura")
        OverworldPic_List.Items.Add("081: Zemus")
        OverworldPic_List.Items.Add("082: Octomamm")
        OverworldPic_List.Items.Add("083: Magus Sister")
        OverworldPic_List.Items.Add("084: Dark Elf")
        OverworldPic_List.Items.Add("085: Bahamut")
        OverworldPic_List.Items.Add("086: Kainazzo")
        OverworldPic_List.Items.Add("087: Skirt")
        OverworldPic_List.Items.Add("088: Blocking Ice ?")
        OverworldPic_List.Items.Add("089: Holy Lance")
        OverworldPic_List.Items.Add("090: Dead Rydia's Mom")
        OverworldPic_List.Items.Add("091: CPU")
        OverworldPic_List.Items.Add("092: ???")
        OverworldPic_List.Items.Add("093: Trapped Door")
        OverworldPic_List.Items.Add("094: Dead Soldier")
        OverworldPic_List.Items.Add("095: Antlion Pincer 1")
        OverworldPic_List.Items.Add("096: Antlion Pincer 2")
        OverworldPic_List.Items.Add("097: Anna")
        OverworldPic_List.Items.Add("098: Dead Golbez")
        OverworldPic_List.Items.Add("099: Crystal Sword")
        OverworldPic_List.Items.Add("100: Dead Anna")
        OverworldPic_List.Items.Add("101: Blank ?")
        OverworldPic_List.Items.Add("102: ???")
        OverworldPic_List.Items.Add("103: Flames Top")
        OverworldPic_List.Items.Add("104: Flames Body")
        OverworldPic_List.Items.Add("105: Stoned Palom")
        OverworldPic_List.Items.Add("106: Stoned Porom")

        ' The palette combos belong to the field sprite view. OverworldPic_Changed shows one of
        ' them at a time, and OverworldPic_Paint reads the SelectedIndex of that same one.
        CharPalette_Combo.Items.Clear()

        Dim i As Integer

        For i = 0 To 3
            ' Four character palettes, which OverworldPic_Paint places 16 bytes apart from 426496,
            ' so the last one starts at 426544.
            CharPalette_Combo.Items.Add("Char Pal. #" & CStr(i))
        Next

        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so this line does
        ' not reach Palette_Changed. The first field sprite paint comes from the selection made in
        ' the constructor.
        CharPalette_Combo.SelectedIndex = 0

        MiscPalette_Combo.Items.Clear()

        ' Twenty-four misc palettes, also 16 bytes apart, starting at 426704; entry 23 starts at
        ' 426704 + 23 * 16 = 427072.
        For i = 0 To 23
            MiscPalette_Combo.Items.Add("Misc Pal. #" & Format(i, "00"))
        Next

        MiscPalette_Combo.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Refresh invalidates the PictureBox and repaints it at once, so Portrait_Paint runs before
    ''' this returns, using the PortraitNumber already stored.
    ''' </summary>
    Private Sub UpdatePortrait()

        Portrait_PictureBox.Refresh()

    End Sub
    ''' <summary>
    ''' Repaints the battle picture through BattlePic_Paint, using the current BattlePicNumber and
    ''' ActionNumber.
    ''' </summary>
    Private Sub UpdateBattlePic()

        BattlePic_PictureBox.Refresh()

    End Sub
    ''' <summary>
    ''' Rebuilds Action_List for the current BattlePicNumber and restores the selection. Clear
    ''' leaves the selection at -1, which Action_Changed ignores. The later SelectedIndex assignment
    ''' then raises Action_Changed, which updates ActionNumber and repaints. The list length in each
    ''' case sets how many ActionNumber values GetTileNumber must handle for that picture.
    ''' </summary>
    Private Sub UpdateActionList()

        Action_List.Items.Clear()

        Select Case BattlePicNumber
            ' Thirteen actions, 0 to 12, matching the thirteen action cases of the Character 0
            ' branch in GetTileNumber.
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13

                Action_List.Items.Add("00: Ready")
                Action_List.Items.Add("01: Guard")
                Action_List.Items.Add("02: Run")
                Action_List.Items.Add("03: Weak")
                Action_List.Items.Add("04: Punch")
                Action_List.Items.Add("05: Attack 1")
                Action_List.Items.Add("06: Attack 2")
                Action_List.Items.Add("07: Hit")
                Action_List.Items.Add("08: Win")
                Action_List.Items.Add("09: Swoon")
                Action_List.Items.Add("10: Special 1")
                Action_List.Items.Add("11: Special 2.1")
                Action_List.Items.Add("12: Special 2.2")

            ' Battle picture 14 keeps only the first ten hero actions. BattlePic_Paint calls
            ' GetTileNumber without a Character argument for it, so these indexes use the hero
            ' tile table.
            Case 14

                Action_List.Items.Add("00: Ready")
                Action_List.Items.Add("01: Guard")
                Action_List.Items.Add("02: Run")
                Action_List.Items.Add("03: Weak")
                Action_List.Items.Add("04: Punch")
                Action_List.Items.Add("05: Attack 1")
                Action_List.Items.Add("06: Attack 2")
                Action_List.Items.Add("07: Hit")
                Action_List.Items.Add("08: Win")
                Action_List.Items.Add("09: Swoon")

            ' Six entries in an order that differs from the hero list, so action 1 here is not
            ' Guard. The Character 15 branch of GetTileNumber is indexed by this list, not by the
            ' hero list.
            Case 15

                Action_List.Items.Add("00: Ready")
                Action_List.Items.Add("01: Run")
                Action_List.Items.Add("02: Special 2.1")
                Action_List.Items.Add("03: Special 2.2")
                Action_List.Items.Add("04: Win")
                Action_List.Items.Add("05: Swoon")

            ' Three entries, indexed against the Character 16 branch of GetTileNumber.
            Case 16

                Action_List.Items.Add("00: Ready")
                Action_List.Items.Add("01: Run")
                Action_List.Items.Add("02: Special 2.1")

        End Select

        ' Keeps the previous action when the new list has it and otherwise falls back to 0.
        ' Example: action 8 on a hero, then a switch to picture 15 with six entries, gives 8 > 5,
        ' so action 0 is selected.
        If ActionNumber <= Action_List.Items.Count - 1 Then
            Action_List.SelectedIndex = ActionNumber
        Else
            Action_List.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Repaints through OverworldPic_Paint, which reads OverworldPicNumber, PositionNumber and the
    ''' visible palette combo.
    ''' </summary>
    Private Sub UpdateOverworldPic()

        OverworldPic_PictureBox.Refresh()

    End Sub
    ''' <summary>
    ''' Rebuilds Position_List for the current OverworldPicNumber. The entry counts 8, 4, 2 and 1
    ''' match the number of four-tile frames that the byte stride in OverworldPic_Paint leaves room
    ''' for in each range.
    ''' </summary>
    Private Sub UpdatePositionList()

        Position_List.Items.Clear()

        Select Case OverworldPicNumber
            ' Eight positions: the 768-byte stride used in OverworldPic_Paint is 32 tiles of 24
            ' bytes, which is 8 frames of 4 tiles.
            Case 0 To 16

                ' 0-16 = walk
                Position_List.Items.Add("00: Look/Walk Down")
                Position_List.Items.Add("01: Look/Walk Up")
                Position_List.Items.Add("02: Look Left/Right")
                Position_List.Items.Add("03: Walk Left/Right")
                Position_List.Items.Add("04: Bow/Nod")
                Position_List.Items.Add("05: Victory/Wave 1")
                Position_List.Items.Add("06: Wave 2")
                Position_List.Items.Add("07: Swoon")

            ' Four positions, matching the 384-byte stride of 16 tiles.
            Case 17 To 47

                ' 17-47 = idle
                Position_List.Items.Add("00: Look/Walk Down")
                Position_List.Items.Add("01: Look/Walk Up")
                Position_List.Items.Add("02: Look Left/Right")
                Position_List.Items.Add("03: Walk Left/Right")

            ' Two frames, matching the 192-byte stride of 8 tiles.
            Case 48 To 69

                Position_List.Items.Add("00: Sprite 1")
                Position_List.Items.Add("01: Sprite 2")

            ' One frame, matching the 96-byte stride of 4 tiles.
            Case 70 To 106

                Position_List.Items.Add("00: Sprite")

        End Select

        ' Same clamping as in UpdateActionList: if the sprite has fewer positions than the stored
        ' PositionNumber, the selection falls back to position 0. The assignment raises
        ' Position_Changed, which stores the value and repaints.
        If PositionNumber <= Position_List.Items.Count - 1 Then
            Position_List.SelectedIndex = PositionNumber
        Else
            Position_List.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Ignores the -1 a list reports while it has no selection, so PortraitNumber only ever holds a
    ''' valid list index.
    ''' </summary>
    Private Sub Portrait_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Portrait_List.SelectedIndexChanged

        If Portrait_List.SelectedIndex <> -1 Then
            PortraitNumber = Portrait_List.SelectedIndex
            Call UpdatePortrait()
        End If

    End Sub
    ''' <summary>
    ''' Draws the selected portrait as a 4 by 4 grid of tiles. Portraits are stored as consecutive
    ''' 384-byte blocks from 972224, each holding 16 tiles of 24 bytes. Each of portraits 0 to 13
    ''' has a 16-byte palette slot from 428240.
    ''' </summary>
    Private Sub Portrait_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Portrait_PictureBox.Paint

        Dim i As Integer
        Dim PPal As Color
        Dim PPalO As Integer

        ' Portraits 14 to 16 have no palette slot of their own and use the one at 428256, which is
        ' the slot of portrait 1. PPal is read from the same palette.
        If PortraitNumber <= 13 Then
            ' Example: portrait 5 uses the palette at 428240 + 5 * 16 = 428320.
            PPalO = 428240 + (PortraitNumber * 16)
        Else
            PPalO = 428256
        End If
        ' Read once before the loop and passed unchanged with every tile.
        PPal = Fnct.GetColor(Main.FF4Rom, PPalO, 255)

        For i = 0 To 15
            ' Tile i sits at column i Mod 4 and row i \ 4, with cells 16 pixels apart. Example:
            ' tile 6 of portrait 2 is read from 972224 + 768 + 144 = 973136 and drawn at x 32, y
            ' 16. Portraits 14 to 16 take their tiles at the same 384-byte stride even though
            ' their palette is fixed.
            Call Fnct.DrawTile(Main.FF4Rom, 972224 + (PortraitNumber * 384) + (i * 24), Main.FF4Rom, PPalO, 3, e.Graphics, (i Mod 4) * 16, (i \ 4) * 16, 2, PPal, Color.Empty)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the action list before repainting, so ActionNumber is already clamped to the new
    ''' list. Painting first would look up the old action in the new picture's tile table.
    ''' </summary>
    Private Sub BattlePic_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles BattlePic_List.SelectedIndexChanged

        If BattlePic_List.SelectedIndex <> -1 Then
            BattlePicNumber = BattlePic_List.SelectedIndex
            Call UpdateActionList()
            Call UpdateBattlePic()
        End If

    End Sub
    ''' <summary>
    ''' Stores the new action and repaints. The -1 seen while UpdateActionList clears the list is
    ''' ignored.
    ''' </summary>
    Private Sub Action_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Action_List.SelectedIndexChanged

        If Action_List.SelectedIndex <> -1 Then
            ActionNumber = Action_List.SelectedIndex
            Call UpdateBattlePic()
        End If

    End Sub
    ''' <summary>
    ''' Draws the battle picture on a 3 by 3 grid of 16-pixel cells. For each cell, GetTileNumber
    ''' gives the tile within the picture's block, or -1 for a blank cell. The block base, palette
    ''' and tile table all depend on the picture.
    ''' </summary>
    Private Sub BattlePic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BattlePic_PictureBox.Paint

        Dim i As Integer
        Dim PColor As Color

        Select Case BattlePicNumber
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13

                'character pic

                PColor = Fnct.GetColor(Main.FF4Rom, 950016 + (BattlePicNumber * 32), 255)

                ' Cell i is drawn at column i Mod 3 and row i \ 3, so cells 0, 3 and 6 form the
                ' left column.
                For i = 0 To 8
                    ' Cells marked -1 are skipped, so nothing is drawn there.
                    If GetTileNumber(i) <> -1 Then
                        ' Each character owns 2048 bytes from 852480, room for 64 tiles of 32
                        ' bytes, plus a 32-byte palette from 950016. Example: for character 2,
                        ' action 0, cell 4 maps to tile 2, which is read from 852480 + 4096 + 64 =
                        ' 856640 with the palette at 950080.
                        Call Fnct.DrawTile(Main.FF4Rom, 852480 + (BattlePicNumber * 2048) + (GetTileNumber(i) * 32), Main.FF4Rom, 950016 + (BattlePicNumber * 32), 4, e.Graphics, (i Mod 3) * 16, (i \ 3) * 16, 2, PColor, Color.Empty)
                    End If
                Next

            Case 14

                'pig pic

                PColor = Fnct.GetColor(Main.FF4Rom, 950016, 255)

                For i = 0 To 8
                    If GetTileNumber(i) <> -1 Then
                        ' Picture 14 takes its tiles from the next 2048-byte slot, 852480 + 14 *
                        ' 2048 = 881152, but reuses the palette of character 0 at 950016. Its ten
                        ' actions use tiles up to 47, so its data ends at 881152 + 48 * 32 =
                        ' 882688, where the Golbez block begins.
                        Call Fnct.DrawTile(Main.FF4Rom, 852480 + (BattlePicNumber * 2048) + (GetTileNumber(i) * 32), Main.FF4Rom, 950016, 4, e.Graphics, (i Mod 3) * 16, (i \ 3) * 16, 2, PColor, Color.Empty)
                    End If
                Next

            Case 15

                'golbez pic

                PColor = Fnct.GetColor(Main.FF4Rom, 950464, 255)

                For i = 0 To 8
                    If GetTileNumber(i, 15) <> -1 Then
                        ' Picture 15 has its own base at 882688 and its own tile table, chosen by
                        ' passing 15 to GetTileNumber. Its palette at 950464 is 14 slots of 32
                        ' bytes past 950016. Its highest tile, 26, makes 27 tiles, ending at
                        ' 882688 + 27 * 32 = 883552, which is where the tiles of picture 16 start.
                        Call Fnct.DrawTile(Main.FF4Rom, 882688 + (GetTileNumber(i, 15) * 32), Main.FF4Rom, 950464, 4, e.Graphics, (i Mod 3) * 16, (i \ 3) * 16, 2, PColor, Color.Empty)
                    End If
                Next

            Case 16

                'anna pic

                PColor = Fnct.GetColor(Main.FF4Rom, 950496, 255)

                For i = 0 To 8
                    If GetTileNumber(i, 16) <> -1 Then
                        ' Picture 16 reads from 883552, with its palette at 950496, the slot after
                        ' that of picture 15. Its tile numbers count from that base through the
                        ' Character 16 branch of GetTileNumber.
                        Call Fnct.DrawTile(Main.FF4Rom, 883552 + (GetTileNumber(i, 16) * 32), Main.FF4Rom, 950496, 4, e.Graphics, (i Mod 3) * 16, (i \ 3) * 16, 2, PColor, Color.Empty)
                    End If
                Next

        End Select

    End Sub

    ''' <summary>
    ''' Stores the sprite number, switches which palette combo is shown, rebuilds the position list
    ''' and repaints. The combo switch must come before the repaint, because OverworldPic_Paint uses
    ''' the same range test to choose which combo's index to read.
    ''' </summary>
    Private Sub OverworldPic_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles OverworldPic_List.SelectedIndexChanged

        If OverworldPic_List.SelectedIndex <> -1 Then
            OverworldPicNumber = OverworldPic_List.SelectedIndex

            ' The boundary 16 here must match the one in OverworldPic_Paint and the 0 to 16 case
            ' in UpdatePositionList.
            If OverworldPic_List.SelectedIndex <= 16 Then
                'walks... they need char pals.
                CharPalette_Combo.Visible = True
                MiscPalette_Combo.Visible = False
            Else
                CharPalette_Combo.Visible = False
                MiscPalette_Combo.Visible = True
            End If

            ' Rebuilding the list first clamps PositionNumber through Position_Changed, so the
            ' paint that follows uses a position the new sprite actually has.
            Call UpdatePositionList()
            Call UpdateOverworldPic()
        End If

    End Sub
    ''' <summary>
    ''' Stores the chosen position and repaints. The -1 reported while the list is cleared is
    ''' ignored.
    ''' </summary>
    Private Sub Position_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Position_List.SelectedIndexChanged

        If Position_List.SelectedIndex <> -1 Then
            PositionNumber = Position_List.SelectedIndex
            Call UpdateOverworldPic()
        End If

    End Sub
    ''' <summary>
    ''' Draws the field sprite as a 2 by 2 grid of 24-byte tiles. Each range has its own base
    ''' address and per-sprite stride, and the sprite number is made relative to the range's first
    ''' entry. GetPosTileNumber then adds four tiles per position within the sprite.
    ''' </summary>
    Private Sub OverworldPic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OverworldPic_PictureBox.Paint

        Dim i As Integer
        Dim PPalO As Integer
        Dim PColor As Color = Color.Empty

        If OverworldPicNumber <= 16 Then
            ' Sprites 0 to 16 use the character palettes, 16 bytes apart from 426496, and the rest
            ' use the misc palettes from 426704. Example: character palette 2 gives 426528.
            PPalO = 426496 + (CharPalette_Combo.SelectedIndex * 16)
        Else
            PPalO = 426704 + (MiscPalette_Combo.SelectedIndex * 16)
        End If

        Select Case OverworldPicNumber

            Case 0 To 16

                For i = 0 To 3
                    ' Cells run left to right, top to bottom at 16-pixel steps. Example: sprite 3,
                    ' position 2, cell 1 gives tile 9, which is read from 885248 + 2304 + 216 =
                    ' 887768 and drawn at x 16, y 0.
                    Call Fnct.DrawTile(Main.FF4Rom, 885248 + (OverworldPicNumber * 768) + (GetPosTileNumber(i) * 24), Main.FF4Rom, PPalO, 3, e.Graphics, (i Mod 2) * 16, (i \ 2) * 16, 2, 0, Color.Empty)
                Next

            Case 17 To 47

                For i = 0 To 3
                    ' Sprite numbers restart at 0 for this block, so sprite 17 starts at 898304
                    ' and sprite 20 at 898304 + 3 * 384 = 899456.
                    Call Fnct.DrawTile(Main.FF4Rom, 898304 + ((OverworldPicNumber - 17) * 384) + (GetPosTileNumber(i) * 24), Main.FF4Rom, PPalO, 3, e.Graphics, (i Mod 2) * 16, (i \ 2) * 16, 2, 0, Color.Empty)
                Next

            Case 48 To 69

                For i = 0 To 3
                    ' Sprite 48 starts at 910208, and sprite 50 at 910208 + 2 * 192 = 910592.
                    Call Fnct.DrawTile(Main.FF4Rom, 910208 + ((OverworldPicNumber - 48) * 192) + (GetPosTileNumber(i) * 24), Main.FF4Rom, PPalO, 3, e.Graphics, (i Mod 2) * 16, (i \ 2) * 16, 2, 0, Color.Empty)
                Next

            Case 70 To 106

                For i = 0 To 3
                    ' Only position 0 exists here, so the tiles read are the four at the start of
                    ' each 96-byte slot; sprite 106 starts at 914432 + 36 * 96 = 917888.
                    Call Fnct.DrawTile(Main.FF4Rom, 914432 + ((OverworldPicNumber - 70) * 96) + (GetPosTileNumber(i) * 24), Main.FF4Rom, PPalO, 3, e.Graphics, (i Mod 2) * 16, (i \ 2) * 16, 2, 0, Color.Empty)
                Next

        End Select

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires for a selection the user makes, not for SelectedIndex set in
    ''' code, so filling the combos does not trigger it. Only the field sprite depends on these
    ''' palettes, so only that picture is repainted.
    ''' </summary>
    Private Sub Palette_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CharPalette_Combo.SelectionChangeCommitted, MiscPalette_Combo.SelectionChangeCommitted

        OverworldPic_PictureBox.Refresh()

    End Sub

    ''' <summary>
    ''' Maps a battle grid cell (0 to 8, row by row across the 3 by 3 grid) and the current
    ''' ActionNumber to a tile index inside the picture's block, or -1 for a blank cell. Character
    ''' 0, the default, is the table used by pictures 0 to 14, while 15 and 16 have their own
    ''' tables. A Character, action or cell with no matching case falls through every Select and
    ''' returns the Integer default 0.
    ''' </summary>
    Private Function GetTileNumber(ByVal Index As Integer, Optional ByVal Character As Integer = 0) As Integer

        Select Case Character
            Case Is = 0
                ' Actions 0 to 12 follow the hero list built by UpdateActionList. Tiles are shared
                ' between actions wherever one frame repeats part of another.
                Select Case ActionNumber
                    Case Is = 0
                        Select Case Index
                            ' In most hero frames the left column is blank and the figure fills
                            ' the two right columns, three cells tall.
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 4
                            Case Is = 8
                                GetTileNumber = 5
                        End Select
                    Case Is = 1
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 6
                            Case Is = 2
                                GetTileNumber = 7
                            Case Is = 4
                                GetTileNumber = 8
                            Case Is = 5
                                GetTileNumber = 9
                            Case Is = 7
                                GetTileNumber = 10
                            Case Is = 8
                                GetTileNumber = 11
                        End Select
                    ' Run reuses the four upper tiles of Ready, 0 to 3, and only swaps the bottom
                    ' row for tiles 12 and 13.
                    Case Is = 2
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 12
                            Case Is = 8
                                GetTileNumber = 13
                        End Select
                    Case Is = 3
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 14
                            Case Is = 2
                                GetTileNumber = 15
                            Case Is = 4
                                GetTileNumber = 16
                            Case Is = 5
                                GetTileNumber = 17
                            Case Is = 7
                                GetTileNumber = 18
                            Case Is = 8
                                GetTileNumber = 19
                        End Select
                    ' Punch mixes tiles: 0, 1 and 3 from Ready, 13 from Run, and new tiles 20 and
                    ' 21 in cells 4 and 7.
                    Case Is = 4
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 20
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 21
                            Case Is = 8
                                GetTileNumber = 13
                        End Select
                    Case Is = 5
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 22
                            Case Is = 5
                                GetTileNumber = 23
                            Case Is = 7
                                GetTileNumber = 24
                            Case Is = 8
                                GetTileNumber = 25
                        End Select
                    Case Is = 6
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 26
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 27
                            Case Is = 7
                                GetTileNumber = 28
                            Case Is = 8
                                GetTileNumber = 29
                        End Select
                    Case Is = 7
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 30
                            Case Is = 2
                                GetTileNumber = 31
                            Case Is = 4
                                GetTileNumber = 32
                            Case Is = 5
                                GetTileNumber = 33
                            Case Is = 7
                                GetTileNumber = 34
                            Case Is = 8
                                GetTileNumber = 35
                        End Select
                    Case Is = 8
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 36
                            Case Is = 2
                                GetTileNumber = 37
                            Case Is = 4
                                GetTileNumber = 38
                            Case Is = 5
                                GetTileNumber = 39
                            Case Is = 7
                                GetTileNumber = 40
                            Case Is = 8
                                GetTileNumber = 41
                        End Select
                    ' Swoon blanks the top row instead of the left column, which gives a figure
                    ' three cells wide and two tall.
                    Case Is = 9
                        Select Case Index
                            Case Is = 0, Is = 1, Is = 2
                                GetTileNumber = -1
                            Case Is = 3
                                GetTileNumber = 42
                            Case Is = 4
                                GetTileNumber = 43
                            Case Is = 5
                                GetTileNumber = 44
                            Case Is = 6
                                GetTileNumber = 45
                            Case Is = 7
                                GetTileNumber = 46
                            Case Is = 8
                                GetTileNumber = 47
                        End Select
                    ' Special 1 is the only hero frame that fills all nine cells, using tiles 48
                    ' to 56 in order.
                    Case Is = 10
                        Select Case Index
                            Case Is = 0
                                GetTileNumber = 48
                            Case Is = 1
                                GetTileNumber = 49
                            Case Is = 2
                                GetTileNumber = 50
                            Case Is = 3
                                GetTileNumber = 51
                            Case Is = 4
                                GetTileNumber = 52
                            Case Is = 5
                                GetTileNumber = 53
                            Case Is = 6
                                GetTileNumber = 54
                            Case Is = 7
                                GetTileNumber = 55
                            Case Is = 8
                                GetTileNumber = 56
                        End Select
                    Case Is = 11
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 57
                            Case Is = 2
                                GetTileNumber = 58
                            Case Is = 4
                                GetTileNumber = 59
                            Case Is = 5
                                GetTileNumber = 60
                            Case Is = 7
                                GetTileNumber = 61
                            Case Is = 8
                                GetTileNumber = 62
                        End Select
                    ' Special 2.2 matches Special 2.1 except in the centre cell, which uses tile
                    ' 63 instead of 59. Tile 63 is the highest hero tile and fits within the 64
                    ' tiles of a 2048-byte block.
                    Case Is = 12
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 57
                            Case Is = 2
                                GetTileNumber = 58
                            Case Is = 4
                                GetTileNumber = 63
                            Case Is = 5
                                GetTileNumber = 60
                            Case Is = 7
                                GetTileNumber = 61
                            Case Is = 8
                                GetTileNumber = 62
                        End Select
                End Select
            ' Golbez's numbers are relative to his own base in BattlePic_Paint and restart at 0.
            ' His action index follows his six-entry list in UpdateActionList, not the hero
            ' numbering.
            Case Is = 15 'Golbez
                Select Case ActionNumber
                    Case Is = 0
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 4
                            Case Is = 8
                                GetTileNumber = 5
                        End Select
                    ' The Golbez action 1 frame keeps the four upper tiles of action 0 and changes
                    ' only the bottom row, to tiles 6 and 7.
                    Case Is = 1
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 6
                            Case Is = 8
                                GetTileNumber = 7
                        End Select
                    Case Is = 2
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 8
                            Case Is = 2
                                GetTileNumber = 9
                            Case Is = 4
                                GetTileNumber = 10
                            Case Is = 5
                                GetTileNumber = 11
                            Case Is = 7
                                GetTileNumber = 12
                            Case Is = 8
                                GetTileNumber = 13
                        End Select
                    Case Is = 3
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 8
                            Case Is = 2
                                GetTileNumber = 9
                            Case Is = 4
                                GetTileNumber = 14
                            Case Is = 5
                                GetTileNumber = 11
                            Case Is = 7
                                GetTileNumber = 12
                            Case Is = 8
                                GetTileNumber = 13
                        End Select
                    Case Is = 4
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 15
                            Case Is = 2
                                GetTileNumber = 16
                            Case Is = 4
                                GetTileNumber = 17
                            Case Is = 5
                                GetTileNumber = 18
                            Case Is = 7
                                GetTileNumber = 19
                            Case Is = 8
                                GetTileNumber = 20
                        End Select
                    ' As with the hero Swoon, the last Golbez entry blanks the top row and uses
                    ' six tiles, 21 to 26, the highest in his table.
                    Case Is = 5
                        Select Case Index
                            Case Is = 0, Is = 1, Is = 2
                                GetTileNumber = -1
                            Case Is = 3
                                GetTileNumber = 21
                            Case Is = 4
                                GetTileNumber = 22
                            Case Is = 5
                                GetTileNumber = 23
                            Case Is = 6
                                GetTileNumber = 24
                            Case Is = 7
                                GetTileNumber = 25
                            Case Is = 8
                                GetTileNumber = 26
                        End Select
                End Select
            ' Anna's table counts from her own base in BattlePic_Paint. As in the Golbez table,
            ' action 1 differs from action 0 only in the bottom row.
            Case Is = 16
                Select Case ActionNumber
                    Case Is = 0
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 4
                            Case Is = 8
                                GetTileNumber = 5
                        End Select
                    Case Is = 1
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 0
                            Case Is = 2
                                GetTileNumber = 1
                            Case Is = 4
                                GetTileNumber = 2
                            Case Is = 5
                                GetTileNumber = 3
                            Case Is = 7
                                GetTileNumber = 6
                            Case Is = 8
                                GetTileNumber = 7
                        End Select
                    Case Is = 2
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 8
                            Case Is = 2
                                GetTileNumber = 9
                            Case Is = 4
                                GetTileNumber = 10
                            Case Is = 5
                                GetTileNumber = 11
                            Case Is = 7
                                GetTileNumber = 12
                            Case Is = 8
                                GetTileNumber = 13
                        End Select
                    Case Is = 3
                        Select Case Index
                            Case Is = 0, Is = 3, Is = 6
                                GetTileNumber = -1
                            Case Is = 1
                                GetTileNumber = 14
                            Case Is = 2
                                GetTileNumber = 15
                            Case Is = 4
                                GetTileNumber = 16
                            Case Is = 5
                                GetTileNumber = 17
                            Case Is = 7
                                GetTileNumber = 18
                            Case Is = 8
                                GetTileNumber = 19
                        End Select
                End Select
        End Select

    End Function
    ''' <summary>
    ''' Returns the tile index within a field sprite for a cell (0 to 3 of the 2 by 2 grid) at the
    ''' current PositionNumber, computed as 4 * PositionNumber + index. Example: position 5, cell 2
    ''' gives 22. Positions 0 to 7 are covered, which matches the eight positions of the largest
    ''' range.
    ''' </summary>
    Private Function GetPosTileNumber(ByVal index As Integer)

        Select Case PositionNumber
            Case Is = 0
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 0
                    Case Is = 1
                        GetPosTileNumber = 1
                    Case Is = 2
                        GetPosTileNumber = 2
                    Case Is = 3
                        GetPosTileNumber = 3
                End Select
            Case Is = 1
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 4
                    Case Is = 1
                        GetPosTileNumber = 5
                    Case Is = 2
                        GetPosTileNumber = 6
                    Case Is = 3
                        GetPosTileNumber = 7
                End Select
            Case Is = 2
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 8
                    Case Is = 1
                        GetPosTileNumber = 9
                    Case Is = 2
                        GetPosTileNumber = 10
                    Case Is = 3
                        GetPosTileNumber = 11
                End Select
            Case Is = 3
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 12
                    Case Is = 1
                        GetPosTileNumber = 13
                    Case Is = 2
                        GetPosTileNumber = 14
                    Case Is = 3
                        GetPosTileNumber = 15
                End Select
            Case Is = 4
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 16
                    Case Is = 1
                        GetPosTileNumber = 17
                    Case Is = 2
                        GetPosTileNumber = 18
                    Case Is = 3
                        GetPosTileNumber = 19
                End Select
            Case Is = 5
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 20
                    Case Is = 1
                        GetPosTileNumber = 21
                    Case Is = 2
                        GetPosTileNumber = 22
                    Case Is = 3
                        GetPosTileNumber = 23
                End Select
            Case Is = 6
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 24
                    Case Is = 1
                        GetPosTileNumber = 25
                    Case Is = 2
                        GetPosTileNumber = 26
                    Case Is = 3
                        GetPosTileNumber = 27
                End Select
            Case Is = 7
                Select Case index
                    Case Is = 0
                        GetPosTileNumber = 28
                    Case Is = 1
                        GetPosTileNumber = 29
                    Case Is = 2
                        GetPosTileNumber = 30
                    Case Is = 3
                        GetPosTileNumber = 31
                End Select
        End Select

    End Function
    Private Function GetPosTileNumberFor(ByVal index As Integer, ByVal pn As Integer)

        Select Case pn
            Case Is = 0
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 0
                    Case Is = 1
                        GetPosTileNumberFor = 1
                    Case Is = 2
                        GetPosTileNumberFor = 2
                    Case Is = 3
                        GetPosTileNumberFor = 3
                End Select
            Case Is = 1
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 4
                    Case Is = 1
                        GetPosTileNumberFor = 5
                    Case Is = 2
                        GetPosTileNumberFor = 6
                    Case Is = 3
                        GetPosTileNumberFor = 7
                End Select
            Case Is = 2
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 8
                    Case Is = 1
                        GetPosTileNumberFor = 9
                    Case Is = 2
                        GetPosTileNumberFor = 10
                    Case Is = 3
                        GetPosTileNumberFor = 11
                End Select
            Case Is = 3
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 12
                    Case Is = 1
                        GetPosTileNumberFor = 13
                    Case Is = 2
                        GetPosTileNumberFor = 14
                    Case Is = 3
                        GetPosTileNumberFor = 15
                End Select
            Case Is = 4
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 16
                    Case Is = 1
                        GetPosTileNumberFor = 17
                    Case Is = 2
                        GetPosTileNumberFor = 18
                    Case Is = 3
                        GetPosTileNumberFor = 19
                End Select
            Case Is = 5
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 20
                    Case Is = 1
                        GetPosTileNumberFor = 21
                    Case Is = 2
                        GetPosTileNumberFor = 22
                    Case Is = 3
                        GetPosTileNumberFor = 23
                End Select
            Case Is = 6
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 24
                    Case Is = 1
                        GetPosTileNumberFor = 25
                    Case Is = 2
                        GetPosTileNumberFor = 26
                    Case Is = 3
                        GetPosTileNumberFor = 27
                End Select
            Case Is = 7
                Select Case index
                    Case Is = 0
                        GetPosTileNumberFor = 28
                    Case Is = 1
                        GetPosTileNumberFor = 29
                    Case Is = 2
                        GetPosTileNumberFor = 30
                    Case Is = 3
                        GetPosTileNumberFor = 31
                End Select
        End Select

    End Function

End Class
