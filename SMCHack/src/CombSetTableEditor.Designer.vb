Partial Class CombSetTableEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Comb1_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb2_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb3_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb4_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb5_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb6_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb7_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Comb8_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Friend WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents UndoSet_Button As System.Windows.Forms.Button
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents CombinationSet_List As System.Windows.Forms.ListBox
    Friend WithEvents Expl_Label As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Comb1_Combo = New System.Windows.Forms.ComboBox
        Me.Comb2_Combo = New System.Windows.Forms.ComboBox
        Me.Comb3_Combo = New System.Windows.Forms.ComboBox
        Me.Comb4_Combo = New System.Windows.Forms.ComboBox
        Me.Comb5_Combo = New System.Windows.Forms.ComboBox
        Me.Comb6_Combo = New System.Windows.Forms.ComboBox
        Me.Comb7_Combo = New System.Windows.Forms.ComboBox
        Me.Comb8_Combo = New System.Windows.Forms.ComboBox
        Me.CombinationSet_List = New System.Windows.Forms.ListBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoSet_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Expl_Label = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Comb1_Combo
        '
        Me.Comb1_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb1_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb1_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb1_Combo.Location = New System.Drawing.Point(192, 72)
        Me.Comb1_Combo.Name = "Comb1_Combo"
        Me.Comb1_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb1_Combo.TabIndex = 2
        Me.Comb1_Combo.Tag = "0"
        '
        'Comb2_Combo
        '
        Me.Comb2_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb2_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb2_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb2_Combo.Location = New System.Drawing.Point(192, 104)
        Me.Comb2_Combo.Name = "Comb2_Combo"
        Me.Comb2_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb2_Combo.TabIndex = 3
        Me.Comb2_Combo.Tag = "1"
        '
        'Comb3_Combo
        '
        Me.Comb3_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb3_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb3_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb3_Combo.Location = New System.Drawing.Point(192, 136)
        Me.Comb3_Combo.Name = "Comb3_Combo"
        Me.Comb3_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb3_Combo.TabIndex = 4
        Me.Comb3_Combo.Tag = "2"
        '
        'Comb4_Combo
        '
        Me.Comb4_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb4_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb4_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb4_Combo.Location = New System.Drawing.Point(192, 168)
        Me.Comb4_Combo.Name = "Comb4_Combo"
        Me.Comb4_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb4_Combo.TabIndex = 5
        Me.Comb4_Combo.Tag = "3"
        '
        'Comb5_Combo
        '
        Me.Comb5_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb5_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb5_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb5_Combo.Location = New System.Drawing.Point(192, 200)
        Me.Comb5_Combo.Name = "Comb5_Combo"
        Me.Comb5_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb5_Combo.TabIndex = 6
        Me.Comb5_Combo.Tag = "4"
        '
        'Comb6_Combo
        '
        Me.Comb6_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb6_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb6_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb6_Combo.Location = New System.Drawing.Point(192, 232)
        Me.Comb6_Combo.Name = "Comb6_Combo"
        Me.Comb6_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb6_Combo.TabIndex = 7
        Me.Comb6_Combo.Tag = "5"
        '
        'Comb7_Combo
        '
        Me.Comb7_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb7_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb7_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb7_Combo.Location = New System.Drawing.Point(192, 264)
        Me.Comb7_Combo.Name = "Comb7_Combo"
        Me.Comb7_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb7_Combo.TabIndex = 8
        Me.Comb7_Combo.Tag = "6"
        '
        'Comb8_Combo
        '
        Me.Comb8_Combo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comb8_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb8_Combo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comb8_Combo.Location = New System.Drawing.Point(192, 296)
        Me.Comb8_Combo.Name = "Comb8_Combo"
        Me.Comb8_Combo.Size = New System.Drawing.Size(328, 22)
        Me.Comb8_Combo.TabIndex = 9
        Me.Comb8_Combo.Tag = "7"
        '
        'CombinationSet_List
        '
        Me.CombinationSet_List.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinationSet_List.ItemHeight = 14
        Me.CombinationSet_List.Location = New System.Drawing.Point(8, 8)
        Me.CombinationSet_List.Name = "CombinationSet_List"
        Me.CombinationSet_List.Size = New System.Drawing.Size(176, 312)
        Me.CombinationSet_List.TabIndex = 0
        '
        'Undo_Label
        '
        Me.Undo_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 326)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 10
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 326)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 12
        Me.UndoAll_Button.Text = "All"
        '
        'UndoSet_Button
        '
        Me.UndoSet_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UndoSet_Button.Location = New System.Drawing.Point(64, 326)
        Me.UndoSet_Button.Name = "UndoSet_Button"
        Me.UndoSet_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoSet_Button.TabIndex = 11
        Me.UndoSet_Button.Text = "Set"
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Apply_Button.Location = New System.Drawing.Point(454, 326)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 15
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(382, 326)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(310, 326)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        '
        'Expl_Label
        '
        Me.Expl_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Expl_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Expl_Label.Location = New System.Drawing.Point(192, 8)
        Me.Expl_Label.Name = "Expl_Label"
        Me.Expl_Label.Size = New System.Drawing.Size(328, 56)
        Me.Expl_Label.TabIndex = 1
        Me.Expl_Label.Text = "Combinations 0-383 will appear on the surface, 384-511 in the underworld and moon.  ie. encounter of Co" & _
            "mbination #400 on the surface will result in encounter of #16  (400-384=16)."
        Me.Expl_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CombSetTableEditor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Expl_Label)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoSet_Button)
        Me.Controls.Add(Me.CombinationSet_List)
        Me.Controls.Add(Me.Comb8_Combo)
        Me.Controls.Add(Me.Comb7_Combo)
        Me.Controls.Add(Me.Comb6_Combo)
        Me.Controls.Add(Me.Comb5_Combo)
        Me.Controls.Add(Me.Comb4_Combo)
        Me.Controls.Add(Me.Comb3_Combo)
        Me.Controls.Add(Me.Comb2_Combo)
        Me.Controls.Add(Me.Comb1_Combo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CombSetTableEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CombSetTableEditor"
        Me.ClientSize = New System.Drawing.Size(526, 356)
        Me.ResumeLayout(False)

    End Sub

End Class
