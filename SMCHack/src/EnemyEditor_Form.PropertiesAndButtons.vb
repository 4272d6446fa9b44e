' Lets the user edit enemy records held in memory and write them back into the FF4Rom byte array.
' Each enemy's stats are kept in EnemyStats as a variable-length byte record. A record has ten
' fixed bytes, and byte 9 holds flags: bits 7 and 6 each add a three-byte field, and bits 5 to 2
' each add one byte, in that order after byte 9. The three option-box handlers insert, overwrite
' or remove their field and flip the matching flag, so record length and flags stay in step.
' SaveChanges packs all 224 records behind a pointer table into EnemyStatsCopy, ApplyChanges
' writes every staging buffer into FF4Rom, and the undo handlers rebuild records from FF4Rom.
Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the optional three-byte field at record offset 10 in step with the check boxes in
    ''' OProperties_OptionBox. The field's presence is flag bit 7 of byte 9, read as OldSelection
    ''' before the boxes are summed. Total is the sum of 2 raised to each checked box's Tag, so Tags
    ''' must be distinct and under 24 to fit in three bytes. When neither the old flag nor the new
    ''' mask is set, nothing changes.
    ''' </summary>
    Private Sub OProperties_OptionBox_InternalCheckedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles OProperties_OptionBox.InternalCheckedChange
        'Handle Option Box Byte
        Dim OldSelection As Boolean = CBool(BitValue(Me.EnemyStats(Me.EnemyNumber)(9), 7))
        Dim Ctrl As Control, Total As Int32, SelectionMade As Boolean
        Debug.Print("Ohoh, during form load now...")
        For Each Ctrl In Me.OProperties_OptionBox.Controls
            ' Only CheckBox children add to the mask; any other control in the box is skipped.
            If TypeOf Ctrl Is CheckBox Then
                If CType(Ctrl, CheckBox).Checked Then Total += 2 ^ CType(Ctrl, CheckBox).Tag
            End If
        Next
        ' An empty mask means the field is dropped from the record, not stored as zeros.
        SelectionMade = IIf(Total = 0, False, True)
        Dim Offset As Integer = 10
        If (OldSelection = True) And (SelectionMade = True) Then 'Both Old and New Values are "Something"
            Debug.Print(" Both Old and New Values are Something")
            ' Stored low byte first: with Tags 0 and 9 checked, Total is 513, written as 01, 02,
            ' 00. The record length does not change in this case.
            Me.EnemyStats(Me.EnemyNumber)(Offset) = CByte(Total And 255)
            Me.EnemyStats(Me.EnemyNumber)(Offset + 1) = CByte(((Total >> 8) And 255))
            Me.EnemyStats(Me.EnemyNumber)(Offset + 2) = CByte(((Total >> 16) And 255))
        ElseIf (OldSelection = True) And (SelectionMade = False) Then 'Old Value is "Something", New Value is "Nothing"
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Something, New Value is Nothing")
            ' TotalLen becomes the full record length: 10 fixed bytes plus every field whose flag
            ' is set. With bits 7 and 5 set it is 10 + 3 + 1 = 14.
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 7)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 6)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            ' An upper bound of TotalLen - 4 gives TotalLen - 3 bytes. In the 14-byte example the
            ' new record has 11 bytes: bytes 0-9, then old byte 13, skipping the field at 10-12.
            Dim TempEnemyStats(CInt(TotalLen - 4)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset + 3, TempEnemyStats, Offset, TotalLen - Offset - 3)
            Dim NewEnemy(CInt(TotalLen - 4)) As Byte
            ' A fresh array replaces the entry, so the record's Length itself reflects which
            ' fields exist; SaveChanges relies on that Length when packing.
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen - 3)

            ' Byte 9 lies in the copied prefix; clearing bit 7 only after the copy keeps the flag
            ' byte consistent with the shorter record.
            Me.EnemyStats(Me.EnemyNumber)(9) = Me.EnemyStats(Me.EnemyNumber)(9) And &H7F  '01111111
        ElseIf (OldSelection = False) And (SelectionMade = True) Then 'Old Value is "Nothing", New Value is "Something"
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Nothing, New Value is Something")
            ' Bit 7 is clear on this path, so TotalLen is the current record length, and the new
            ' record is three bytes longer.
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 7)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 6)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            Dim TempEnemyStats(CInt(TotalLen + 2)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            TempEnemyStats(Offset) = CByte(Total And 255)
            TempEnemyStats(Offset + 1) = CByte(((Total >> 8) And 255))
            TempEnemyStats(Offset + 2) = CByte(((Total >> 16) And 255))
            ' Everything from offset 10 onward, meaning the later fields, shifts up by three bytes
            ' to make room for the inserted field.
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset, TempEnemyStats, Offset + 3, TotalLen - Offset)

            Dim NewEnemy(CInt(TotalLen + 2)) As Byte
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen + 3)

            ' Bit 7 is known to be clear here, so adding 128 sets it without disturbing the other
            ' flags.
            Me.EnemyStats(Me.EnemyNumber)(9) = (Me.EnemyStats(Me.EnemyNumber)(9) And &H7F) + (2 ^ 7) '10000000
        End If

    End Sub

    ''' <summary>
    ''' Applies the same scheme to the second three-byte field, flagged by bit 6. This field sits at
    ''' offset 10, or at 13 when the bit-7 field is present, so its offset is worked out from the
    ''' flags before any edit.
    ''' </summary>
    Private Sub DProperties_OptionBox_InternalCheckedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles DProperties_OptionBox.InternalCheckedChange
        'Handle Option Box Byte
        Dim OldSelection As Boolean = CBool(BitValue(Me.EnemyStats(Me.EnemyNumber)(9), 6))
        Dim Ctrl As Control, Total As Int32, SelectionMade As Boolean
        For Each Ctrl In Me.DProperties_OptionBox.Controls
            If TypeOf Ctrl Is CheckBox Then
                If CType(Ctrl, CheckBox).Checked Then Total += 2 ^ CType(Ctrl, CheckBox).Tag
            End If
        Next
        SelectionMade = IIf(Total = 0, False, True)
        Dim Offset As Integer = 10
        If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 7)) <> 0 Then Offset += 3
        If (OldSelection = True) And (SelectionMade = True) Then
            Debug.Print("Both Old and New Values are Something")
            Me.EnemyStats(Me.EnemyNumber)(Offset) = CByte(Total And 255)
            Me.EnemyStats(Me.EnemyNumber)(Offset + 1) = CByte(((Total >> 8) And 255))
            Me.EnemyStats(Me.EnemyNumber)(Offset + 2) = CByte(((Total >> 16) And 255))
        ElseIf (OldSelection = True) And (SelectionMade = False) Then
            ' TotalLen starts at this field's own offset, so the bit-7 field is already counted
            ' and only bit 6 onward is added.
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Something, New Value is Nothing")
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 6)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            Dim TempEnemyStats(CInt(TotalLen - 4)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset + 3, TempEnemyStats, Offset, TotalLen - Offset - 3)
            Dim NewEnemy(CInt(TotalLen - 4)) As Byte
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen - 3)

            ' &HBF clears bit 6 only, leaving the other flags as they were.
            Me.EnemyStats(Me.EnemyNumber)(9) = Me.EnemyStats(Me.EnemyNumber)(9) And &HBF  '10111111
        ElseIf (OldSelection = False) And (SelectionMade = True) Then
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Nothing, New Value is Something")
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 6)) <> 0 Then TotalLen += 3
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            Dim TempEnemyStats(CInt(TotalLen + 2)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            TempEnemyStats(Offset) = CByte(Total And 255)
            TempEnemyStats(Offset + 1) = CByte(((Total >> 8) And 255))
            TempEnemyStats(Offset + 2) = CByte(((Total >> 16) And 255))
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset, TempEnemyStats, Offset + 3, TotalLen - Offset)

            Dim NewEnemy(CInt(TotalLen + 2)) As Byte
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen + 3)

            Me.EnemyStats(Me.EnemyNumber)(9) = (Me.EnemyStats(Me.EnemyNumber)(9) And &HBF) + (2 ^ 6) '01000000
        End If

    End Sub

    ''' <summary>
    ''' Handles the one-byte field flagged by bit 5, which follows both three-byte fields: at offset
    ''' 10, 13 or 16 depending on bits 7 and 6. Total is stored with CByte, so the checked Tags must
    ''' keep it within 0 to 255.
    ''' </summary>
    Private Sub Weakness_OptionBox_InternalCheckedChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Weakness_OptionBox.InternalCheckedChange
        'Handle Option Box
        Dim OldSelection As Boolean = CBool(BitValue(Me.EnemyStats(Me.EnemyNumber)(9), 5))
        Dim Ctrl As Control, Total As Int32, SelectionMade As Boolean
        For Each Ctrl In Me.Weakness_OptionBox.Controls
            If TypeOf Ctrl Is CheckBox Then
                If CType(Ctrl, CheckBox).Checked Then Total += 2 ^ CType(Ctrl, CheckBox).Tag
            End If
        Next
        SelectionMade = IIf(Total = 0, False, True)
        Dim Offset As Integer = 10
        If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 7)) <> 0 Then Offset += 3
        If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 6)) <> 0 Then Offset += 3
        If (OldSelection = True) And (SelectionMade = True) Then
            Debug.Print("Both Old and New Values are Something")
            Me.EnemyStats(Me.EnemyNumber)(Offset) = CByte(Total)
        ElseIf (OldSelection = True) And (SelectionMade = False) Then
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Something, New Value is Nothing")
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            ' Removing one byte: an upper bound of TotalLen - 2 gives TotalLen - 1 bytes, and the
            ' second copy resumes just past the field.
            Dim TempEnemyStats(CInt(TotalLen - 2)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset + 1, TempEnemyStats, Offset, TotalLen - Offset - 1)
            Dim NewEnemy(CInt(TotalLen - 2)) As Byte
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen - 1)

            Me.EnemyStats(Me.EnemyNumber)(9) = Me.EnemyStats(Me.EnemyNumber)(9) And &HDF  '11011111
        ElseIf (OldSelection = False) And (SelectionMade = True) Then
            Dim TotalLen As Object = Offset
            Debug.Print("Old Value is Nothing, New Value is Something")
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 5)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 4)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 3)) <> 0 Then TotalLen += 1
            If (Me.EnemyStats(Me.EnemyNumber)(9) And (2 ^ 2)) <> 0 Then TotalLen += 1
            ' An upper bound of TotalLen gives exactly one extra byte for the inserted field.
            Dim TempEnemyStats(CInt(TotalLen)) As Byte
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), 0, TempEnemyStats, 0, Offset)
            TempEnemyStats(Offset) = CByte(Total)
            Array.Copy(Me.EnemyStats(Me.EnemyNumber), Offset, TempEnemyStats, Offset + 1, TotalLen - Offset)

            Dim NewEnemy(CInt(TotalLen)) As Byte
            Me.EnemyStats(Me.EnemyNumber) = NewEnemy
            Array.Copy(TempEnemyStats, 0, Me.EnemyStats(Me.EnemyNumber), 0, TotalLen + 1)

            Me.EnemyStats(Me.EnemyNumber)(9) = (Me.EnemyStats(Me.EnemyNumber)(9) And &HDF) + (2 ^ 5) '00100000
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the 4128-byte stats table in EnemyStatsCopy from the edited records. The first 448
    ''' bytes are 224 two-byte pointers, low byte first. Each pointer equals 43104 (&amp;HA860) plus
    ''' the record's position in the packed area that starts at byte 448. If enemy 0 is 11 bytes,
    ''' pointer 0 is 43104 (60 A8) and pointer 1 is 43115 (6B A8). All records together must fit in
    ''' the 3680 bytes after the pointers, or Array.Copy throws.
    ''' </summary>
    Private Sub SaveChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i As Integer, j As Integer = 0, ByteLen As Integer
        For i = 0 To 223
            EnemyStatsCopy(i * 2) = (j + 43104) Mod 256
            EnemyStatsCopy(i * 2 + 1) = (j + 43104) \ 256
            ByteLen = EnemyStats(i).Length
            Array.Copy(EnemyStats(i), 0, EnemyStatsCopy, j + 448, ByteLen)
            j += ByteLen
        Next
        ' The unused tail of the table is padded with 255.
        For i = j + 448 To 4127
            EnemyStatsCopy(i) = 255
        Next
    End Sub

    ''' <summary>
    ''' Packs the records first, then writes each staging buffer over its block of FF4Rom. The block
    ''' sizes are 224 entries of 8 name bytes, 2 GP bytes, 2 XP bytes and 4 graphics bytes.
    ''' </summary>
    Private Sub ApplyChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        SaveChanges(Nothing, Nothing)
        Array.Copy(EnemyStatsCopy, 0, FF4Rom, &H728A0, 4128)
        Array.Copy(EnemyNameCopy, 0, FF4Rom, &H71A00, 1792)
        Array.Copy(EnemyGPCopy, 0, FF4Rom, &H72200, 448)
        Array.Copy(EnemyXPCopy, 0, FF4Rom, &H723C0, 448)
        Array.Copy(EnemyGFXCopy, 0, FF4Rom, &H7CC00, 896)
    End Sub

    Private Sub UndoEnemyChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoEnemy_Button.Click
        ' Adding &H68200 to the value DecodeNumber returns turns a pointer into an FF4Rom offset.
        ' For example, the first pointer value &HA860 maps to &H72A60, which is &H728A0 + 448, the
        ' start of the packed area that ApplyChanges writes.
        Dim Offset As Integer = DecodeNumber(FF4Rom, &H728A0 + EnemyNumber * 2, 16) + &H68200
        Dim FullOffset As Integer = 10
        ' The record length is rebuilt from the flag byte at offset 9, using the same field sizes
        ' the option-box handlers use.
        If (FF4Rom(Offset + 9) And (2 ^ 7)) <> 0 Then FullOffset += 3
        If (FF4Rom(Offset + 9) And (2 ^ 6)) <> 0 Then FullOffset += 3
        If (FF4Rom(Offset + 9) And (2 ^ 5)) <> 0 Then FullOffset += 1
        If (FF4Rom(Offset + 9) And (2 ^ 4)) <> 0 Then FullOffset += 1
        If (FF4Rom(Offset + 9) And (2 ^ 3)) <> 0 Then FullOffset += 1
        If (FF4Rom(Offset + 9) And (2 ^ 2)) <> 0 Then FullOffset += 1
        Dim EnemyData((FullOffset - 1)) As Byte
        Me.EnemyStats(Me.EnemyNumber) = EnemyData
        Array.Copy(FF4Rom, Offset, Me.EnemyStats(Me.EnemyNumber), 0, FullOffset)
        ' Only this enemy's slice of each staging buffer is restored. EnemyStatsCopy is left as it
        ' is, since SaveChanges regenerates it from EnemyStats.
        Array.Copy(FF4Rom, &H71A00 + EnemyNumber * 8, EnemyNameCopy, EnemyNumber * 8, 8)
        Array.Copy(FF4Rom, &H72200 + EnemyNumber * 2, EnemyGPCopy, EnemyNumber * 2, 2)
        Array.Copy(FF4Rom, &H723C0 + EnemyNumber * 2, EnemyXPCopy, EnemyNumber * 2, 2)
        Array.Copy(FF4Rom, &H7CC00 + EnemyNumber * 4, EnemyGFXCopy, EnemyNumber * 4, 4)
        UpdateForm()
    End Sub

    ''' <summary>
    ''' Discards all edits by reloading every staging buffer from FF4Rom and splitting the stats
    ''' table back into per-enemy records.
    ''' </summary>
    Private Sub UndoAllChanges(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(FF4Rom, &H728A0, EnemyStatsCopy, 0, 4128)
        Array.Copy(FF4Rom, &H71A00, EnemyNameCopy, 0, 1792)
        Array.Copy(FF4Rom, &H72200, EnemyGPCopy, 0, 448)
        Array.Copy(FF4Rom, &H723C0, EnemyXPCopy, 0, 448)
        Array.Copy(FF4Rom, &H7CC00, EnemyGFXCopy, 0, 896)

        Dim i As Integer
        For i = 0 To 223
            ' Reverses the pointer formula in SaveChanges: subtracting &HA860 and adding the
            ' 448-byte pointer area gives the record's index within EnemyStatsCopy.
            Dim Offset As Integer = DecodeNumber(EnemyStatsCopy, i * 2, 16) - &HA860 + 448
            Dim FullOffset As Integer = 10
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 7)) <> 0 Then FullOffset += 3
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 6)) <> 0 Then FullOffset += 3
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 5)) <> 0 Then FullOffset += 1
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 4)) <> 0 Then FullOffset += 1
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 3)) <> 0 Then FullOffset += 1
            If (EnemyStatsCopy(Offset + 9) And (2 ^ 2)) <> 0 Then FullOffset += 1
            Dim EnemyData((FullOffset - 1)) As Byte
            Me.EnemyStats(i) = EnemyData
            Array.Copy(EnemyStatsCopy, Offset, Me.EnemyStats(i), 0, FullOffset)
        Next
        UpdateForm()
    End Sub

    Private Sub Palette_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Palette_Combo.SelectedIndexChanged
        ' Byte 1 of the enemy's 4-byte graphics entry holds the palette index. The change goes to
        ' the staging buffer only, then the two previews are redrawn.
        EnemyGFXCopy(EnemyNumber * 4 + 1) = CByte(Palette_Combo.SelectedIndex)
        Palette_PictureBox.Refresh()
        Enemy2_PictureBox.Refresh()
    End Sub

End Class
