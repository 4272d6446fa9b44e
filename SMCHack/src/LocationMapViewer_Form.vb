' Shows one location's map, built from tile, palette and map bytes read out of FF4Rom. Startup
' builds 16 sets of 256 8x8 tiles and 128 16x16 blocks. ResetTiles renders the current tileset's
' 128 blocks into the MapTile bitmaps, using the location's palette and the current animation
' frame. PaintMap decodes map layers into the MapData cache when first needed, then draws a
' wrapped, scrolled layer, a border ring and the location's own layer. The timer advances
' AnimFrame and the scroll offsets, so Startup must run before any ResetTiles or paint.
Option Explicit On

Public Class LocationMapViewer_Form
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' One rendered 16x16 bitmap for each of the 128 blocks (&amp;H800 \ &amp;H10) of the current
	''' tileset, rebuilt by ResetTiles.
	''' </summary>
	Private MapTile(&H800 \ &H10 - 1) As Bitmap      'Images used to draw the map

	Private MapTile8(&HF, &HFF) As SNESTile
	Private MapTile16(&HF, &H7F) As SNESSprite      'The block of 4 tiles that is whole map block

	''' <summary>
	''' Decoded map cells: 512 maps of 32x32 block numbers, each 0 to &amp;H7F, filled lazily by
	''' LoadMap.
	''' </summary>
	Private MapData(&H1FF, &H3FF) As Byte   'This is the byte array that holds the data for the tiles.

	Private MapLoaded(&H1FF) As Boolean   'Flags to hold weather or not the maps have been loaded

	''' <summary>
	''' Index into 13-byte (&amp;HD) location records, kept between 0 and &amp;H1FF.
	''' </summary>
	Private LocNo As Integer = 0
	Private AnimFrame As Integer = 0
	''' <summary>
	''' Scroll of the wrapped layer in pixels, kept within -&amp;H1FF to &amp;H1FF by TileAnimator.
	''' </summary>
	Private BGOffsetX As Integer
	Private BGOffsetY As Integer

	Private Sub Map_Pic_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MapTile_Pic.Paint
		MapTile_Pic.BackColor = Color.Black

		Dim i As Integer
		' Lays the 128 blocks out 8 per row; block 9 goes to (16,16).
		For i = 0 To (&H800 \ &H10) - 1
			e.Graphics.DrawImage(MapTile(i), (i Mod 8) * &H10, (i \ 8) * &H10)
		Next
	End Sub

	Private Sub PaintMap(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Map_Pic.Paint
		Map_Pic.BackColor = Color.Black

		Dim i As Integer
		Dim TileStart As Integer = FF4Rom(&HA9E86 + LocNo * &HD)
		Dim BorderTile As Integer
		Dim BorderColor(3) As Integer

		' Rebuilt on every paint so the blocks show the current AnimFrame.
		ResetTiles()
		' This map is drawn underneath, shifted by BGOffsetX and BGOffsetY.
		Dim MapNumber As Integer = FF4Rom(&HA9E8C + LocNo * &HD)

		If Not MapLoaded(MapNumber) Then
			LoadMap(FF4Rom, (&HB8200 + MapNumber * &H2), MapNumber)
			MapLoaded(MapNumber) = True
		End If

		Dim XPos As Integer
		Dim YPos As Integer
		For i = 0 To (&H400 - 1)
			' Cells form a 32x32 grid of 16-pixel blocks (512 px square); offsets wrap by &H200.
			' With BGOffsetX = -20, column 0 gives -20 + &H200 = 492.
			XPos = (i Mod &H20) * &H10 + BGOffsetX
			If XPos <= 0 Then
				XPos = XPos + &H200
			End If
			If XPos >= &H200 Then
				XPos = XPos - &H200
			End If
			YPos = (i \ &H20) * &H10 + BGOffsetY
			If YPos <= 0 Then
				YPos = YPos + &H200
			End If
			If YPos >= &H200 Then
				YPos = YPos - &H200
			End If

			' The +&H10 skips the one-block border ring; the extra draws below repeat blocks near
			' an edge on the opposite side, corners included, so the wrap shows no gap.
			e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H10, YPos + &H10)
			If XPos < &H10 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H1F0, YPos + &H10)
			End If

			If XPos > &H1F0 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos - &H1F0, YPos + &H10)
			End If

			If YPos < &H10 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H10, YPos + &H1F0)
			End If

			If YPos > &H1F0 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H10, YPos - &H1F0)
			End If

			If XPos < &H10 And YPos < &H10 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H1F0, YPos + &H1F0)
			End If

			If XPos < &H10 And YPos > &H1F0 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + &H1F0, YPos + -&H1F0)
			End If

			If XPos > &H1F0 And YPos < &H10 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + -&H1F0, YPos + &H1F0)
			End If

			If XPos > &H1F0 And YPos > &H1F0 Then
				e.Graphics.DrawImage(MapTile(MapData(MapNumber, i)), XPos + -&H1F0, YPos + -&H1F0)
			End If
		Next

		' Mod &H80 keeps the border block inside the 128 rendered blocks.
		BorderTile = (FF4Rom(&HA9E88 + LocNo * &HD) Mod &H80)

		' 34 blocks (0 to &H21) span the full 544-pixel width, top row at y 0 and bottom at &H210;
		' the sides below fill rows 1 to 32.
		For i = 0 To &H20 + 1
			e.Graphics.DrawImage(MapTile(BorderTile), i * &H10, 0)
			e.Graphics.DrawImage(MapTile(BorderTile), i * &H10, &H200 + &H10)
		Next i

		For i = 1 To &H20
			e.Graphics.DrawImage(MapTile(BorderTile), 0, i * &H10)
			e.Graphics.DrawImage(MapTile(BorderTile), &H200 + &H10, i * &H10)
		Next i

		If Not MapLoaded(LocNo) Then
			LoadMap(FF4Rom, (&HB8200 + LocNo * &H2), LocNo)
			MapLoaded(LocNo) = True
		End If

		' The location's own map is drawn last, on top of the scrolled layer, without offset.
		For i = 0 To (&H400 - 1)
			e.Graphics.DrawImage(MapTile(MapData(LocNo, i)), ((i Mod &H20) * &H10) + &H10, ((i \ &H20) * &H10) + &H10)

		Next

	End Sub

	''' <summary>
	''' Run-length decoder: a byte with bit 7 set is followed by a count byte, and its low 7 bits
	''' fill count+1 cells, so 85 03 writes four cells of 5. Other bytes fill one cell. Callers pass
	''' FF4Rom as MapArray, so both reads hit the same bytes.
	''' </summary>
	Private Sub LoadMap(ByRef MapArray() As Byte, ByVal MapOffset As Integer, ByVal MapNo As Integer)
		Dim i As Integer
		' MapOffset points into a table whose entry, via Fnct.DecodeNumber, is added to &HB8200 to
		' find the map's data.
		Dim MapPointer As Integer = &HB8200 + Fnct.DecodeNumber(MapArray, CInt(MapOffset), 16)

		i = 0
		Do
			If (Fnct.BitBValue(MapArray(MapPointer), 7)) Then
				Dim FillValue As Integer
				Dim FillCount As Integer = 0

				FillValue = FF4Rom(MapPointer + 1)
				For FillCount = 0 To FillValue
					' A run may not write past cell &H3FF; the loop condition guards the
					' single-byte case.
					If i >= &H400 Then Exit For

					MapData(MapNo, i) = CByte(FF4Rom(MapPointer) Mod &H80)
					i = i + 1
				Next FillCount

				MapPointer = MapPointer + 2
			Else
				MapData(MapNo, i) = CByte(FF4Rom(MapPointer) Mod &H80)
				i = i + 1
				MapPointer = MapPointer + 1
			End If
		Loop While i < &H400
	End Sub

	Private Sub ResetTiles(Optional ByVal ResetMap As Boolean = False)
		Dim i As Integer
		Dim IsAnimated As Boolean
		Dim j As Integer
		Dim Tileset As Integer

		Dim BorderPalette(3) As Integer
		Dim TileNum As Integer

		Tileset = FF4Rom(&HA9E86 + LocNo * &HD)

		'Loading in the 16x16 tiles and the 8x8 tiles they are made of
		For i = 0 To &H80 - 1
			IsAnimated = False

			For j = 0 To 4 - 1
				' Each quadrant's palette address comes from the location's palette byte times
				' &H80 plus PalIndex times &H10; byte 2 and index 3 give &HA6130.
				BorderPalette(j) = &HA6000 + (FF4Rom(&HA9E89 + LocNo * &HD) * &H80) + (MapTile16(Tileset, i).TileForm(j).PalIndex * &H10)

				'if any of the tiles are animated then we need to load the 8x8 arrangement
				If (MapTile16(Tileset, i).TileForm(j).Anim) Then
					IsAnimated = True
				End If
			Next j

			'okay, find if we need to draw the animations or if we've already found them
			If (IsAnimated) Then
				For j = 0 To 4 - 1
					' Animated quadrants are reread for the current AnimFrame: each frame step
					' moves 96 bytes (3*8*4), each quadrant 24, and every four tile numbers from
					' &H20 use a further &H180.
					TileNum = (FF4Rom(&HA2000 + (Tileset * &H400) + (j * &H100) + (i * 2)) Mod &H80)

					MapTile8(Tileset, TileNum) = New SNESTile(FF4Rom, ((&HFAE40 + (Tileset * &H480))) + ((((TileNum - &H20) \ 4) * &H180) + (AnimFrame * 3 * 8 * 4) + (j * 3 * 8)), 3)
					'Replace Static tiles with animated tiles
					MapTile16(Tileset, i)(j) = MapTile8(Tileset, TileNum)
				Next j
			End If

			'then draw it as you normally would
			If MapTile(i) IsNot Nothing Then MapTile(i).Dispose()
			' The old bitmap is disposed first and the temporary one by Using; New Bitmap keeps a
			' 16x16 copy.
			Using TileBitmap As Bitmap = MapTile16(Tileset, i).ToBitmap(FF4Rom, BorderPalette)
				MapTile(i) = New Bitmap(TileBitmap, &H10, &H10)
			End Using
		Next i

		' Switching location or animation mode restarts the frame and the scroll.
		If ResetMap Then
			AnimFrame = 0
			BGOffsetX = 0
			BGOffsetY = 0
		End If
	End Sub

	Private Sub Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		'First, we need to load all the tiles.
		Dim i As Integer
		Dim j As Integer

		Dim PointerOffset As Integer
		Dim SNESTileArr() As SNESTile
		Dim TileSet() As SNESTileForm

		Dim TileData As Integer

		For i = 0 To &H10 - 1

			'First figure out which pointer we will use to get our tiles
			Select Case (i)
				Case 3
					PointerOffset = &HE0200
				Case 4, 5, 6, 7
					PointerOffset = &HE8200
				Case Else
					PointerOffset = &HE0220
			End Select
			PointerOffset = PointerOffset + Fnct.DecodeNumber(FF4Rom, &HF0200 + (i * &H2), 16)

			'Load up our static 8x8 tiles
			For j = 0 To &H100 - 1
				MapTile8(i, j) = New SNESTile(FF4Rom, PointerOffset, 3)
				' Each 8x8 tile takes 24 bytes.
				PointerOffset = PointerOffset + 3 * 8
			Next   'Finished 8x8 Static Tiles


			'Load up our 16x16 mixed tiles
			For j = 0 To &H80 - 1
				' Each tileset has 4 planes of &H100 bytes, one per quadrant, holding a two-byte
				' entry (tile byte, attribute byte) per block; the step below moves to the next
				' plane.
				TileData = &HA2000 + (i * &H400) + (j * &H2)

				'First check if we need to use a static 8x8 tile or load up an animated 8x8 tile
				ReDim SNESTileArr(3), TileSet(3)

				For k As Integer = 0 To 4 - 1
					TileSet(k) = New SNESTileForm(FF4Rom(TileData + &H1))
					If Not TileSet(k).Anim Then
						'Static Tile
						SNESTileArr(k) = MapTile8(i, FF4Rom(TileData))
					Else
						'Animated Tile
						SNESTileArr(k) = New SNESTile(FF4Rom, &HFB440 + (((FF4Rom(TileData) Mod &H80) \ &H4) * &H180) + (k * &H3 * &H8), 3)
					End If

					TileData = TileData + &H100
				Next k
				MapTile16(i, j) = New SNESSprite(2, 2, SNESTileArr, TileSet)
			Next

		Next

		ResetTiles()

	End Sub

	Private Sub Map_Pic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MapTile_Pic.MouseDown
		' Block under the click in the 8-wide grid: (40,20) gives 2 + 1*8 = 10.
		Dim TileNum As Integer = (e.X \ &H10) + ((e.Y \ &H10) * 8)
		Dim i As Integer = FF4Rom(&HA9E86 + LocNo * &HD)
		Dim j As Integer

		Debug.WriteLine("Tile Number " & TileNum)
		For j = 0 To 4 - 1
			Dim TileValue As Integer = FF4Rom(&HA2000 + (i * &H400) + (j * &H100) + (TileNum * &H2))
			Dim PaletteValue As Integer = FF4Rom(&HA2000 + (i * &H400) + (j * &H100) + (TileNum * &H2) + &H1)

			Debug.WriteLine("  Case " & j & "...        " & Hex(TileValue) & "  " & Hex(PaletteValue))
			Debug.WriteLine("    VFlip " & CStr(Fnct.BitBValue(PaletteValue, 7)))
			Debug.WriteLine("    HFlip " & CStr(Fnct.BitBValue(PaletteValue, 6)))
			Debug.WriteLine("    Above Char " & CStr(Fnct.BitBValue(PaletteValue, 5)))
			' The palette index is attribute bits 2 to 4.
			Debug.WriteLine("    Palette Index " & CStr((PaletteValue \ 4) Mod 8))
			Debug.WriteLine("    From File " & CStr(Fnct.BitBValue(PaletteValue, 0)))
			Debug.WriteLine("    From Variable " & CStr(j) & "...        " & CStr(MapTile16(i, TileNum).TileForm(j).Anim))
			Debug.WriteLine("   Tile Group: " & CStr(i))
		Next j
		Debug.WriteLine("**************************************************")
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		LocNo = LocNo - 1

		If LocNo < 0 Then
			LocNo = 0
		End If

		ResetTiles(True)

		Map_Pic.Refresh()
		MapTile_Pic.Refresh()
		LocNo_Text.Text = CStr(LocNo)
	End Sub

	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		LocNo = LocNo + 1

		' Clamps to the last of the 512 locations.
		If LocNo > &H1FF Then
			LocNo = &H1FF
		End If

		ResetTiles(True)

		Map_Pic.Refresh()
		MapTile_Pic.Refresh()
		LocNo_Text.Text = CStr(LocNo)
	End Sub

	Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
		TileAnim_Timer.Enabled = CheckBox1.Checked
		ResetTiles(True)
		Map_Pic.Refresh()
	End Sub

	Private Sub TileAnimator(ByVal sender As Object, ByVal e As System.EventArgs) Handles TileAnim_Timer.Tick
		AnimFrame = AnimFrame + 1
		If (AnimFrame >= 4) Then
			AnimFrame = 0
		End If

		' The location's scroll byte holds three 2-bit fields, at bits 1-2, 4-5 and 6-7. For &H54
		' they are 2, 1 and 1, so the layer moves right 1 pixel per tick.
		Dim BG2Movement1 As Byte = CByte((FF4Rom(&HA9E8D + LocNo * &HD) \ &H2) Mod &H4)
		Dim BG2Selector As Byte = CByte((FF4Rom(&HA9E8D + LocNo * &HD) \ &H10) Mod &H4)
		Dim BG2Movement2 As Byte = CByte((FF4Rom(&HA9E8D + LocNo * &HD) \ &H40) Mod &H4)


		' No movement only when the speed field is 2 and the first field is nonzero; otherwise the
		' step is the speed squared (0, 1, 4 or 9 pixels), with selector 0 up, 1 right, 2 down, 3
		' left.
		If BG2Movement2 <> 2 Or BG2Movement1 = 0 Then
			Select Case BG2Selector
				Case 0
					BGOffsetY = CInt(BGOffsetY - BG2Movement2 ^ 2)
				Case 1
					BGOffsetX = CInt(BGOffsetX + BG2Movement2 ^ 2)
				Case 2
					BGOffsetY = CInt(BGOffsetY + BG2Movement2 ^ 2)
				Case 3
					BGOffsetX = CInt(BGOffsetX - BG2Movement2 ^ 2)
			End Select
		End If

		' A full &H200 shift lines up with the wrap, so snapping to 0 leaves the picture
		' unchanged.
		If BGOffsetX <= -&H200 Then
			BGOffsetX = 0
		End If

		If BGOffsetX >= &H200 Then
			BGOffsetX = 0
		End If

		If BGOffsetY <= -&H200 Then
			BGOffsetY = 0
		End If

		If BGOffsetY >= &H200 Then
			BGOffsetY = 0
		End If


		Map_Pic.Refresh()
		MapTile_Pic.Refresh()
	End Sub

	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
		' An empty box leaves the location as it is.
		If LocNo_Text.Text <> "" Then
			' Text that is not a number gives 0, and the value is kept within the 512 maps.
			LocNo = Fnct.VerifyNumber(LocNo_Text.Text, &H1FF)

			ResetTiles(True)

			Map_Pic.Refresh()
			MapTile_Pic.Refresh()
		End If
	End Sub
End Class
