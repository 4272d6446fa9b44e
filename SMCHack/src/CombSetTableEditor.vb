''' <summary>
''' Edits a table of 96 combination sets, each eight bytes long, held in a private copy of 768 bytes
''' taken from FF4Rom at offset 477590. FillLists builds the set list and fills eight combo boxes
''' with the 512 combinations. Each combination is described from its 8-byte record at 459264 and
''' from 8-byte names at 465408. Picking a set loads its eight bytes into the boxes. Committing a
''' box choice writes one byte of the copy. FF4Rom changes only when Apply writes the whole copy
''' back, and the Undo buttons reload the copy from FF4Rom.
''' </summary>
Public Class CombSetTableEditor
    Public CombinationSetCopy(767) As Byte, CombinationSetNumber As Integer
    Private Sub FillLists()
        Dim x As Integer, y As Integer, z As Integer
        Dim CombBox() As System.Windows.Forms.ComboBox = {Comb1_Combo, Comb2_Combo, Comb3_Combo, Comb4_Combo, Comb5_Combo, Comb6_Combo, Comb7_Combo, Comb8_Combo}
        Dim ListSTR As String

        CombinationSet_List.Items.Clear()
        For x = 0 To 95
            CombinationSet_List.Items.Add("Combination Set #" & Format(x, "00"))
        Next

        For x = 0 To 7
            CombBox(x).Items.Clear()
            For y = 0 To 511
                ' A combination whose value read by DecodeNumber is zero is listed as empty, but
                ' it still keeps its index, so box positions stay equal to combination numbers.
                If DecodeNumber(FF4Rom, 459264 + y * 8 + 4, 2, 6) = 0 Then
                    CombBox(x).Items.Add(Format(y, "000") & ": Empty Combination")
                Else
                    ListSTR = ""
                    For z = 0 To 2
                        ' A slot shows as empty brackets when its decoded value is zero or its
                        ' name byte is &HFF, so no name lookup is made for those slots.
                        If (DecodeNumber(FF4Rom, 459264 + y * 8 + 4, 6 - z * 2, 2) = 0) Or (FF4Rom(459264 + y * 8 + z + 1) = &HFF) Then
                            ListSTR &= "() "
                        Else
                            ListSTR &= "(" & DecodeNumber(FF4Rom, 459264 + y * 8 + 4, 6 - z * 2, 2) & " " & DecodeName(FF4Rom, 465408 + FF4Rom(459264 + y * 8 + z + 1) * 8, 8) & ") "
                        End If
                    Next
                    CombBox(x).Items.Add(Format(y, "000") & ": " & ListSTR)
                End If
            Next
        Next

    End Sub
    Private Sub UpdateListEntry()

    End Sub
    Private Sub UpdateForm()
        Dim x As Integer
        Dim CombBox() As System.Windows.Forms.ComboBox = {Comb1_Combo, Comb2_Combo, Comb3_Combo, Comb4_Combo, Comb5_Combo, Comb6_Combo, Comb7_Combo, Comb8_Combo}

        For x = 0 To 7
            ' The byte for slot x sits at set*8+x, for example byte 29 for set 3, slot 5.
            CombBox(x).SelectedIndex = DecodeNumber(CombinationSetCopy, CombinationSetNumber * 8 + x, 8)
        Next
    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Array.Copy(FF4Rom, 477590, CombinationSetCopy, 0, 768)
        Call FillLists()
        ' Setting the index raises SelectedIndexChanged, which runs UpdateForm on the filled
        ' boxes.
        CombinationSet_List.SelectedIndex = 0
    End Sub

    Private Sub CombinationSet_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombinationSet_List.SelectedIndexChanged
        If CombinationSet_List.SelectedIndex <> -1 Then
            CombinationSetNumber = CombinationSet_List.SelectedIndex
            UpdateForm()
        End If
    End Sub

    Private Sub Combination_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comb1_Combo.SelectionChangeCommitted, Comb2_Combo.SelectionChangeCommitted, Comb3_Combo.SelectionChangeCommitted, Comb4_Combo.SelectionChangeCommitted, Comb5_Combo.SelectionChangeCommitted, Comb6_Combo.SelectionChangeCommitted, Comb7_Combo.SelectionChangeCommitted, Comb8_Combo.SelectionChangeCommitted
        Dim ComboBox1 As System.Windows.Forms.ComboBox
        ComboBox1 = CType(sender, System.Windows.Forms.ComboBox)

        ' The Tag of each box must hold its slot number 0–7. A byte holds only 0–255, so choosing
        ' entry 300 stores 44.
        CombinationSetCopy(CombinationSetNumber * 8 + ComboBox1.Tag) = ComboBox1.SelectedIndex Mod 256
    End Sub

    Private Sub ApplyChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        Array.Copy(CombinationSetCopy, 0, FF4Rom, 477590, 768)
    End Sub

    Private Sub UndoSetChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoSet_Button.Click
        ' Restores only the eight bytes of the current set, for example ROM 477614–477621 for set
        ' 3.
        Array.Copy(FF4Rom, 477590 + CombinationSetNumber * 8, CombinationSetCopy, CombinationSetNumber * 8, 8)
        UpdateForm()
    End Sub

    Private Sub UndoAllChanges(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoAll_Button.Click
        Array.Copy(FF4Rom, 477590, CombinationSetCopy, 0, 768)
        UpdateForm()
    End Sub

End Class
