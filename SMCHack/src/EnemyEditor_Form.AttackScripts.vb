' Edits the attack-related stats of the current enemy and lists its counter-attack script as read
' from the ROM image in FF4Rom. EnemyStats(EnemyNumber) is a byte array of variable length: the
' flag bits of byte 9 decide which optional fields follow byte 10, so the counter-attack and
' spell-power handlers work out their field's index from those bits and rebuild the array when the
' field is added or dropped. The script listing walks nested ROM tables: pairs at &H76230 name a
' condition set (&H76800, whose entries index 4-byte conditions at &H76900) and an attack sequence
' (&H76B00). FindSetIndex finds each numbered set by counting $FF terminators. Clicking the check
' box sets the combo index, which raises the combo handler that updates both the stats and the
' list.
Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form

    Private Sub CounterAttack_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CounterAttack_Combo.SelectedIndexChanged
        Dim HasCounterAttack As Boolean = BitValue(EnemyStats(EnemyNumber)(9), 2)
        ' The check box, not the combo index, decides whether the byte should exist; after a click
        ' the combo holds 0 or -1, so checking inserts a zero byte and unchecking removes the
        ' byte.
        Dim ShouldHaveCounterAttack As Boolean = CounterAttack_Check.Checked

        'Find where the counter attack byte is in the stats array
        Dim CounterByteNumber As Integer = 10
        ' Optional fields follow byte 10 in flag order (128 and 64 give three bytes each; 32, 16
        ' and 8 give one each), with the counter byte gated by 4 last. For example, byte 9 = &HC4
        ' puts the counter byte at 10 + 3 + 3 = 16.
        If (EnemyStats(EnemyNumber)(9) And 128) Then CounterByteNumber += 3
        If (EnemyStats(EnemyNumber)(9) And 64) Then CounterByteNumber += 3
        If (EnemyStats(EnemyNumber)(9) And 32) Then CounterByteNumber += 1
        If (EnemyStats(EnemyNumber)(9) And 16) Then CounterByteNumber += 1
        If (EnemyStats(EnemyNumber)(9) And 8) Then CounterByteNumber += 1

        ' When the byte already exists only its value changes, so the array length stays as it is.
        If (HasCounterAttack And ShouldHaveCounterAttack) Then
            EnemyStats(EnemyNumber)(CounterByteNumber) = CounterAttack_Combo.SelectedIndex
        ElseIf (HasCounterAttack And Not ShouldHaveCounterAttack) Then
            'Get rid of the counter attack byte and update the bit
            Dim TempArray() As Byte
            ' EndOfStats is the index just past the counter byte, which is also the array length
            ' the flag bits imply; with &HC4 it is 17.
            Dim EndOfStats As Object = CounterByteNumber
            If (EnemyStats(EnemyNumber)(9) And 4) Then EndOfStats += 1
            ' The rebuilt array is one byte shorter: with EndOfStats 17, TempArray holds 16 bytes,
            ' the 16 bytes before the counter byte are copied, and 17 - 16 - 1 = 0 trailing bytes
            ' follow, since the counter byte is the last field.
            ReDim TempArray(EndOfStats - 2)
            Array.Copy(EnemyStats(EnemyNumber), 0, TempArray, 0, CounterByteNumber)
            Array.Copy(EnemyStats(EnemyNumber), CounterByteNumber + 1, TempArray, CounterByteNumber, EndOfStats - CounterByteNumber - 1)
            ReDim EnemyStats(EnemyNumber)(EndOfStats - 2)
            Array.Copy(TempArray, 0, EnemyStats(EnemyNumber), 0, EndOfStats - 1)

            ' The flag must be cleared so that later offset sums no longer count a byte that is
            ' gone.
            EnemyStats(EnemyNumber)(9) = EnemyStats(EnemyNumber)(9) And Not 4
        ElseIf (Not HasCounterAttack And ShouldHaveCounterAttack) Then
            'Make or add space for the counter attack byte, and update the bit
            Dim TempArray() As Byte
            Dim EndOfStats As Object = CounterByteNumber
            If (EnemyStats(EnemyNumber)(9) And 4) Then EndOfStats += 1
            ' Here the flag is clear, so EndOfStats equals CounterByteNumber and the new array is
            ' one byte longer, with the new byte written at the end and zero trailing bytes
            ' copied.
            ReDim TempArray(EndOfStats)
            Array.Copy(EnemyStats(EnemyNumber), 0, TempArray, 0, CounterByteNumber)
            TempArray(CounterByteNumber) = CounterAttack_Combo.SelectedIndex
            Array.Copy(EnemyStats(EnemyNumber), CounterByteNumber, TempArray, CounterByteNumber + 1, EndOfStats - CounterByteNumber)
            ReDim EnemyStats(EnemyNumber)(EndOfStats)
            Array.Copy(TempArray, 0, EnemyStats(EnemyNumber), 0, EndOfStats + 1)
            ' Masking before adding keeps the sum from carrying into bit 8 if the flag were
            ' somehow already set.
            EnemyStats(EnemyNumber)(9) = (EnemyStats(EnemyNumber)(9) And Not 4) + 4
        End If

        ' The list is refilled on every change, so stale lines from the previous script never
        ' remain.
        CounterAttack_List.Items.Clear()

        ' Index -1 means no counter attack; the stats were already updated above, so only the list
        ' display is skipped.
        If (CounterAttack_Combo.SelectedIndex = -1) Then Exit Sub

        ' Counter table entries are two bytes (condition set, attack sequence), so FindSetIndex
        ' steps by 2 and checks for $FF only at the first byte of each pair.
        Dim CounterAttOff As Integer = FindSetIndex(FF4Rom, &H76230, CounterAttack_Combo.SelectedIndex, 2)

        ' Each pair adds its conditions and then its indented action lines; a $FF in the first
        ' byte of a pair ends the script.
        Do While (FF4Rom(&H76230 + CounterAttOff) <> &HFF)
            AddConditionSet(FF4Rom(&H76230 + CounterAttOff), CounterAttack_List)
            AddAttackSequence(FF4Rom(&H76230 + CounterAttOff + 1), CounterAttack_List)
            CounterAttOff += 2
        Loop
    End Sub

    Private Sub CounterAttackCheck_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CounterAttack_Check.CheckedChanged
        ' The combo is editable only while the check box is ticked.
        CounterAttack_Combo.Enabled = CounterAttack_Check.Checked
    End Sub

    Private Sub CounterAttackCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CounterAttack_Check.Click
        ' CheckBox toggles Checked before the Click event is raised, so this reads the new state;
        ' the change of index then runs CounterAttack_Changed.
        CounterAttack_Combo.SelectedIndex = IIf(CounterAttack_Check.Checked, 0, -1)
    End Sub

    Private Sub AddConditionSet(ByVal WantedConditionSetNumber As Integer, ByRef TargetListBox As ListBox)
        ' Condition sets are runs of one-byte condition numbers, each run ending with $FF.
        Dim ConditionOff As Integer = FindSetIndex(FF4Rom, &H76800, WantedConditionSetNumber, 1)

        Do While (FF4Rom(&H76800 + ConditionOff) <> &HFF)
            AddCondition(FF4Rom(&H76800 + ConditionOff), TargetListBox)
            ConditionOff += 1
        Loop
    End Sub

    Private Sub AddCondition(ByVal WantedConditionNumber As Integer, ByRef TargetListBox As ListBox)
        ' Each condition is a fixed 4-byte record, so condition 3 is read from &H76900 + 12 =
        ' &H7690C.
        Dim DataOffset As Integer = WantedConditionNumber * 4

        TargetListBox.Items.Add(GetConditionString(&H76900 + DataOffset))
    End Sub

    Private Sub AddAttackSequence(ByVal WantedAttackSequenceNumber As Integer, ByRef TargetListBox As ListBox)
        ' FindSetIndex is called here with a step of 1, so every byte is tested for the $FF set
        ' terminator.
        Dim AttackSequenceOff As Integer = FindSetIndex(FF4Rom, &H76B00, WantedAttackSequenceNumber, 1)

        Do While (FF4Rom(&H76B00 + AttackSequenceOff) <> &HFF)
            ' Sequence lines get three leading spaces so they show indented under their
            ' conditions.
            TargetListBox.Items.Add("   " & GetAttackSequenceString(&H76B00 + AttackSequenceOff))

            ' Codes $E8 to $FA carry one parameter byte, which is skipped along with the code.
            If (FF4Rom(&H76B00 + AttackSequenceOff) >= &HE8) And (FF4Rom(&H76B00 + AttackSequenceOff) <= &HFA) Then
                AttackSequenceOff += 2
            Else
                AttackSequenceOff += 1
            End If
        Loop
    End Sub


    ''' <summary>
    ''' Only a few exact 4-byte patterns are named; every other record falls through to the raw dump
    ''' at the end.
    ''' </summary>
    Private Function GetConditionString(ByVal ConditionOffset As Integer) As String
        Dim rom As Integer = FF4Rom(ConditionOffset)
        Dim con1 As Integer = FF4Rom(ConditionOffset + 1)
        Dim con2 As Integer = FF4Rom(ConditionOffset + 2)
        Dim con3 As Integer = FF4Rom(ConditionOffset + 3)

        'If ($FF $FF $FF $FF) Then
        If (rom = &HFF And con1 = &HFF And con2 = &HFF And con3 = &HFF) Then Return "Always"

        '   If (..charmed..) Then
        If (rom = &H0 And con1 = &H17 And con2 = &H1 And con3 = &H8) Then Return "If Charmed"


        '   If (Only One Enemy Alive) ...
        If (rom = &HB And con1 = 0 And con2 = 0 And con3 = 0) Then Return "If the only enemy alive"
        '   If (All Enemies not in group 1 dead) ...
        If (rom = &H6 And con1 = 0 And con2 = 0 And con3 = 0) Then Return "If one enemy group alive"
        '   If (Physically Attacked) ...
        If (rom = &H7 And con1 = &H19 And con2 = &HC0 And con3 = 0) Then Return "If Physically Attacked"
        '   If (Magically Attacked) ...
        If (rom = &H7 And con1 = &H19 And con2 = &HC2 And con3 = 0) Then Return "If Magically Attacked"
        '   If (Egg) ...
        If (rom = &H0 And con1 = &H17 And con2 = &H2 And con3 = &H20) Then Return "If an Egg"

        ' Concatenating the integers prints them in decimal, so bytes 1 2 3 4 show as "Unknown
        ' Cond. (1 2 3 4)".
        Return "Unknown Cond. (" & rom & " " & con1 & " " & con2 & " " & con3 & ")"
    End Function

    ''' <summary>
    ''' Codes below 232 name an action from one of three name tables; codes from &amp;HE8 up are
    ''' commands shown with their parameter byte in hex.
    ''' </summary>
    Private Function GetAttackSequenceString(ByVal AttackOffset As Integer) As String
        Select Case FF4Rom(AttackOffset)
            ' &HE1 (225) also lies in the 192 To 231 range, but Select Case takes the first
            ' matching Case, so it reads "Do Nothing".
            Case &HE1
                Return "Do Nothing"
            ' Names in this table are 6 bytes apart, so code 10 decodes the 6 bytes at &H78B00 +
            ' 60.
            Case 0 To 48
                Return DecodeName(FF4Rom, &H78B00 + (FF4Rom(AttackOffset) * 6), 6)
            Case 49 To 71
                ' The 6-byte table holds names 0 to 71, so code 49 reads the name of entry 49.
                Return DecodeName(FF4Rom, &H78B00 + (FF4Rom(AttackOffset) * 6), 6)
            Case 72 To 191
                ' The table is rebased at 72 with 8-byte entries: code 72 reads &H78CB0 and code
                ' 73 reads &H78CB8.
                Return DecodeName(FF4Rom, &H78CB0 + ((FF4Rom(AttackOffset) - 72) * 8), 8)
            Case 192 To 231
                ' Rebased at 192 with 5-byte entries, so code 200 reads 5 bytes at &H7A9C6 + 40.
                Return DecodeName(FF4Rom, &H7A9C6 + ((FF4Rom(AttackOffset) - 192) * 5), 5)
            Case &HE8
                ' Hex gives no leading zero, so a parameter of 10 shows as "$A".
                Return "Creature Type = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HE9
                Return "Attack = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HEA
                Return "Defense = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HEB
                Return "Mag.Def. = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HEC
                Return "Speed Change ($" & Hex(FF4Rom(AttackOffset + 1)) & ")"
            Case &HED
                Return "Elemental Defenes = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HEE
                Return "Spell Power = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HEF
                Return "Elem. Weakness = $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HF0
                Return "Change Picture ($" & Hex(FF4Rom(AttackOffset + 1)) & ")"
            Case &HF1
                Return "Display Dialogue $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HF2
                Return "Display Dialogue $" & Hex(FF4Rom(AttackOffset + 1)) & " (2)"
            Case &HF3
                Return "Change Music $" & Hex(FF4Rom(AttackOffset + 1))
            Case &HF4 To &HF7
                Return "Change Attack ($" & Hex(FF4Rom(AttackOffset + 1)) & ")"
            Case &HF8
                Return "??"

            Case &HF9
                ' For &HF9 the parameter byte picks the target kind; values 0 to &H15 all give the
                ' same text.
                Select Case FF4Rom(AttackOffset + 1)
                    Case &H0 To &H15
                        Return "Target Spc Char"
                    Case &H16
                        Return "Target Self"
                    Case &H17
                        Return "Target All Enemies"
                    Case &H18
                        Return "Target All Other Enemies"
                    Case &H19
                        Return "Target All of Group 1"
                    Case &H1A
                        Return "Target All of Group 2"
                    Case &H1B
                        Return "Target All of Group 3"
                    Case &H1C
                        Return "Target Party's Front"
                    Case &H1D
                        Return "Target Party's Back"
                    Case &H1E
                        Return "Target One Paralyzed Enemy"
                    Case &H1F
                        Return "Target One Sleeping Enemy"
                    Case &H20
                        Return "Target One Charmed Enemy"
                    Case &H21
                        Return "Target One Weak Enemy"
                    Case &H22
                        Return "Target Rnd"
                    Case &H23
                        Return "Target Rnd Other than Self"
                    Case &H24
                        Return "Target Rnd Enemy"
                    Case &H25
                        Return "Target Rnd Other Enemy"
                    Case &H26
                        Return "Target Rnd Front Char"
                    Case &H27
                        Return "Target Rnd Back Char"
                    Case &H28
                        Return "Target Entire Party"
                    Case &H29
                        Return "Target All Dead Enemies"
                    Case Else
                        Return "Unkown Target"
                End Select

            Case &HFA
                Return "??"
            Case &HFB
                Return "Create Attack Chain"
            Case &HFC
                Return "End Attack Chain"
            Case &HFD
                Return "Start Attack Chain"
            Case &HFE
                Return "End of Turn"
            Case &HFF
                Return "End of Turn (2)"
            Case Else
                Return "** Coming Soon"
        End Select
    End Function

    ''' <summary>
    ''' Starts at Offset and, until WantedSet $FF terminators have been passed, moves 1 byte past
    ''' each $FF and Steps bytes past any other byte. With bytes 05 07 FF 03, WantedSet 1 and Steps
    ''' 2, it goes 0 to 2, sees $FF, and returns 3. WantedSet 0 returns 0 at once.
    ''' </summary>
    Private Function FindSetIndex(ByRef ArrayRef() As Byte, ByVal Offset As Integer, ByVal WantedSet As Integer, Optional ByVal Steps As Integer = 1) As Integer
        Dim OffTemp As Integer
        Dim SetNum As Integer
        Do While (SetNum <> WantedSet)
            If (ArrayRef(Offset + OffTemp) = &HFF) Then
                SetNum += 1
                OffTemp += 1
            Else
                OffTemp += Steps
            End If
        Loop

        Return OffTemp
    End Function

    Private Sub Attack_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Attack_Combo.SelectedIndexChanged
        ' Bytes 3, 4 and 5 take the combo index directly as their stored value.
        EnemyStats(EnemyNumber)(3) = Attack_Combo.SelectedIndex
    End Sub

    Private Sub Defense_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Defense_Combo.SelectedIndexChanged
        EnemyStats(EnemyNumber)(4) = Defense_Combo.SelectedIndex
    End Sub

    Private Sub MagDef_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MagDef_Combo.SelectedIndexChanged
        EnemyStats(EnemyNumber)(5) = MagDef_Combo.SelectedIndex
    End Sub

    Private Sub Speed_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed_Combo.SelectedIndexChanged
        ' Only the low six bits are replaced and the top two are kept: byte &HC5 with index 10
        ' becomes &HC0 + 10 = &HCA.
        EnemyStats(EnemyNumber)(6) = (EnemyStats(EnemyNumber)(6) And Not 63) + Speed_Combo.SelectedIndex
    End Sub

    Private Sub SpellPower_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpellPower_Text.TextChanged
        ' VerifyNumber is given the limit 255 and Val turns its result into a number; a value of 0
        ' means the optional spell power byte should not exist.
        Dim NewNumber As Integer = Val(VerifyNumber(SpellPower_Text.Text, 255))
        Dim ShouldHaveSpellPower As Boolean = IIf(NewNumber = 0, False, True)
        Dim HasSpellPower As Boolean = BitValue(EnemyStats(EnemyNumber)(9), 4)

        ' Spell power is the field gated by flag 16, so only the fields gated by 128, 64 and 32
        ' lie before it.
        Dim SpellPowerByteNumber As Integer = 10
        If (EnemyStats(EnemyNumber)(9) And 128) Then SpellPowerByteNumber += 3
        If (EnemyStats(EnemyNumber)(9) And 64) Then SpellPowerByteNumber += 3
        If (EnemyStats(EnemyNumber)(9) And 32) Then SpellPowerByteNumber += 1

        If (HasSpellPower And ShouldHaveSpellPower) Then
            EnemyStats(EnemyNumber)(SpellPowerByteNumber) = NewNumber
        ElseIf (HasSpellPower And Not ShouldHaveSpellPower) Then
            'Get rid of the spell power byte and update the bit
            Dim TempArray() As Byte
            Dim EndOfStats As Object = SpellPowerByteNumber
            ' Unlike the counter byte, spell power can have fields after it (flags 8 and 4), so
            ' EndOfStats counts them to give the full array length.
            If (EnemyStats(EnemyNumber)(9) And 16) Then EndOfStats += 1
            If (EnemyStats(EnemyNumber)(9) And 8) Then EndOfStats += 1
            If (EnemyStats(EnemyNumber)(9) And 4) Then EndOfStats += 1
            ReDim TempArray(EndOfStats - 2)
            Array.Copy(EnemyStats(EnemyNumber), 0, TempArray, 0, SpellPowerByteNumber)
            ' This copies the later fields down by one. With byte 9 = &H1C the byte is at 10 and
            ' EndOfStats is 13, so 10 bytes are kept, then 13 - 10 - 1 = 2 bytes move from 11-12
            ' to 10-11.
            Array.Copy(EnemyStats(EnemyNumber), SpellPowerByteNumber + 1, TempArray, SpellPowerByteNumber, EndOfStats - SpellPowerByteNumber - 1)
            ReDim EnemyStats(EnemyNumber)(EndOfStats - 2)
            Array.Copy(TempArray, 0, EnemyStats(EnemyNumber), 0, EndOfStats - 1)

            EnemyStats(EnemyNumber)(9) = EnemyStats(EnemyNumber)(9) And Not 16
        ElseIf (Not HasSpellPower And ShouldHaveSpellPower) Then
            'Make or add space for the spell power byte, and update the bit
            Dim TempArray() As Byte
            Dim EndOfStats As Object = SpellPowerByteNumber
            If (EnemyStats(EnemyNumber)(9) And 16) Then EndOfStats += 1
            If (EnemyStats(EnemyNumber)(9) And 8) Then EndOfStats += 1
            If (EnemyStats(EnemyNumber)(9) And 4) Then EndOfStats += 1
            ' With byte 9 = &H0C, EndOfStats is 12 and TempArray gets 13 bytes; the new value goes
            ' at 10 and old bytes 10-11 shift to 11-12.
            ReDim TempArray(EndOfStats)
            Array.Copy(EnemyStats(EnemyNumber), 0, TempArray, 0, SpellPowerByteNumber)
            TempArray(SpellPowerByteNumber) = NewNumber
            Array.Copy(EnemyStats(EnemyNumber), SpellPowerByteNumber, TempArray, SpellPowerByteNumber + 1, EndOfStats - SpellPowerByteNumber)
            ReDim EnemyStats(EnemyNumber)(EndOfStats)
            Array.Copy(TempArray, 0, EnemyStats(EnemyNumber), 0, EndOfStats + 1)
            ' The bit is set after the array is rebuilt because the offset sums above read byte 9
            ' as it was before the insert.
            EnemyStats(EnemyNumber)(9) = (EnemyStats(EnemyNumber)(9) And Not 16) + 16
        End If
    End Sub

End Class
