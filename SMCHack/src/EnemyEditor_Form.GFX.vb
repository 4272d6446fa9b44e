' Edits a four-byte graphics record for each enemy in EnemyGFXCopy, found at offset EnemyNumber*4.
' Byte 0 packs the size into its low nibble and the type flag into its high nibble. Byte 1 picks
' the palette drawn here, and bytes 2–3 hold a 16-bit graphics pointer, low byte first. Every
' handler except the type handler writes its field and then redraws Enemy2_PictureBox.
Imports System.Math


Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form


    Private Sub Palette_PictureBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Palette_PictureBox.Paint
        Dim Brush As New SolidBrush(Color.Empty)
        Dim Brush2 As New SolidBrush(Color.Black)
        ' Draws eight swatches 17 px apart, each a black 16x16 square with a 14x14 colour inset,
        ' which leaves a one-pixel border.
        For I% = 0 To 7
            e.Graphics.FillRectangle(Brush2, I * 17, 0, 16, 16)
            ' Each palette spans 16 bytes at two bytes per colour, so palette 3, colour 5 reads
            ' from &HE7000 + &H30 + 10.
            Brush.Color = GetColor(FF4Rom, &HE7000 + EnemyGFXCopy(EnemyNumber * 4 + 1) * &H10 + I * 2, &HFF)
            e.Graphics.FillRectangle(Brush, I * 17 + 1, 1, 14, 14)
        Next
        Brush.Dispose()
        Brush2.Dispose()
    End Sub


    '---------------------------------------------------------
    'Various changed:
    '---------------------------------------------------------
    Private Sub EnemySize_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnemySize_Combo.SelectedIndexChanged
        ' Keeps the high-nibble type flag and replaces only the size, so byte &H43 with index 2
        ' becomes &H42.
        EnemyGFXCopy(EnemyNumber * 4) = (EnemyGFXCopy(EnemyNumber * 4) And &HF0) + CByte(EnemySize_Combo.SelectedIndex)
        Enemy2_PictureBox.Refresh()
    End Sub


    Private Sub GFXPointerDec_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles GFXPointerDec_Text.Leave
        Dim Number% = VerifyNumber(GFXPointerDec_Text.Text, 65535)

        ' Stores the low byte first, so 4660 (&H1234) is written as &H34 then &H12.
        EnemyGFXCopy(EnemyNumber * 4 + 2) = Number And &HFF
        EnemyGFXCopy(EnemyNumber * 4 + 3) = (Number >> 8) And &HFF

        GFXPointerDec_Text.Text = CStr(Number)
        GFXPointerHex_Text.Text = Hex(Number)

        Enemy2_PictureBox.Refresh()
    End Sub


    Private Sub GFXPointerHex_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles GFXPointerHex_Text.Leave
        Dim Number
        Try
            ' The & suffix reads the digits as a Long, so FFFF gives 65535 and not -1.
            Number = Val("&H" & GFXPointerHex_Text.Text & "&")
        Catch
            Number = 0
        End Try

        ' Input that fails to parse becomes 0, and any result outside 0..&HFFFF is clamped into
        ' that range.
        If Number < 0 Then
            Number = 0
        ElseIf Number > &HFFFF Then
            Number = &HFFFF
        End If

        EnemyGFXCopy(EnemyNumber * 4 + 2) = Number And &HFF
        EnemyGFXCopy(EnemyNumber * 4 + 3) = (Number >> 8) And &HFF

        GFXPointerDec_Text.Text = Number
        GFXPointerHex_Text.Text = Hex(Number)

        Enemy2_PictureBox.Refresh()
    End Sub


    Private Sub EnemyType_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CharEnemy_Radio.CheckedChanged, SpecialGFX_Radio.CheckedChanged, NormalEnemy_Radio.CheckedChanged
        ' Keeps the size nibble, so size 3 with CharEnemy_Radio checked gives &H43, and
        ' NormalEnemy_Radio leaves the high nibble 0.
        Dim Value As Object = EnemyGFXCopy(EnemyNumber * 4) And &HF

        If CharEnemy_Radio.Checked Then
            Value += &H40
        ElseIf SpecialGFX_Radio.Checked Then
            Value += &H80
        End If

        EnemyGFXCopy(EnemyNumber * 4) = Value
    End Sub


End Class
