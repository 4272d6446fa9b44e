' Owner-draws the effect-type combo box rows and the item name box, building each from glyph
' images in FF4Font chosen by bytes from FF4Rom or ItemNameCopy. Each combo row shows its
' zero-padded three-digit index, then glyph 200, then a name read from one of two fixed-size
' record tables in FF4Rom. The table depends on the row index, and rows outside 0 to 191 get no
' name. When JapROM is set, name bytes from 15 to 65 are shifted to other glyphs, and glyph 192 or
' 193 is stacked above them. The name box draws nine name bytes at 16-pixel size, using the shared
' ItemNumber to choose them.
Partial Public Class ItemEditor_Form : Inherits System.Windows.Forms.Form

    Private Sub EffectType_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles EffectType_Combo.DrawItem

        e.DrawBackground()

        ' Draws the index as glyph 128 plus each decimal digit, hundreds first; for index 37 that
        ' is glyphs 128, 131 and 135 at x = 4, 12 and 20.
        For b = 0 To 2
            e.Graphics.DrawImage(FF4Font(CInt(128 + e.Index \ CLng(Math.Pow(10, 2 - b)) Mod 10)), b * 8 + 4, e.Bounds.Y + 4)
        Next b

        ' Glyph 200 sits at x = 28, just after the three 8-pixel digits, and the name starts at x
        ' = 44.
        e.Graphics.DrawImage(FF4Font(200), 28, e.Bounds.Y + 4)


        If Not JapROM Then

            Select Case e.Index

                ' Rows 0 to 71 read 6-byte records, so row 5 starts at 494336 + 30.
                Case 0 To 71

                    For b = 0 To 5
                        e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b)), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                    Next b

                ' Rows 72 to 191 read 8-byte records. Since 494336 + 72 * 6 = 494768, this table
                ' starts right where the first one ends, and row 72 reads bytes 494768 to 494775.
                Case 72 To 191

                    For b = 0 To 7
                        e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b)), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                    Next b

            End Select
        Else

            Select Case e.Index

                Case 0 To 71

                    ' In this branch the first byte of a 6-byte record is always drawn unmapped at
                    ' x = 44, and only bytes 1 to 5 go through the remapping below.
                    e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6))), 44, e.Bounds.Y + 4)

                    For b = 1 To 5
                        ' Each byte range maps to the glyph at byte plus a fixed offset; byte 20,
                        ' for example, draws glyph 147. Glyph 192 or 193 is then drawn at Y - 4,
                        ' one 8-pixel row above the main glyph at Y + 4.
                        Select Case FF4Rom(494336 + (e.Index * 6) + b)

                            Case 15
                                e.Graphics.DrawImage(FF4Font(204), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 16 To 30
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 127), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 31 To 35
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 132), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 36 To 40
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 127), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(193), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 41 To 55
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 166), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 56 To 60
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 171), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 61 To 65
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b) + 166), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(193), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            ' Bytes outside 15 to 65 are drawn directly with no glyph above.
                            Case Else
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494336 + (e.Index * 6) + b)), (b + 5) * 8 + 4, e.Bounds.Y + 4)

                        End Select
                    Next b


                Case 72 To 191

                    ' Same remapping as the 6-byte case, but every one of the eight bytes passes
                    ' through it.
                    For b = 0 To 7
                        Select Case FF4Rom(494768 + ((e.Index - 72) * 8) + b)

                            Case 15
                                e.Graphics.DrawImage(FF4Font(204), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 16 To 30
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 127), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 31 To 35
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 132), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 36 To 40
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 127), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(193), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 41 To 55
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 166), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 56 To 60
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 171), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(192), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case 61 To 65
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b) + 166), (b + 5) * 8 + 4, e.Bounds.Y + 4)
                                e.Graphics.DrawImage(FF4Font(193), (b + 5) * 8 + 4, e.Bounds.Y - 4)

                            Case Else
                                e.Graphics.DrawImage(FF4Font(FF4Rom(494768 + ((e.Index - 72) * 8) + b)), (b + 5) * 8 + 4, e.Bounds.Y + 4)

                        End Select
                    Next b

            End Select
        End If

    End Sub

    Private Sub Name_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Name_PictureBox.Paint

        ' The name is nine consecutive bytes starting at ItemNumber * 9, so item 3 uses bytes 27
        ' to 35. Each glyph is scaled to 16 by 16 and placed 16 pixels apart, starting 1 pixel in.
        For b = 0 To 8
            e.Graphics.DrawImage(FF4Font(ItemNameCopy(ItemNumber * 9 + b)), b * 16 + 1, 1, 16, 16)
        Next b

    End Sub

End Class
