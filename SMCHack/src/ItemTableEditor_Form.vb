Partial Public Class ItemTableEditor_Form

    ''' <summary>
    ''' The three copies are the working buffers that all edits go to. FF4Rom holds only applied
    ''' data, and every undo reloads from it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Keep an original copy of the table for the undo action
        Array.Copy(FF4Rom, &H7A750, EquipTableCopy, 0, 64)
        Array.Copy(FF4Rom, &H7A790, PropertyCopy, 0, 384)
        Array.Copy(FF4Rom, &H7B02B, DescriptionCopy, 0, 469)
        ' The lists must be filled before SelectedIndex is set. Setting index 0 on an empty
        ' ListBox throws, and each selection fires the handler that loads the checkboxes.
        Call FillLists()
        Equip_List.SelectedIndex = 0
        Property_list.SelectedIndex = 0
        Description_List.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call

    End Sub

#Region "Public and Private variables declaration"

    ' Contains tables backups, in case the user cancels the dialog box
    Public EquipTableCopy(64 - 1) As Byte
    Public PropertyCopy(384 - 1) As Byte
    Public DescriptionCopy(469 - 1) As Byte

    ' Variables referencing what element is currently being edited
    Dim EquipNumber As Integer
    Dim PropertyNumber As Integer
    Dim DescriptionNumber As Integer

    ' Contains the new items descriptions
    ' This is necessary as the description text length limits need to
    ' be checked to avoid a total length greater than 469 characters
    Dim DescriptionString(60 - 1) As String
    ''' <summary>
    ''' Bytes used by all descriptions, counting one terminator byte per string. It must stay at or
    ''' under 469 for the table to fit.
    ''' </summary>
    Dim DescriptionLength As Integer

#End Region

#Region "Functions used to fill and update the tab sheets"

    ' Main function which fills the 3 different tabs
    Private Sub FillLists()

        FillEquip()
        FillProperty()
        FillDescription()

    End Sub

    ' Initializes the Equipment tab
    Private Sub FillEquip()

        Dim ctrl As Control, check As CheckBox
        Dim i, j As Integer, tempstring As String

        Equip_List.Items.Clear() ' First, clear the ListBox content

        For i = 0 To 31   ' Fill the ListBox

            tempstring = ""
            For j = 0 To 15
                ' Character j of item i is bit j Mod 8 of byte i * 2 + j \ 8. For example, item 5,
                ' character 10 is bit 2 of byte 11.
                tempstring = tempstring & IIf(BitValue(EquipTableCopy(CInt(i * 2 + j \ 8)), CInt(j Mod 8)), "X", "-")
            Next j

            Equip_List.Items.Add(Format(i, "00") & ": " & tempstring)

        Next i

        ' Fill the Equip OptionBox of checkboxes
        For Each ctrl In Equip_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                Select Case check.Tag
                    Case 0 To 13
                        ' Tags 0 to 13 take 7-byte names stored back to back from &H7A964. For
                        ' example, tag 3 reads from &H7A979.
                        check.Text = DecodeName(FF4Rom, &H7A964 + check.Tag * 7, 7)
                    Case 14, 15
                        ' Tags 14 and 15 use 6-byte names from &H7A910, offset by tag - 2. Tag 14
                        ' reads &H7A958 and tag 15 reads &H7A95E.
                        check.Text = "( " & DecodeName(FF4Rom, &H7A910 + (check.Tag - 2) * 6, 6) & " )"
                End Select
            End If
        Next ctrl

    End Sub

    ' Initializes the Combat Properties tab
    Private Sub FillProperty()

        Dim i As Integer
        Dim ctrl As Control, check As CheckBox
        Dim tempstring As String

        Property_list.Items.Clear() ' First, clear the ListBox content

        For i = 0 To 127   ' Fill the ListBox

            tempstring = Format(i, "000") & ": "
            tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, i * 3, 8), 2) & " "
            tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, (i * 3) + 1, 8), 2) & " "
            tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, (i * 3) + 2, 8), 2)

            Property_list.Items.Add(tempstring)

        Next i

        ' Fill the Combat Property OptionBox of checkboxes
        Dim index As Integer

        For Each ctrl In Property_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                ' Only tags 8 to 23 are relabelled from the image. Tags 0 to 7 keep their designer
                ' text.
                If check.Tag >= 8 Then
                    ' This reads a 16-bit value, and each group of eight tags is taken in reverse
                    ' order. Tag 8 uses slot 7 (&H7B60E), tag 15 slot 0, tag 16 slot 15 (&H7B61E)
                    ' and tag 23 slot 8.
                    index = DecodeNumber(FF4Rom, &H7B600 + (15 - check.Tag + (((check.Tag - 8) \ 8) * 16)) * 2, 16)
                    check.Text = DecodeName(FF4Rom, index + &H70200, False)
                End If
            End If
        Next ctrl

    End Sub

    ' Initializes the Description tab
    Private Sub FillDescription()

        Dim i As Integer, Index As Integer, tempstring As String

        Description_List.Items.Clear() ' First, clear the ListBox content

        For i = 0 To 60 - 1
            tempstring = DecodeName(DescriptionCopy, Index, False)
            Description_List.Items.Add(Format(i, "00") & ": " & tempstring)
            DescriptionString(i) = tempstring
            ' Skip past the string's 00h terminator. For example, "AB" then "C" end at index 5;
            ' trailing FFh bytes and "@nnn" tags make the text and byte lengths differ.
            Index = Array.IndexOf(DescriptionCopy, CByte(0), Index) + 1
        Next i
        ' Total bytes read, including terminators; this is the starting figure for the chars-left
        ' count.
        DescriptionLength = Index

    End Sub

    ' Update Equip tab after an item is selected in the listbox
    Private Sub UpdateEquip()

        Dim ctrl As Control, check As CheckBox

        For Each ctrl In Equip_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                check.Checked = BitValue(EquipTableCopy((EquipNumber * 2) + (check.Tag \ 8)), check.Tag Mod 8)
            End If
        Next ctrl

    End Sub

    ' Update Combat Property tab after an item is selected in the listbox
    Private Sub UpdateCombatProp()

        Dim ctrl As Control, check As CheckBox

        For Each ctrl In Property_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                ' The tag selects byte tag \ 8 of the 3-byte entry and bit tag Mod 8. For example,
                ' entry 4, tag 19 is bit 3 of byte 14.
                check.Checked = BitValue(PropertyCopy((PropertyNumber * 3) + (check.Tag \ 8)), check.Tag Mod 8)
            End If
        Next ctrl

    End Sub

    ' Update Description tab after an item is selected in the listbox
    Private Sub UpdateDescription()

        ' Upate the Text displaying the selected description
        Description_Text.Text = DescriptionString(DescriptionNumber)

        ' Update the label showing the number of characters left for strings
        CharsLeft_Label.Text = "Nb. of Chars Left: " & (469 - DescriptionLength) & " / 469"

    End Sub

#End Region

#Region "Equip Tab Functions"

    ' Update every check box of the Equip Checkbox group
    ' when a new item is selected in the listbox
    Private Sub Equip_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Equip_List.SelectedIndexChanged
        ' Working when an existing item is selected in the listbox
        If Equip_List.SelectedIndex <> -1 Then
            ' The -1 guard matters because FillEquip clears the list, which deselects it. Without
            ' the guard, EquipNumber would become -1 before the undo code reselects.
            EquipNumber = Equip_List.SelectedIndex
            UpdateEquip()
        End If
    End Sub

    ' Once an item is changed in the item's equipment properties
    Private Sub EquipCheck_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles Equip_OptionBox.InternalCheckedChange

        Dim ctrl As Control, check As CheckBox, i As Integer
        Dim tempstring As String

        ' First, clear the changed word and change which is being modified
        EquipTableCopy(EquipNumber * 2) = 0
        EquipTableCopy((EquipNumber * 2) + 1) = 0

        ' Change according to the checkboxes status
        For Each ctrl In Equip_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                With check
                    ' Adding works as a bitwise OR only because both bytes were zeroed above and
                    ' each tag owns a distinct bit.
                    EquipTableCopy(EquipNumber * 2 + (check.Tag \ 8)) += IIf(check.Checked, 1 << (check.Tag Mod 8), 0)
                End With
            End If
        Next ctrl

        ' Update the listbox accordingly
        tempstring = ""
        For i = 0 To 15
            tempstring = tempstring & IIf(BitValue(EquipTableCopy((EquipNumber * 2) + (i \ 8)), i Mod 8), "X", "-")
        Next
        Equip_List.Items(EquipNumber) = Format(EquipNumber, "00") & ": " & tempstring

    End Sub

#End Region

#Region "Combat Properties Functions"

    ' Update every check box of the Combat Properties Checkbox group
    ' when a new item is selected in the listbox
    Private Sub Property_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Property_list.SelectedIndexChanged

        ' Working when an existing item is selected in the listbox
        If Property_list.SelectedIndex <> -1 Then
            PropertyNumber = Property_list.SelectedIndex
            UpdateCombatProp()
        End If

    End Sub


    Private Sub PropertyCheck_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles Property_OptionBox.InternalCheckedChange

        Dim ctrl As Control, check As CheckBox, Index As Integer
        Dim tempstring As String

        ' First, clear the changed word and change which is being modified
        PropertyCopy(PropertyNumber * 3) = 0
        PropertyCopy(PropertyNumber * 3 + 1) = 0
        PropertyCopy(PropertyNumber * 3 + 2) = 0

        ' Change according to the checkboxes status
        For Each ctrl In Property_OptionBox.Controls
            If TypeOf ctrl Is CheckBox Then
                check = CType(ctrl, CheckBox)
                With check
                    Index = (PropertyNumber * 3) + (check.Tag \ 8)
                    ' As in the equip tab, += acts as OR only because the three bytes were cleared
                    ' first.
                    PropertyCopy(Index) += IIf(check.Checked, 1 << (check.Tag Mod 8), 0)
                End With
            End If
        Next ctrl

        ' Update the listbox accordingly
        tempstring = Format(PropertyNumber, "000") & ": "

        tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, (PropertyNumber * 3), 8), 2) & " "
        tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, (PropertyNumber * 3) + 1, 8), 2) & " "
        tempstring = tempstring & ToHex(DecodeNumber(PropertyCopy, (PropertyNumber * 3) + 2, 8), 2)

        Property_list.Items(PropertyNumber) = tempstring

    End Sub

#End Region

#Region "Description Tab Functions"

    Private Sub Description_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Description_List.SelectedIndexChanged

        ' Update the description text box with the currently selected description
        If Description_List.SelectedIndex <> -1 Then
            DescriptionNumber = Description_List.SelectedIndex
            UpdateDescription()
        End If

    End Sub

    ''' <summary>
    ''' The edit is stored only when the box loses focus, so until then DescriptionString holds the
    ''' previous text.
    ''' </summary>
    Private Sub DescriptionText_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Description_Text.Leave

        ' Verify text validity
        Description_Text.Text = VerifyString(Description_Text.Text, 18)

        ' Change the string at current description index
        DescriptionString(DescriptionNumber) = Description_Text.Text

        ' Change the entry in the Description ListBox
        Description_List.Items(DescriptionNumber) = Format(DescriptionNumber, "00") & ": " & Description_Text.Text

    End Sub

    ''' <summary>
    ''' This runs on every keystroke. The current text is not stored yet, so this entry's stored
    ''' length is replaced by the box's length.
    ''' </summary>
    Private Sub DescriptionText_InChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Description_Text.TextChanged

        ' Calculates the description total length
        DescriptionLength = CalculateLength()

        ' Add current item description length
        DescriptionLength += Description_Text.Text.Length - DescriptionString(DescriptionNumber).Length

        ' Update the label displaying the nb. of chars left
        CharsLeft_Label.Text = "Nb. of Chars Left: " & (469 - DescriptionLength) & " / 469"

        ' If current length is greater than 469, disable "OK" and "Apply" button
        OK_Button.Enabled = DescriptionLength <= 469
        ' Both buttons stay disabled while over budget, since the table cannot hold more than 469
        ' bytes.
        Apply_Button.Enabled = DescriptionLength <= 469

        ' Also turn the text to red in case the string is too
        ' long for the description box
        CharsLeft_Label.ForeColor = IIf(DescriptionLength <= 469, Color.Black, Color.Red)

    End Sub

    ' Calculates the actual length taken by every entry
    Private Function CalculateLength() As Integer

        Dim Length As Integer, i As Integer

        Length = 0
        For i = 0 To 59
            ' Each string costs its length plus one terminator byte.
            Length += DescriptionString(i).Length + 1
        Next

        Return Length

    End Function

    ' Returns an encoded string so it can be written to the rom
    Private Sub PutDescription(ByVal index As Integer, ByVal DescText As String)

        Dim DescByte(DescText.Length - 1) As Byte

        DescByte = EncodeName(DescText, DescText.Length)
        ' Only the characters are copied here; the caller writes the terminator after them.
        Array.Copy(DescByte, 0, DescriptionCopy, index, DescText.Length)

    End Sub

#End Region

#Region "Save, Apply, Undo and Cancel changes functions"

    ' Save the item description table changes in the array describing the rom
    Private Sub SaveChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim Length As Integer, i As Integer

        Length = 0
        For i = 0 To 59
            ' Strings are packed back to back. For example, "AB" and "C" give bytes 0-1, a
            ' terminator at 2, byte 3, and a terminator at 4.
            PutDescription(Length, DescriptionString(i))
            Length += DescriptionString(i).Length + 1
            DescriptionCopy(Length - 1) = 0
        Next

        ' This fills the unused tail of the 469-byte table with &HF0, starting at
        ' DescriptionLength.
        For i = DescriptionLength To 468
            DescriptionCopy(i) = &HF0
        Next

    End Sub

    ' Apply the changes to the rom
    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click

        ' Only the visible tab's buffer is written to FF4Rom; edits in other tabs stay in their
        ' copies.
        Select Case ItemTable_TabControl.SelectedIndex
            Case 0     ' Equipment properties tab
                Array.Copy(EquipTableCopy, 0, FF4Rom, &H7A750, 64)
            Case 1     ' Combat properties tab
                Array.Copy(PropertyCopy, 0, FF4Rom, &H7A790, 384)
            Case 2     ' Item descriptions tab
                ' Re-encode the strings into DescriptionCopy first, so the copy below writes the
                ' current text.
                Call SaveChanges(Nothing, Nothing)
                Array.Copy(DescriptionCopy, 0, FF4Rom, &H7B02B, 469)
        End Select

    End Sub

    ' Cancels the changes made on the data since the last time it has been applied.
    ' The changes are discarded, and revert back to the data at the last apply
    Private Sub UndoDataChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoEntry_Button.Click

        Select Case ItemTable_TabControl.SelectedIndex
            Case 0     ' Equipment properties tab
                ' Only this entry's two bytes are reloaded from the applied image. The list is
                ' then refilled so its row matches, and the entry is reselected.
                Array.Copy(FF4Rom, &H7A750 + (EquipNumber * 2), EquipTableCopy, EquipNumber * 2, 2)
                FillEquip()
                Equip_List.SelectedIndex = EquipNumber
            Case 1     ' Combat properties tab
                ' Only this entry's three bytes are reloaded, then the list is rebuilt and the
                ' entry reselected.
                Array.Copy(FF4Rom, &H7A790 + (PropertyNumber * 3), PropertyCopy, PropertyNumber * 3, 3)
                FillProperty()
                Property_list.SelectedIndex = PropertyNumber
            Case 2     ' Item descriptions tab
                ' Only this entry is reloaded; unapplied edits of the others stay.
                DescriptionString(DescriptionNumber) = GetDescription(FF4Rom, &H7B02B, DescriptionNumber)
                Description_List.Items(DescriptionNumber) = Format(DescriptionNumber, "00") & ": " & DescriptionString(DescriptionNumber)
                UpdateDescription()
                Description_List.SelectedIndex = DescriptionNumber
        End Select

    End Sub

    ' Cancels all the changes made in the current tab page
    ' The user can only cancel character change since last application,
    ' changes to properties prior to clicking the "Apply" button are kept
    Private Sub UndoTabChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoTable_Button.Click

        Select Case ItemTable_TabControl.SelectedIndex
            Case 0     ' Equipment properties tab
                ' Reloading from FF4Rom drops every unapplied edit in this table; entries applied
                ' earlier are kept.
                Array.Copy(FF4Rom, &H7A750, EquipTableCopy, 0, 64)
                FillEquip()
                Equip_List.SelectedIndex = EquipNumber
            Case 1     ' Combat properties tab
                Array.Copy(FF4Rom, &H7A790, PropertyCopy, 0, 384)
                FillProperty()
                Property_list.SelectedIndex = PropertyNumber
            Case 2     ' Item descriptions tab
                Array.Copy(FF4Rom, &H7B02B, DescriptionCopy, 0, 469)
                FillDescription()
                Description_List.SelectedIndex = DescriptionNumber
        End Select

    End Sub

    ' Cancels every changes in all the tab pages
    ' User loses all change he made since the last "Apply" click
    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click

        ' Restore all tab to the value copied into the arrays
        Array.Copy(FF4Rom, &H7A750, EquipTableCopy, 0, 64)
        Array.Copy(FF4Rom, &H7A790, PropertyCopy, 0, 384)
        Array.Copy(FF4Rom, &H7B02B, DescriptionCopy, 0, 469)

        ' Update every information in every tab
        Call FillEquip()
        Call FillProperty()
        Call FillDescription()

        ' Select the item selected before the changes
        Equip_List.SelectedIndex = EquipNumber
        Property_list.SelectedIndex = PropertyNumber
        Description_List.SelectedIndex = DescriptionNumber

    End Sub

#End Region

End Class
