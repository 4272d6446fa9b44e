''' <summary>
''' Keeps a ROM image in a shared byte array, loads and saves it, and opens editor dialogs that
''' patch regions of it. Loading picks a layout from the file length and places the data at a fixed
''' position in the array. It then builds 256 font glyph bitmaps and repaints both picture boxes, so
''' the drawing code relies on a loaded image. When an editor dialog returns OK, its copy arrays are
''' written back at fixed offsets, and nothing reaches disk until Save or Save As writes the whole
''' array. The array, font and layout flag are Public Shared, so other classes can reach them
''' without a Main instance.
''' </summary>
Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only after a successful load; Save writes back to this path.
    ''' </summary>
    Private ROMFilename As String

    ''' <summary>
    ''' True when the loaded file was 1048576 bytes long; SaveRom uses it to write the same length
    ''' back.
    ''' </summary>
    Public Shared JapROM As Boolean
    Public Shared MainDir As String
    ''' <summary>
    ''' The upper bound is inclusive, so this holds 1049088 bytes, the longer accepted file length.
    ''' A shorter file is stored from index 512, so every offset in this class points to the same
    ''' data for both layouts.
    ''' </summary>
    Public Shared FF4Rom(1049087) As Byte
    ''' <summary>
    ''' Glyph bitmaps indexed by character code, each 8x8, built by ExtractFont.
    ''' </summary>
    Public Shared FF4Font(255) As Bitmap

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ROM must be chosen before the form is used; File_Open ends the program rather than
        ' returning without an image.
        MainDir = CurDir()
        File_Open(Nothing, Nothing)
    End Sub

    Private Sub DebugEventCode()
        Dim i, j, k As Integer '(i=group, j=event, k=subevent)
        Dim EventPtr(383), EventCount(383) As Integer
        Dim MapName(127) As String
        Dim LoadMap As String
        Dim d As Integer

        For i = 0 To 383
            ' Builds 384 little-endian 16-bit pointers as low byte + high byte * 256; for example,
            ' bytes &H10, &H02 give &H0210 = 528.
            EventPtr(i) = FF4Rom(688640 + i * 2) + FF4Rom(688640 + i * 2 + 1) * 256
        Next

        For i = 0 To 382
            ' A group's record count is the gap to the next pointer divided by the 5-byte record
            ' size; pointers 528 and 548 give 4 records. The last group has no following pointer,
            ' so it is set to 0 below.
            EventCount(i) = CInt((EventPtr(i + 1) - EventPtr(i)) / 5)
        Next
        EventCount(383) = 0

        For i = 0 To 120
            ' Names lie back to back with one byte after each, so the offset moves by length + 1.
            ' d starts at 0, and slots 121, 122, 126 and 127 stay Nothing.
            MapName(i) = Fnct.DecodeName(FF4Rom, 694304 + d, False)
            d += MapName(i).Length + 1
        Next
        ' Indexes 123 to 125 get fixed names instead of names read from the table.
        MapName(123) = "Overworld"
        MapName(124) = "Underworld"
        MapName(125) = "Moon"

        For i = 0 To 383
            For j = 0 To EventCount(i) - 1
                ' Each record prints its group, its five bytes in hex, and its first two bytes as
                ' a coordinate pair, then a description chosen by its third byte.
                Debug.Write(i & vbTab)
                For k = 0 To 4
                    Debug.Write(Fnct.ToHex(FF4Rom(689408 + EventPtr(i) + j * 5 + k), 2) & vbTab)
                Next
                Debug.Write("(" & CStr(FF4Rom(689408 + EventPtr(i) + j * 5)) & ", " & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 1)) & ")" & vbTab)
                ' Third byte 254 marks a chest, 255 a location event, and any other value is a map
                ' index.
                Select Case FF4Rom(689408 + EventPtr(i) + j * 5 + 2)
                    Case 254
                        Debug.Write("Chest: ")
                        ' If bit 7 of byte 3 is set, byte 4 is an item index. Otherwise byte 4
                        ' holds gold: its low 7 bits times 1000 when bit 7 is set, else times 10.
                        ' So &H85 gives 5000 GP and &H05 gives 50 GP.
                        If (FF4Rom(689408 + EventPtr(i) + j * 5 + 3) And &H80) = &H80 Then
                            Debug.WriteLine("Item $" & Fnct.ToHex(FF4Rom(689408 + EventPtr(i) + j * 5 + 4), 2) & " (" & GetJIName(FF4Rom(689408 + EventPtr(i) + j * 5 + 4)) & ")")
                        Else
                            Dim gp As Integer = FF4Rom(689408 + EventPtr(i) + j * 5 + 4) And &H7F
                            If (FF4Rom(689408 + EventPtr(i) + j * 5 + 4) And &H80) = &H80 Then
                                gp *= 1000
                            Else
                                gp *= 10
                            End If
                            Debug.WriteLine(CStr(gp) & " GP")
                        End If
                    Case 255
                        ' The event number is little-endian across bytes 3 and 4.
                        Debug.WriteLine("Location Event #" & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 3) + FF4Rom(689408 + EventPtr(i) + j * 5 + 4) * 256))
                    Case Else 'map load
                        ' Map records are 13 bytes long, and byte 11 is an index into MapName.
                        ' Values of &H80 or more have no name and print as "--".
                        Dim MapNum As Integer = FF4Rom(695940 + FF4Rom(689408 + EventPtr(i) + j * 5 + 2) * 13 + 11)
                        Dim MapNameText As String
                        If MapNum >= &H80 Then MapNum = -1
                        If MapNum <> -1 Then
                            MapNameText = MapName(MapNum)
                        Else
                            MapNameText = "--"
                        End If
                        Debug.Write("Load Map $" & Fnct.ToHex(FF4Rom(689408 + EventPtr(i) + j * 5 + 2), 2) & " (" & MapNameText & ") @")
                        ' For map indexes up to 251 both coordinates are masked to their low 7
                        ' bits; 252 and 253 print the raw bytes.
                        If FF4Rom(689408 + EventPtr(i) + j * 5 + 2) <= 251 Then
                            LoadMap = " (" & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 3) And &H7F) & ", " & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 4) And &H7F) & ")"
                        Else
                            LoadMap = " (" & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 3)) & ", " & CStr(FF4Rom(689408 + EventPtr(i) + j * 5 + 4)) & ")"
                        End If
                        Debug.WriteLine(LoadMap)
                End Select
            Next
        Next
    End Sub

    Private Sub DebugMapName()
        Dim i As Integer
        Dim d As Integer
        Dim MapName(127) As String
        Dim LoadMap As String

        For i = 0 To 120
            MapName(i) = Fnct.DecodeName(FF4Rom, 694304 + d, False)
            d += MapName(i).Length + 1
        Next
        MapName(123) = "Overworld"
        MapName(124) = "Underworld"
        MapName(125) = "Moon"

        ' Uses the same name table and byte-11 lookup as DebugEventCode, but walks all 384 map
        ' records directly instead of reaching them through event records.
        For i = 0 To 383
            Dim MapNum As Integer = FF4Rom(695940 + i * 13 + 11)
            If MapNum >= &H80 Then MapNum = -1
            If MapNum <> -1 Then
                LoadMap = MapName(MapNum)
            Else
                LoadMap = "--"
            End If
            Debug.WriteLine(CStr(i) & vbTab & LoadMap)
        Next
    End Sub

    ''' <summary>
    ''' Listed codes return fixed names. Any other index decodes a name from 9-byte entries at
    ''' &amp;H78200, skipping each entry's first byte, and appends GetIType's suffix. For index 30
    ''' the name starts at &amp;H78200 + 30 * 9 + 1 = &amp;H7830F and the suffix is " (Sword)".
    ''' </summary>
    Private Function GetJIName(ByVal index As Integer) As String
        Select Case index
            Case &HB0 : Return "Bomb"
            Case &HB1 : Return "Big Bomb"
            Case &HB2 : Return "Notus"
            Case &HB3 : Return "Boreas"
            Case &HB4 : Return "ThorRage"
            Case &HB5 : Return "ZeusRage"
            Case &HB6 : Return "Stardust"
            Case &HB7 : Return "Succubus"
            Case &HB8 : Return "Vampire"
            Case &HB9 : Return "Bacchus"
            Case &HBA : Return "Hermes"
            Case &HBB : Return "HrGlass1"
            Case &HBC : Return "HrGlass2"
            Case &HBD : Return "HrGlass3"
            Case &HBE : Return "Silk Web"
            Case &HBF : Return "Illusion"
            Case &HC0 : Return "Inferno"
            Case &HC1 : Return "Blizzard"
            Case &HC2 : Return "LitStorm"
            Case &HC3 : Return "StarVeil"
            Case &HC4 : Return "Kamikaze"
            Case &HC5 : Return "MoonVeil"
            Case &HC6 : Return "MuteBell"
            Case &HC7 : Return "GaiaDrum"
            Case &HC8 : Return "Crystal"
            Case &HC9 : Return "Coffin"
            Case &HCA : Return "Grimoire"
            Case &HCB : Return "Bestiary"
            Case &HCC : Return "Alarm"
            Case &HCD : Return "Unihorn"
            Case &HD5 : Return "Soft"
            Case &HD6 : Return "MaidKiss"
            Case &HD7 : Return "Mallet"
            Case &HD8 : Return "DietFood"
            Case &HD9 : Return "EchoNote"
            Case &HDA : Return "Eyedrops"
            Case &HDB : Return "Antidote"
            Case &HDC : Return "Cross"
            Case &HDE : Return "Alert"
            Case &HDF : Return "Au Apple"
            Case &HE0 : Return "Ag Apple"
            Case &HE1 : Return "SomaDrop"
            Case &HE4 : Return "Smut"
            Case &HE5 : Return "Exit"
            Case &HE6 : Return "EagleEye"
            Case &HE9 : Return "Cocatris"
            Case &HFB : Return "DkMatter"
            Case &HFC : Return "Scn.0015"
            Case &HFD : Return "Scn.0016"
            Case Else : Return Fnct.DecodeName(FF4Rom, &H78200 + index * 9 + 1, 8) & GetIType(index)
        End Select
    End Function

    ''' <summary>
    ''' Returns the label with a leading space so it can be appended directly; indexes outside every
    ''' range give an empty string, so no suffix appears.
    ''' </summary>
    Private Function GetIType(ByVal index As Integer) As String
        Select Case index
            Case 1 To 6 : Return " (Claw)"
            Case 7 To 14 : Return " (Rod)"
            Case 15 To 21 : Return " (Staff)"
            Case 22 To 24 : Return " (DSword)"
            Case 25 To 27, 63, 70 : Return " (HSword)"
            Case 28 To 34, 61, 76 : Return " (Sword)"
            Case 35 To 42 : Return " (Spear)"
            Case 43 To 48 : Return " (JSword)"
            Case 49 To 50, 59 To 60, 62 : Return " (Knife)"
            Case 51 To 55 : Return " (Whip)"
            Case 56 To 58, 71 To 72 : Return " (Axe)"
            Case 64 To 65 : Return " (Shuriken)"
            Case 66 To 67 : Return " (Boomerang)"
            Case 68 To 69 : Return " (Harp)"
            Case 73, 75 : Return " (Hammer)"
            Case 77 To 83 : Return " (Bow)"
            Case 84 To 95 : Return " (Arrow)"
            Case 97 To 108 : Return " (Shield)"
            Case 109 To 118 : Return " (Helmet)"
            Case 119 To 128 : Return " (Cap)"
            Case 129 To 140, 154 : Return " (Armor)"
            Case 141 To 153, 155 : Return " (Cloth)"
            Case 156 To 166 : Return " (Gauntlet)"
            Case 167 To 175 : Return " (Ring)"
            Case Else : Return ""
        End Select
    End Function

    Private Sub LoadRom(ByVal Filename As String)
        Dim TempFF4Rom() As Byte
        FileOpen(1, Filename, OpenMode.Binary)
        Dim FileLen As Integer = CInt(LOF(1))
        ' 1049088 is 1048576 + 512. The longer file fills the array directly. The shorter one is
        ' read into a temporary buffer and copied from index 512, which leaves the first 512 bytes
        ' as they were.
        Select Case FileLen
            Case 1049088
                FileGet(1, FF4Rom)
                JapROM = False
            Case 1048576
                ReDim TempFF4Rom(1048575)
                FileGet(1, TempFF4Rom)
                Array.Copy(TempFF4Rom, 0, FF4Rom, 512, 1048576)
                JapROM = True
            Case Else
                MsgBox("Please provide an official FF4 ROM (FF2 or FF4J)", MsgBoxStyle.Critical, "Wrong file, or invalid FF4 ROM")
                ' The file is closed before File_Open prompts again and calls LoadRom anew. Exit
                ' Sub stops this call from recording the rejected name or rebuilding the font.
                FileClose(1)
                File_Open(Nothing, Nothing)
                Exit Sub
        End Select
        FileClose(1)
        ROMFilename = Filename
        ' The font is rebuilt before the refreshes so the paint handlers draw glyphs from the new
        ' image.
        ExtractFont()
        PictureBox1.Refresh()
        PictureBox2.Refresh()
    End Sub

    Private Sub SaveRom(ByVal Filename As String)
        ' Binary mode keeps a longer old file's tail, so the old file goes first.
        IO.File.Delete(Filename)
        FileOpen(1, Filename, OpenMode.Binary)
        ' Mirrors LoadRom: the longer layout writes the whole array, and the shorter one writes
        ' only bytes from 512 on, so the file keeps the length it was loaded with.
        If JapROM = False Then
            FilePut(1, FF4Rom)
        Else
            Dim TempFF4Rom(1048575) As Byte
            Array.Copy(FF4Rom, 512, TempFF4Rom, 0, 1048576)
            FilePut(1, TempFF4Rom)
        End If
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Each glyph uses 16 bytes, two per row. For pixel j the row is j \ 8 and the column is j Mod
    ''' 8. Bit (7 - column) of the first row byte gives bit 0 and the same bit of the second gives
    ''' bit 1, a colour index from 0 to 3. For j = 10 that is row 1, column 2, bytes i * 16 + 2 and
    ''' + 3, bit 5. The index picks a 2-byte entry after &amp;H689D0.
    ''' </summary>
    Private Sub ExtractFont()
        Dim i, j As Integer

        For i = 0 To 255
            FF4Font(i) = New Bitmap(8, 8)
            For j = 0 To 63
                Dim BitValue As Integer = Fnct.BitValue(FF4Rom(&H57200 + i * 16 + (j \ 8) * 2), 7 - j Mod 8)
                BitValue += Fnct.BitValue(FF4Rom(&H57200 + i * 16 + (j \ 8) * 2 + 1), 7 - j Mod 8) << 1
                FF4Font(i).SetPixel(j Mod 8, j \ 8, Fnct.GetColor(FF4Rom, &H689D0 + BitValue * 2, 255))
            Next
            ' &H689D2 is colour entry 1 (&H689D0 + 1 * 2), so every pixel with that colour becomes
            ' transparent.
            FF4Font(i).MakeTransparent(Fnct.GetColor(FF4Rom, &H689D2, 255))
        Next
    End Sub

    Private Sub Open_EnemyEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnemyEditor_Button.Click
        Dim EEFrm As New EnemyEditor_Form
        ' The dialog edits copies. Only on OK are they written back, each at its own offset and
        ' length; Cancel leaves FF4Rom unchanged. The form is disposed explicitly because a form
        ' shown with ShowDialog is hidden, not disposed, when it closes.
        If EEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(EEFrm.EnemyStatsCopy, 0, FF4Rom, &H728A0, 4128)
            Array.Copy(EEFrm.EnemyNameCopy, 0, FF4Rom, &H71A00, 1792)
            Array.Copy(EEFrm.EnemyGPCopy, 0, FF4Rom, &H72200, 448)
            Array.Copy(EEFrm.EnemyXPCopy, 0, FF4Rom, &H723C0, 448)
            Array.Copy(EEFrm.EnemyGFXCopy, 0, FF4Rom, &H7CC00, 896)
        End If
        EEFrm.Dispose()
    End Sub

    Private Sub Open_EnemyTableEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnemyTableEditor_Button.Click
        Dim ETEFrm As New EnemyTableEditor_Form
        If ETEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(ETEFrm.CombatAbilitiesCopy, 0, FF4Rom, &H72580, 672)
            Array.Copy(ETEFrm.SpeedRangeCopy, 0, FF4Rom, &H72820, 128)
            Array.Copy(ETEFrm.ItemsDroppedCopy, 0, FF4Rom, &H72100, 256)
        End If
        ETEFrm.Dispose()
    End Sub

    Private Sub Open_ItemEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemEditor_Button.Click
        Dim IEFrm As New ItemEditor_Form
        If IEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(IEFrm.GearStatsCopy, 0, FF4Rom, &H79300, 1408)
            Array.Copy(IEFrm.ItemStatsCopy, 0, FF4Rom, &H79880, 288)
            Array.Copy(IEFrm.ItemNameCopy, 0, FF4Rom, &H78200, 2304)
            Array.Copy(IEFrm.ItemValueCopy, 0, FF4Rom, &H7A650, 256)
            ' This 43-byte block ends at &H7B000 + 43 = &H7B02B, where the 469-byte description
            ' block written by Open_ItemTableEditor starts.
            Array.Copy(IEFrm.ItemDescIndexCopy, 0, FF4Rom, &H7B000, 43)
        End If
        IEFrm.Dispose()
    End Sub

    Private Sub Open_ItemTableEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemTableEditor_Button.Click
        Dim ITEFrm As New ItemTableEditor_Form
        If ITEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(ITEFrm.EquipTableCopy, 0, FF4Rom, &H7A750, 64)
            Array.Copy(ITEFrm.PropertyCopy, 0, FF4Rom, &H7A790, 384)
            ' Starts at &H7B02B, right after the 43 bytes written by Open_ItemEditor at &H7B000.
            Array.Copy(ITEFrm.DescriptionCopy, 0, FF4Rom, &H7B02B, 469)
        End If
        ITEFrm.Dispose()
    End Sub

    Private Sub Open_SpellEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellEditor_Button.Click
        Dim SEFrm As New SpellEditor_Form
        If SEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(SEFrm.SpellStatsCopy, 0, FF4Rom, &H799A0, 1536)
            Array.Copy(SEFrm.SpellNameCopy, 0, FF4Rom, &H78B00, 432)
            Array.Copy(SEFrm.AttackNameCopy, 0, FF4Rom, &H78CB0, 960)
            Array.Copy(SEFrm.VisualDataCopy, 0, FF4Rom, &H7A250, 768)
        End If
        SEFrm.Dispose()
    End Sub

    Private Sub Open_SpellTableEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellTableEditor_Button.Click
        Dim STEFrm As New SpellTableEditor_Form
        If STEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(STEFrm.SpellColorCopy, 0, FF4Rom, &H74D00, 1024)
        End If
        STEFrm.Dispose()
    End Sub

    Private Sub Open_CombinationEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinationEditor_Button.Click
        Dim CEFrm As New CombinationEditor_Form
        If CEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(CEFrm.CombinationCopy, 0, FF4Rom, &H70200, 4096)
        End If
        CEFrm.Dispose()
    End Sub

    Private Sub Open_CombinationSetEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinationSetEditor_Button.Click
        Dim CSTEFrm As New CombSetTableEditor
        If CSTEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(CSTEFrm.CombinationSetCopy, 0, FF4Rom, &H74996, 768)
        End If
        CSTEFrm.Dispose()
    End Sub

    Private Sub Open_PositionEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionEditor_Button.Click
        Dim PEFrm As New PositionEditor_Form
        If PEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Array.Copy(PEFrm.PositionCopy, 0, FF4Rom, &H71200, 1168)
        End If
        PEFrm.Dispose()
    End Sub

    Private Sub Open_DialogueEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialogueEditor.Click
        Dim DEFrm As New DialogueEditor_Form
        If DEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        DEFrm.Dispose()
    End Sub

    Private Sub Open_BattleDialogueEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattleDialogues_Button.Click
        Dim BDEFrm As New BattleDialogueEditor_Form
        If BDEFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        BDEFrm.Dispose()
    End Sub

    Private Sub Open_PeopleGFXViewer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeopleGFXViewer_Button.Click
        Dim PGFXVFrm As New PeopleGFXViewer_Form
        If PGFXVFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        PGFXVFrm.Dispose()
    End Sub

    Private Sub Open_OverworldMapViewer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverworldMapViewer.Click
        Dim OMVFrm As New OverworldMapViewer_Form
        If OMVFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        OMVFrm.Dispose()
    End Sub

    Private Sub Open_LocationMapViewer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationMapViewer_Button.Click
        Dim LMVFrm As New LocationMapViewer_Form
        If LMVFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        LMVFrm.Dispose()
    End Sub

    Private Sub PaintFont(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim i As Integer

        ' Glyphs sit in a grid of 32 columns and 8 rows of 8-pixel cells; glyph 40 is drawn at (40
        ' Mod 32 * 8, 40 \ 32 * 8) = (64, 8).
        For i = 0 To 255
            e.Graphics.DrawImage(FF4Font(i), (i Mod 32) * 8, (i \ 32) * 8)
        Next
    End Sub

    Private Sub PaintIntroScreen(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        Dim PaletteColors(15) As Color
        Dim i As Integer
        ' Only slot 15 of this array is ever filled, and it is passed to each DrawTile call.
        PaletteColors(15) = Fnct.GetColor(FF4Rom, &H46A20, 255)

        For i = 0 To 1023
            ' Reads 1024 two-byte entries laid out as a 32 by 32 grid. The first byte times 32
            ' offsets into the graphics at &H44200, and the second byte times 8 offsets into
            ' &H46A00.
            Fnct.DrawTile(FF4Rom, &H44200 + FF4Rom(&H46200 + i * 2) * 32, FF4Rom, &H46A00 + FF4Rom(&H46200 + i * 2 + 1) * 8, 4, e.Graphics, (i Mod 32) * 8, (i \ 32) * 8, 1, PaletteColors(15), Color.Black)
        Next
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Reverses PaintFont's grid: a click at (70, 12) gives 70 \ 8 + (12 \ 8) * 32 = 8 + 32 =
        ' 40.
        Dim [Char] As Integer = e.X \ 8 + (e.Y \ 8) * 32
        TextBox1.Text = CStr(Chr([Char])) & "   " & CStr([Char])
        ' Draws the glyph enlarged straight onto PictureBox2 outside its Paint event, so the next
        ' repaint brings back the intro screen.
        Dim photo As Graphics = PictureBox2.CreateGraphics()
        photo.Clear(Color.Black)
        photo.DrawImage(FF4Font([Char]), 0, 0, 260, 260)
        photo.Dispose()
    End Sub

    Private Sub File_Open(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim Response As DialogResult = OpenROM_Dialog.ShowDialog()
        ' Loops until the dialog returns OK; pressing Cancel on the prompt ends the program with
        ' End, so LoadRom always gets a chosen file.
        While Response <> Windows.Forms.DialogResult.OK
            If MsgBox("Please provide a ROM. (Press Cancel to quit)", MsgBoxStyle.OKCancel, "ROM Needed") = MsgBoxResult.Cancel Then
                End
            Else
                Response = OpenROM_Dialog.ShowDialog()
            End If
        End While
        LoadRom(OpenROM_Dialog.FileName)
    End Sub

    Private Sub File_Save(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Writes to the path of the last successful load, not to a path chosen by a dialog.
        SaveRom(ROMFilename)
    End Sub

    Private Sub File_SaveAs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If SaveROM_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveRom(SaveROM_Dialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' End exits at once without asking to save unsaved changes to FF4Rom.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        End
    End Sub

End Class
