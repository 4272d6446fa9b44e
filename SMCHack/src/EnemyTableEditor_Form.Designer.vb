<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnemyTableEditor_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EnemyTable_TabControl = New System.Windows.Forms.TabControl
        Me.CombatAbilities_Tab = New System.Windows.Forms.TabPage
        Me.CombatAbilitiesExpl_Label = New System.Windows.Forms.Label
        Me.Percentage_Text = New System.Windows.Forms.TextBox
        Me.Base_Text = New System.Windows.Forms.TextBox
        Me.Multiplier_Text = New System.Windows.Forms.TextBox
        Me.Percentage_Label = New System.Windows.Forms.Label
        Me.Base_Label = New System.Windows.Forms.Label
        Me.Multiplier_Label = New System.Windows.Forms.Label
        Me.CombatAbilities_List = New System.Windows.Forms.ListBox
        Me.SpeedRange_Tab = New System.Windows.Forms.TabPage
        Me.UpperLimit_Text = New System.Windows.Forms.TextBox
        Me.LowerLimit_Text = New System.Windows.Forms.TextBox
        Me.UpperLimit_Label = New System.Windows.Forms.Label
        Me.LowerLimit_Label = New System.Windows.Forms.Label
        Me.SpeedRange_List = New System.Windows.Forms.ListBox
        Me.ItemsDropped_Tab = New System.Windows.Forms.TabPage
        Me.Item4_Label = New System.Windows.Forms.Label
        Me.Item3_Label = New System.Windows.Forms.Label
        Me.Item2_Label = New System.Windows.Forms.Label
        Me.Item1_Label = New System.Windows.Forms.Label
        Me.ItemsDropped_Label = New System.Windows.Forms.Label
        Me.Item4_Combo = New System.Windows.Forms.ComboBox
        Me.Item3_Combo = New System.Windows.Forms.ComboBox
        Me.Item2_Combo = New System.Windows.Forms.ComboBox
        Me.Item1_Combo = New System.Windows.Forms.ComboBox
        Me.ItemsDropped_List = New System.Windows.Forms.ListBox
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoEntry_Button = New System.Windows.Forms.Button
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.UndoTable_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.EnemyTable_TabControl.SuspendLayout()
        Me.CombatAbilities_Tab.SuspendLayout()
        Me.SpeedRange_Tab.SuspendLayout()
        Me.ItemsDropped_Tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnemyTable_TabControl
        '
        Me.EnemyTable_TabControl.Controls.Add(Me.CombatAbilities_Tab)
        Me.EnemyTable_TabControl.Controls.Add(Me.SpeedRange_Tab)
        Me.EnemyTable_TabControl.Controls.Add(Me.ItemsDropped_Tab)
        Me.EnemyTable_TabControl.Location = New System.Drawing.Point(8, 8)
        Me.EnemyTable_TabControl.Name = "EnemyTable_TabControl"
        Me.EnemyTable_TabControl.SelectedIndex = 0
        Me.EnemyTable_TabControl.Size = New System.Drawing.Size(440, 264)
        Me.EnemyTable_TabControl.TabIndex = 11
        '
        'CombatAbilities_Tab
        '
        Me.CombatAbilities_Tab.Controls.Add(Me.CombatAbilitiesExpl_Label)
        Me.CombatAbilities_Tab.Controls.Add(Me.Percentage_Text)
        Me.CombatAbilities_Tab.Controls.Add(Me.Base_Text)
        Me.CombatAbilities_Tab.Controls.Add(Me.Multiplier_Text)
        Me.CombatAbilities_Tab.Controls.Add(Me.Percentage_Label)
        Me.CombatAbilities_Tab.Controls.Add(Me.Base_Label)
        Me.CombatAbilities_Tab.Controls.Add(Me.Multiplier_Label)
        Me.CombatAbilities_Tab.Controls.Add(Me.CombatAbilities_List)
        Me.CombatAbilities_Tab.Location = New System.Drawing.Point(4, 22)
        Me.CombatAbilities_Tab.Name = "CombatAbilities_Tab"
        Me.CombatAbilities_Tab.Size = New System.Drawing.Size(432, 238)
        Me.CombatAbilities_Tab.TabIndex = 1
        Me.CombatAbilities_Tab.Text = "Combat Abilities"
        '
        'CombatAbilitiesExpl_Label
        '
        Me.CombatAbilitiesExpl_Label.Location = New System.Drawing.Point(176, 160)
        Me.CombatAbilitiesExpl_Label.Name = "CombatAbilitiesExpl_Label"
        Me.CombatAbilitiesExpl_Label.Size = New System.Drawing.Size(248, 72)
        Me.CombatAbilitiesExpl_Label.TabIndex = 7
        Me.CombatAbilitiesExpl_Label.Text = "Note:  Combat Ability Indexes from 0 to 95 are usually used with Attack, 96 to 15" & _
            "9 with Defense, and 160 to 223 with Magic Defense. A few exceptions, like Slimes" & _
            ", does not respect this rule of thumb."
        '
        'Percentage_Text
        '
        Me.Percentage_Text.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percentage_Text.Location = New System.Drawing.Point(256, 96)
        Me.Percentage_Text.MaxLength = 5
        Me.Percentage_Text.Name = "Percentage_Text"
        Me.Percentage_Text.Size = New System.Drawing.Size(64, 20)
        Me.Percentage_Text.TabIndex = 6
        Me.Percentage_Text.Text = ""
        '
        'Base_Text
        '
        Me.Base_Text.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Base_Text.Location = New System.Drawing.Point(256, 56)
        Me.Base_Text.MaxLength = 5
        Me.Base_Text.Name = "Base_Text"
        Me.Base_Text.Size = New System.Drawing.Size(64, 20)
        Me.Base_Text.TabIndex = 5
        Me.Base_Text.Text = ""
        '
        'Multiplier_Text
        '
        Me.Multiplier_Text.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Multiplier_Text.Location = New System.Drawing.Point(256, 16)
        Me.Multiplier_Text.MaxLength = 5
        Me.Multiplier_Text.Name = "Multiplier_Text"
        Me.Multiplier_Text.Size = New System.Drawing.Size(64, 20)
        Me.Multiplier_Text.TabIndex = 4
        Me.Multiplier_Text.Text = ""
        '
        'Percentage_Label
        '
        Me.Percentage_Label.Location = New System.Drawing.Point(192, 96)
        Me.Percentage_Label.Name = "Percentage_Label"
        Me.Percentage_Label.Size = New System.Drawing.Size(64, 20)
        Me.Percentage_Label.TabIndex = 3
        Me.Percentage_Label.Text = "Percentage"
        Me.Percentage_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Base_Label
        '
        Me.Base_Label.Location = New System.Drawing.Point(192, 56)
        Me.Base_Label.Name = "Base_Label"
        Me.Base_Label.Size = New System.Drawing.Size(64, 20)
        Me.Base_Label.TabIndex = 2
        Me.Base_Label.Text = "Base"
        Me.Base_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Multiplier_Label
        '
        Me.Multiplier_Label.Location = New System.Drawing.Point(192, 16)
        Me.Multiplier_Label.Name = "Multiplier_Label"
        Me.Multiplier_Label.Size = New System.Drawing.Size(64, 20)
        Me.Multiplier_Label.TabIndex = 1
        Me.Multiplier_Label.Text = "Multiplier"
        Me.Multiplier_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CombatAbilities_List
        '
        Me.CombatAbilities_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombatAbilities_List.ItemHeight = 14
        Me.CombatAbilities_List.Location = New System.Drawing.Point(8, 8)
        Me.CombatAbilities_List.Name = "CombatAbilities_List"
        Me.CombatAbilities_List.Size = New System.Drawing.Size(160, 228)
        Me.CombatAbilities_List.TabIndex = 0
        '
        'SpeedRange_Tab
        '
        Me.SpeedRange_Tab.Controls.Add(Me.UpperLimit_Text)
        Me.SpeedRange_Tab.Controls.Add(Me.LowerLimit_Text)
        Me.SpeedRange_Tab.Controls.Add(Me.UpperLimit_Label)
        Me.SpeedRange_Tab.Controls.Add(Me.LowerLimit_Label)
        Me.SpeedRange_Tab.Controls.Add(Me.SpeedRange_List)
        Me.SpeedRange_Tab.Location = New System.Drawing.Point(4, 22)
        Me.SpeedRange_Tab.Name = "SpeedRange_Tab"
        Me.SpeedRange_Tab.Size = New System.Drawing.Size(432, 238)
        Me.SpeedRange_Tab.TabIndex = 2
        Me.SpeedRange_Tab.Text = "Speed Range"
        '
        'UpperLimit_Text
        '
        Me.UpperLimit_Text.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpperLimit_Text.Location = New System.Drawing.Point(256, 56)
        Me.UpperLimit_Text.MaxLength = 5
        Me.UpperLimit_Text.Name = "UpperLimit_Text"
        Me.UpperLimit_Text.Size = New System.Drawing.Size(64, 20)
        Me.UpperLimit_Text.TabIndex = 5
        Me.UpperLimit_Text.Tag = "1"
        Me.UpperLimit_Text.Text = ""
        '
        'LowerLimit_Text
        '
        Me.LowerLimit_Text.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LowerLimit_Text.Location = New System.Drawing.Point(256, 16)
        Me.LowerLimit_Text.MaxLength = 5
        Me.LowerLimit_Text.Name = "LowerLimit_Text"
        Me.LowerLimit_Text.Size = New System.Drawing.Size(64, 20)
        Me.LowerLimit_Text.TabIndex = 4
        Me.LowerLimit_Text.Tag = "0"
        Me.LowerLimit_Text.Text = ""
        '
        'UpperLimit_Label
        '
        Me.UpperLimit_Label.Location = New System.Drawing.Point(160, 56)
        Me.UpperLimit_Label.Name = "UpperLimit_Label"
        Me.UpperLimit_Label.Size = New System.Drawing.Size(96, 20)
        Me.UpperLimit_Label.TabIndex = 3
        Me.UpperLimit_Label.Text = "Upper Limit"
        Me.UpperLimit_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LowerLimit_Label
        '
        Me.LowerLimit_Label.Location = New System.Drawing.Point(160, 16)
        Me.LowerLimit_Label.Name = "LowerLimit_Label"
        Me.LowerLimit_Label.Size = New System.Drawing.Size(96, 20)
        Me.LowerLimit_Label.TabIndex = 2
        Me.LowerLimit_Label.Text = "Lower Limit"
        Me.LowerLimit_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SpeedRange_List
        '
        Me.SpeedRange_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedRange_List.ItemHeight = 14
        Me.SpeedRange_List.Location = New System.Drawing.Point(8, 8)
        Me.SpeedRange_List.Name = "SpeedRange_List"
        Me.SpeedRange_List.Size = New System.Drawing.Size(128, 228)
        Me.SpeedRange_List.TabIndex = 0
        '
        'ItemsDropped_Tab
        '
        Me.ItemsDropped_Tab.Controls.Add(Me.Item4_Label)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item3_Label)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item2_Label)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item1_Label)
        Me.ItemsDropped_Tab.Controls.Add(Me.ItemsDropped_Label)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item4_Combo)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item3_Combo)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item2_Combo)
        Me.ItemsDropped_Tab.Controls.Add(Me.Item1_Combo)
        Me.ItemsDropped_Tab.Controls.Add(Me.ItemsDropped_List)
        Me.ItemsDropped_Tab.Location = New System.Drawing.Point(4, 22)
        Me.ItemsDropped_Tab.Name = "ItemsDropped_Tab"
        Me.ItemsDropped_Tab.Size = New System.Drawing.Size(432, 238)
        Me.ItemsDropped_Tab.TabIndex = 0
        Me.ItemsDropped_Tab.Text = "Items Dropped"
        '
        'Item4_Label
        '
        Me.Item4_Label.Location = New System.Drawing.Point(272, 192)
        Me.Item4_Label.Name = "Item4_Label"
        Me.Item4_Label.Size = New System.Drawing.Size(144, 16)
        Me.Item4_Label.TabIndex = 9
        Me.Item4_Label.Text = "Freq. 4 / 256"
        Me.Item4_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Item3_Label
        '
        Me.Item3_Label.Location = New System.Drawing.Point(272, 144)
        Me.Item3_Label.Name = "Item3_Label"
        Me.Item3_Label.Size = New System.Drawing.Size(144, 16)
        Me.Item3_Label.TabIndex = 8
        Me.Item3_Label.Text = "Freq. 44 / 256"
        Me.Item3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Item2_Label
        '
        Me.Item2_Label.Location = New System.Drawing.Point(272, 96)
        Me.Item2_Label.Name = "Item2_Label"
        Me.Item2_Label.Size = New System.Drawing.Size(144, 16)
        Me.Item2_Label.TabIndex = 7
        Me.Item2_Label.Text = "Freq. 80 / 256"
        Me.Item2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Item1_Label
        '
        Me.Item1_Label.Location = New System.Drawing.Point(272, 48)
        Me.Item1_Label.Name = "Item1_Label"
        Me.Item1_Label.Size = New System.Drawing.Size(144, 16)
        Me.Item1_Label.TabIndex = 6
        Me.Item1_Label.Text = "Freq. 128 / 256"
        Me.Item1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ItemsDropped_Label
        '
        Me.ItemsDropped_Label.Location = New System.Drawing.Point(272, 16)
        Me.ItemsDropped_Label.Name = "ItemsDropped_Label"
        Me.ItemsDropped_Label.Size = New System.Drawing.Size(128, 23)
        Me.ItemsDropped_Label.TabIndex = 5
        Me.ItemsDropped_Label.Text = "Items Dropped"
        Me.ItemsDropped_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Item4_Combo
        '
        Me.Item4_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Item4_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Item4_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item4_Combo.ItemHeight = 16
        Me.Item4_Combo.Location = New System.Drawing.Point(272, 208)
        Me.Item4_Combo.Name = "Item4_Combo"
        Me.Item4_Combo.Size = New System.Drawing.Size(144, 22)
        Me.Item4_Combo.TabIndex = 4
        Me.Item4_Combo.Tag = "3"
        '
        'Item3_Combo
        '
        Me.Item3_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Item3_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Item3_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item3_Combo.ItemHeight = 16
        Me.Item3_Combo.Location = New System.Drawing.Point(272, 160)
        Me.Item3_Combo.Name = "Item3_Combo"
        Me.Item3_Combo.Size = New System.Drawing.Size(144, 22)
        Me.Item3_Combo.TabIndex = 3
        Me.Item3_Combo.Tag = "2"
        '
        'Item2_Combo
        '
        Me.Item2_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Item2_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Item2_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item2_Combo.ItemHeight = 16
        Me.Item2_Combo.Location = New System.Drawing.Point(272, 112)
        Me.Item2_Combo.Name = "Item2_Combo"
        Me.Item2_Combo.Size = New System.Drawing.Size(144, 22)
        Me.Item2_Combo.TabIndex = 2
        Me.Item2_Combo.Tag = "1"
        '
        'Item1_Combo
        '
        Me.Item1_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Item1_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Item1_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item1_Combo.ItemHeight = 16
        Me.Item1_Combo.Location = New System.Drawing.Point(272, 64)
        Me.Item1_Combo.Name = "Item1_Combo"
        Me.Item1_Combo.Size = New System.Drawing.Size(144, 22)
        Me.Item1_Combo.TabIndex = 1
        Me.Item1_Combo.Tag = "0"
        '
        'ItemsDropped_List
        '
        Me.ItemsDropped_List.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ItemsDropped_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemsDropped_List.ItemHeight = 32
        Me.ItemsDropped_List.Location = New System.Drawing.Point(8, 8)
        Me.ItemsDropped_List.Name = "ItemsDropped_List"
        Me.ItemsDropped_List.Size = New System.Drawing.Size(256, 228)
        Me.ItemsDropped_List.TabIndex = 0
        '
        'Apply_Button
        '
        Me.Apply_Button.Location = New System.Drawing.Point(384, 280)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 15
        Me.Apply_Button.Text = "Apply"
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Location = New System.Drawing.Point(160, 280)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 14
        Me.UndoAll_Button.Text = "All"
        '
        'UndoEntry_Button
        '
        Me.UndoEntry_Button.Location = New System.Drawing.Point(64, 280)
        Me.UndoEntry_Button.Name = "UndoEntry_Button"
        Me.UndoEntry_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoEntry_Button.TabIndex = 17
        Me.UndoEntry_Button.Text = "Entry"
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 280)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 18
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UndoTable_Button
        '
        Me.UndoTable_Button.Location = New System.Drawing.Point(112, 280)
        Me.UndoTable_Button.Name = "UndoTable_Button"
        Me.UndoTable_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoTable_Button.TabIndex = 16
        Me.UndoTable_Button.Text = "Table"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(240, 280)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(312, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 12
        Me.Cancel_Button.Text = "Cancel"
        '
        'EnemyTableEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.EnemyTable_TabControl)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoEntry_Button)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoTable_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "EnemyTableEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enemy Table Editor"
        Me.ClientSize = New System.Drawing.Size(454, 308)
        Me.EnemyTable_TabControl.ResumeLayout(False)
        Me.CombatAbilities_Tab.ResumeLayout(False)
        Me.SpeedRange_Tab.ResumeLayout(False)
        Me.ItemsDropped_Tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents UndoEntry_Button As System.Windows.Forms.Button
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Friend WithEvents UndoTable_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ItemsDropped_Tab As System.Windows.Forms.TabPage
    Friend WithEvents ItemsDropped_List As System.Windows.Forms.ListBox
    Friend WithEvents ItemsDropped_Label As System.Windows.Forms.Label
    Friend WithEvents Item4_Label As System.Windows.Forms.Label
    Friend WithEvents Item3_Label As System.Windows.Forms.Label
    Friend WithEvents Item2_Label As System.Windows.Forms.Label
    Friend WithEvents Item1_Label As System.Windows.Forms.Label
    Friend WithEvents Item4_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Item3_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Item2_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Item1_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents EnemyTable_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents CombatAbilities_Tab As System.Windows.Forms.TabPage
    Friend WithEvents CombatAbilities_List As System.Windows.Forms.ListBox
    Friend WithEvents Percentage_Text As System.Windows.Forms.TextBox
    Friend WithEvents Base_Text As System.Windows.Forms.TextBox
    Friend WithEvents Multiplier_Text As System.Windows.Forms.TextBox
    Friend WithEvents Percentage_Label As System.Windows.Forms.Label
    Friend WithEvents Base_Label As System.Windows.Forms.Label
    Friend WithEvents Multiplier_Label As System.Windows.Forms.Label
    Friend WithEvents CombatAbilitiesExpl_Label As System.Windows.Forms.Label
    Friend WithEvents SpeedRange_Tab As System.Windows.Forms.TabPage
    Friend WithEvents SpeedRange_List As System.Windows.Forms.ListBox
    Friend WithEvents LowerLimit_Label As System.Windows.Forms.Label
    Friend WithEvents UpperLimit_Label As System.Windows.Forms.Label
    Friend WithEvents LowerLimit_Text As System.Windows.Forms.TextBox
    Friend WithEvents UpperLimit_Text As System.Windows.Forms.TextBox
End Class
