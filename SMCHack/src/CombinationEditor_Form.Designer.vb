Imports System.Drawing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class CombinationEditor_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents Combination_List As System.Windows.Forms.ListBox
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Friend WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents UndoCombination_Button As System.Windows.Forms.Button
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents General_Tab As System.Windows.Forms.TabPage
    Friend WithEvents Details_Tab As System.Windows.Forms.TabPage
    Friend WithEvents EnemySpec_OptionBox As OptionBox.OptionBox
    Friend WithEvents U0_Check As System.Windows.Forms.CheckBox
    Friend WithEvents U1_Check As System.Windows.Forms.CheckBox
    Friend WithEvents U2_Check As System.Windows.Forms.CheckBox
    Friend WithEvents BackAttack_Check As System.Windows.Forms.CheckBox
    Friend WithEvents BossDeath_Check As System.Windows.Forms.CheckBox
    Friend WithEvents U5_Check As System.Windows.Forms.CheckBox
    Friend WithEvents U6_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Egg_Check As System.Windows.Forms.CheckBox
    Friend WithEvents CombatSpec_OptionBox As OptionBox.OptionBox
    Friend WithEvents CantRun_Check As System.Windows.Forms.CheckBox
    Friend WithEvents NoGameOver_Check As System.Windows.Forms.CheckBox
    Friend WithEvents CharFight_Check As System.Windows.Forms.CheckBox
    Friend WithEvents AutoBattle_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Floating_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Transparent_Check As System.Windows.Forms.CheckBox
    Friend WithEvents BattleTheme_Label As System.Windows.Forms.Label
    Friend WithEvents Group1_Label As System.Windows.Forms.Label
    Friend WithEvents Group2_Label As System.Windows.Forms.Label
    Friend WithEvents Group3_Label As System.Windows.Forms.Label
    Friend WithEvents Group1_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Group2_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Group3_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Position_Label As System.Windows.Forms.Label
    Friend WithEvents Position_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Group1_Text As System.Windows.Forms.TextBox
    Friend WithEvents Group2_Text As System.Windows.Forms.TextBox
    Friend WithEvents Group3_Text As System.Windows.Forms.TextBox
    Friend WithEvents Combination_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Combination_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BattleTheme_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Byte7_Text As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Combination_TabControl = New System.Windows.Forms.TabControl
        Me.General_Tab = New System.Windows.Forms.TabPage
        Me.Position_Combo = New System.Windows.Forms.ComboBox
        Me.Position_Label = New System.Windows.Forms.Label
        Me.Group3_Combo = New System.Windows.Forms.ComboBox
        Me.Group2_Combo = New System.Windows.Forms.ComboBox
        Me.Group1_Combo = New System.Windows.Forms.ComboBox
        Me.Group3_Text = New System.Windows.Forms.TextBox
        Me.Group2_Text = New System.Windows.Forms.TextBox
        Me.Group1_Text = New System.Windows.Forms.TextBox
        Me.Group3_Label = New System.Windows.Forms.Label
        Me.Group2_Label = New System.Windows.Forms.Label
        Me.Group1_Label = New System.Windows.Forms.Label
        Me.Combination_PictureBox = New System.Windows.Forms.PictureBox
        Me.Details_Tab = New System.Windows.Forms.TabPage
        Me.BattleTheme_Combo = New System.Windows.Forms.ComboBox
        Me.BattleTheme_Label = New System.Windows.Forms.Label
        Me.CombatSpec_OptionBox = New OptionBox.OptionBox
        Me.Transparent_Check = New System.Windows.Forms.CheckBox
        Me.Floating_Check = New System.Windows.Forms.CheckBox
        Me.AutoBattle_Check = New System.Windows.Forms.CheckBox
        Me.CharFight_Check = New System.Windows.Forms.CheckBox
        Me.NoGameOver_Check = New System.Windows.Forms.CheckBox
        Me.CantRun_Check = New System.Windows.Forms.CheckBox
        Me.EnemySpec_OptionBox = New OptionBox.OptionBox
        Me.Egg_Check = New System.Windows.Forms.CheckBox
        Me.U6_Check = New System.Windows.Forms.CheckBox
        Me.U5_Check = New System.Windows.Forms.CheckBox
        Me.BossDeath_Check = New System.Windows.Forms.CheckBox
        Me.BackAttack_Check = New System.Windows.Forms.CheckBox
        Me.U2_Check = New System.Windows.Forms.CheckBox
        Me.U1_Check = New System.Windows.Forms.CheckBox
        Me.U0_Check = New System.Windows.Forms.CheckBox
        Me.Combination_List = New System.Windows.Forms.ListBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoCombination_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Byte7_Text = New System.Windows.Forms.TextBox
        Me.Combination_TabControl.SuspendLayout()
        Me.General_Tab.SuspendLayout()
        Me.Details_Tab.SuspendLayout()
        Me.CombatSpec_OptionBox.SuspendLayout()
        Me.EnemySpec_OptionBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Combination_TabControl
        '
        Me.Combination_TabControl.Controls.Add(Me.General_Tab)
        Me.Combination_TabControl.Controls.Add(Me.Details_Tab)
        Me.Combination_TabControl.Location = New System.Drawing.Point(344, 8)
        Me.Combination_TabControl.Name = "Combination_TabControl"
        Me.Combination_TabControl.SelectedIndex = 0
        Me.Combination_TabControl.Size = New System.Drawing.Size(360, 264)
        Me.Combination_TabControl.TabIndex = 1
        '
        'General_Tab
        '
        Me.General_Tab.Controls.Add(Me.Position_Combo)
        Me.General_Tab.Controls.Add(Me.Position_Label)
        Me.General_Tab.Controls.Add(Me.Group3_Combo)
        Me.General_Tab.Controls.Add(Me.Group2_Combo)
        Me.General_Tab.Controls.Add(Me.Group1_Combo)
        Me.General_Tab.Controls.Add(Me.Group3_Text)
        Me.General_Tab.Controls.Add(Me.Group2_Text)
        Me.General_Tab.Controls.Add(Me.Group1_Text)
        Me.General_Tab.Controls.Add(Me.Group3_Label)
        Me.General_Tab.Controls.Add(Me.Group2_Label)
        Me.General_Tab.Controls.Add(Me.Group1_Label)
        Me.General_Tab.Controls.Add(Me.Combination_PictureBox)
        Me.General_Tab.Location = New System.Drawing.Point(4, 22)
        Me.General_Tab.Name = "General_Tab"
        Me.General_Tab.Size = New System.Drawing.Size(352, 238)
        Me.General_Tab.TabIndex = 0
        Me.General_Tab.Text = "General"
        '
        'Position_Combo
        '
        Me.Position_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Position_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Position_Combo.Location = New System.Drawing.Point(264, 48)
        Me.Position_Combo.Name = "Position_Combo"
        Me.Position_Combo.Size = New System.Drawing.Size(80, 22)
        Me.Position_Combo.TabIndex = 10
        '
        'Position_Label
        '
        Me.Position_Label.Location = New System.Drawing.Point(264, 24)
        Me.Position_Label.Name = "Position_Label"
        Me.Position_Label.Size = New System.Drawing.Size(64, 20)
        Me.Position_Label.TabIndex = 9
        Me.Position_Label.Text = "Position"
        Me.Position_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Group3_Combo
        '
        Me.Group3_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Group3_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Group3_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group3_Combo.ItemHeight = 16
        Me.Group3_Combo.Location = New System.Drawing.Point(152, 208)
        Me.Group3_Combo.Name = "Group3_Combo"
        Me.Group3_Combo.Size = New System.Drawing.Size(136, 22)
        Me.Group3_Combo.TabIndex = 8
        Me.Group3_Combo.Tag = "2"
        '
        'Group2_Combo
        '
        Me.Group2_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Group2_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Group2_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group2_Combo.ItemHeight = 16
        Me.Group2_Combo.Location = New System.Drawing.Point(152, 184)
        Me.Group2_Combo.Name = "Group2_Combo"
        Me.Group2_Combo.Size = New System.Drawing.Size(136, 22)
        Me.Group2_Combo.TabIndex = 5
        Me.Group2_Combo.Tag = "1"
        '
        'Group1_Combo
        '
        Me.Group1_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Group1_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Group1_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group1_Combo.ItemHeight = 16
        Me.Group1_Combo.Location = New System.Drawing.Point(152, 160)
        Me.Group1_Combo.Name = "Group1_Combo"
        Me.Group1_Combo.Size = New System.Drawing.Size(136, 22)
        Me.Group1_Combo.TabIndex = 2
        Me.Group1_Combo.Tag = "0"
        '
        'Group3_Text
        '
        Me.Group3_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group3_Text.Location = New System.Drawing.Point(112, 208)
        Me.Group3_Text.MaxLength = 2
        Me.Group3_Text.Name = "Group3_Text"
        Me.Group3_Text.Size = New System.Drawing.Size(32, 20)
        Me.Group3_Text.TabIndex = 7
        Me.Group3_Text.Tag = "2"
        Me.Group3_Text.Text = ""
        '
        'Group2_Text
        '
        Me.Group2_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group2_Text.Location = New System.Drawing.Point(112, 184)
        Me.Group2_Text.MaxLength = 2
        Me.Group2_Text.Name = "Group2_Text"
        Me.Group2_Text.Size = New System.Drawing.Size(32, 20)
        Me.Group2_Text.TabIndex = 4
        Me.Group2_Text.Tag = "1"
        Me.Group2_Text.Text = ""
        '
        'Group1_Text
        '
        Me.Group1_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Group1_Text.Location = New System.Drawing.Point(112, 160)
        Me.Group1_Text.MaxLength = 2
        Me.Group1_Text.Name = "Group1_Text"
        Me.Group1_Text.Size = New System.Drawing.Size(32, 20)
        Me.Group1_Text.TabIndex = 1
        Me.Group1_Text.Tag = "0"
        Me.Group1_Text.Text = ""
        '
        'Group3_Label
        '
        Me.Group3_Label.Location = New System.Drawing.Point(8, 208)
        Me.Group3_Label.Name = "Group3_Label"
        Me.Group3_Label.TabIndex = 6
        Me.Group3_Label.Text = "Enemy Group #3"
        Me.Group3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Group2_Label
        '
        Me.Group2_Label.Location = New System.Drawing.Point(8, 184)
        Me.Group2_Label.Name = "Group2_Label"
        Me.Group2_Label.TabIndex = 3
        Me.Group2_Label.Text = "Enemy Group #2"
        Me.Group2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Group1_Label
        '
        Me.Group1_Label.Location = New System.Drawing.Point(8, 160)
        Me.Group1_Label.Name = "Group1_Label"
        Me.Group1_Label.TabIndex = 0
        Me.Group1_Label.Text = "Enemy Group #1"
        Me.Group1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combination_PictureBox
        '
        Me.Combination_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Combination_PictureBox.Location = New System.Drawing.Point(8, 8)
        Me.Combination_PictureBox.Name = "Combination_PictureBox"
        Me.Combination_PictureBox.Size = New System.Drawing.Size(245, 144)
        Me.Combination_PictureBox.TabIndex = 0
        Me.Combination_PictureBox.TabStop = False
        '
        'Details_Tab
        '
        Me.Details_Tab.Controls.Add(Me.Byte7_Text)
        Me.Details_Tab.Controls.Add(Me.Label1)
        Me.Details_Tab.Controls.Add(Me.BattleTheme_Combo)
        Me.Details_Tab.Controls.Add(Me.BattleTheme_Label)
        Me.Details_Tab.Controls.Add(Me.CombatSpec_OptionBox)
        Me.Details_Tab.Controls.Add(Me.EnemySpec_OptionBox)
        Me.Details_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Details_Tab.Name = "Details_Tab"
        Me.Details_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Details_Tab.TabIndex = 1
        Me.Details_Tab.Text = "Details"
        '
        'BattleTheme_Combo
        '
        Me.BattleTheme_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BattleTheme_Combo.Items.AddRange(New Object() {"Regular", "Boss", "Fiend", "No Change"})
        Me.BattleTheme_Combo.Location = New System.Drawing.Point(248, 88)
        Me.BattleTheme_Combo.Name = "BattleTheme_Combo"
        Me.BattleTheme_Combo.Size = New System.Drawing.Size(96, 21)
        Me.BattleTheme_Combo.TabIndex = 3
        '
        'BattleTheme_Label
        '
        Me.BattleTheme_Label.Location = New System.Drawing.Point(248, 64)
        Me.BattleTheme_Label.Name = "BattleTheme_Label"
        Me.BattleTheme_Label.TabIndex = 2
        Me.BattleTheme_Label.Text = "Battle Theme"
        Me.BattleTheme_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CombatSpec_OptionBox
        '
        Me.CombatSpec_OptionBox.Controls.Add(Me.Transparent_Check)
        Me.CombatSpec_OptionBox.Controls.Add(Me.Floating_Check)
        Me.CombatSpec_OptionBox.Controls.Add(Me.AutoBattle_Check)
        Me.CombatSpec_OptionBox.Controls.Add(Me.CharFight_Check)
        Me.CombatSpec_OptionBox.Controls.Add(Me.NoGameOver_Check)
        Me.CombatSpec_OptionBox.Controls.Add(Me.CantRun_Check)
        Me.CombatSpec_OptionBox.Location = New System.Drawing.Point(128, 8)
        Me.CombatSpec_OptionBox.Name = "CombatSpec_OptionBox"
        Me.CombatSpec_OptionBox.Size = New System.Drawing.Size(112, 216)
        Me.CombatSpec_OptionBox.TabIndex = 1
        Me.CombatSpec_OptionBox.TabStop = False
        Me.CombatSpec_OptionBox.Text = "Combat-Specific"
        '
        'Transparent_Check
        '
        Me.Transparent_Check.Location = New System.Drawing.Point(8, 184)
        Me.Transparent_Check.Name = "Transparent_Check"
        Me.Transparent_Check.Size = New System.Drawing.Size(96, 20)
        Me.Transparent_Check.TabIndex = 7
        Me.Transparent_Check.Tag = "7"
        Me.Transparent_Check.Text = "Transparent"
        '
        'Floating_Check
        '
        Me.Floating_Check.Location = New System.Drawing.Point(8, 160)
        Me.Floating_Check.Name = "Floating_Check"
        Me.Floating_Check.Size = New System.Drawing.Size(96, 20)
        Me.Floating_Check.TabIndex = 6
        Me.Floating_Check.Tag = "6"
        Me.Floating_Check.Text = "Floating"
        '
        'AutoBattle_Check
        '
        Me.AutoBattle_Check.Location = New System.Drawing.Point(8, 136)
        Me.AutoBattle_Check.Name = "AutoBattle_Check"
        Me.AutoBattle_Check.Size = New System.Drawing.Size(96, 20)
        Me.AutoBattle_Check.TabIndex = 5
        Me.AutoBattle_Check.Tag = "5"
        Me.AutoBattle_Check.Text = "Auto-Battle"
        '
        'CharFight_Check
        '
        Me.CharFight_Check.Location = New System.Drawing.Point(8, 112)
        Me.CharFight_Check.Name = "CharFight_Check"
        Me.CharFight_Check.Size = New System.Drawing.Size(96, 20)
        Me.CharFight_Check.TabIndex = 4
        Me.CharFight_Check.Tag = "4"
        Me.CharFight_Check.Text = "Char Fight"
        '
        'NoGameOver_Check
        '
        Me.NoGameOver_Check.Location = New System.Drawing.Point(8, 40)
        Me.NoGameOver_Check.Name = "NoGameOver_Check"
        Me.NoGameOver_Check.Size = New System.Drawing.Size(96, 20)
        Me.NoGameOver_Check.TabIndex = 1
        Me.NoGameOver_Check.Tag = "1"
        Me.NoGameOver_Check.Text = "No GameOver"
        '
        'CantRun_Check
        '
        Me.CantRun_Check.Location = New System.Drawing.Point(8, 16)
        Me.CantRun_Check.Name = "CantRun_Check"
        Me.CantRun_Check.Size = New System.Drawing.Size(96, 20)
        Me.CantRun_Check.TabIndex = 0
        Me.CantRun_Check.Tag = "0"
        Me.CantRun_Check.Text = "Can't Run"
        '
        'EnemySpec_OptionBox
        '
        Me.EnemySpec_OptionBox.Controls.Add(Me.Egg_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.U6_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.U5_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.BossDeath_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.BackAttack_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.U2_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.U1_Check)
        Me.EnemySpec_OptionBox.Controls.Add(Me.U0_Check)
        Me.EnemySpec_OptionBox.Location = New System.Drawing.Point(8, 8)
        Me.EnemySpec_OptionBox.Name = "EnemySpec_OptionBox"
        Me.EnemySpec_OptionBox.Size = New System.Drawing.Size(112, 216)
        Me.EnemySpec_OptionBox.TabIndex = 0
        Me.EnemySpec_OptionBox.TabStop = False
        Me.EnemySpec_OptionBox.Text = "Enemy-Specific"
        '
        'Egg_Check
        '
        Me.Egg_Check.Location = New System.Drawing.Point(8, 184)
        Me.Egg_Check.Name = "Egg_Check"
        Me.Egg_Check.Size = New System.Drawing.Size(96, 20)
        Me.Egg_Check.TabIndex = 7
        Me.Egg_Check.Tag = "7"
        Me.Egg_Check.Text = "Group1 Eggs"
        '
        'U6_Check
        '
        Me.U6_Check.Location = New System.Drawing.Point(8, 160)
        Me.U6_Check.Name = "U6_Check"
        Me.U6_Check.Size = New System.Drawing.Size(96, 20)
        Me.U6_Check.TabIndex = 6
        Me.U6_Check.Tag = "6"
        Me.U6_Check.Text = "Group2 Eggs"
        '
        'U5_Check
        '
        Me.U5_Check.Location = New System.Drawing.Point(8, 136)
        Me.U5_Check.Name = "U5_Check"
        Me.U5_Check.Size = New System.Drawing.Size(96, 20)
        Me.U5_Check.TabIndex = 5
        Me.U5_Check.Tag = "5"
        Me.U5_Check.Text = "Group3 Eggs"
        '
        'BossDeath_Check
        '
        Me.BossDeath_Check.Location = New System.Drawing.Point(8, 112)
        Me.BossDeath_Check.Name = "BossDeath_Check"
        Me.BossDeath_Check.Size = New System.Drawing.Size(96, 20)
        Me.BossDeath_Check.TabIndex = 4
        Me.BossDeath_Check.Tag = "4"
        Me.BossDeath_Check.Text = "Boss Death"
        '
        'BackAttack_Check
        '
        Me.BackAttack_Check.Location = New System.Drawing.Point(8, 88)
        Me.BackAttack_Check.Name = "BackAttack_Check"
        Me.BackAttack_Check.Size = New System.Drawing.Size(96, 20)
        Me.BackAttack_Check.TabIndex = 3
        Me.BackAttack_Check.Tag = "3"
        Me.BackAttack_Check.Text = "Back Attack"
        '
        'U2_Check
        '
        Me.U2_Check.Location = New System.Drawing.Point(8, 64)
        Me.U2_Check.Name = "U2_Check"
        Me.U2_Check.Size = New System.Drawing.Size(96, 20)
        Me.U2_Check.TabIndex = 2
        Me.U2_Check.Tag = "2"
        Me.U2_Check.Text = "?"
        '
        'U1_Check
        '
        Me.U1_Check.Location = New System.Drawing.Point(8, 40)
        Me.U1_Check.Name = "U1_Check"
        Me.U1_Check.Size = New System.Drawing.Size(96, 20)
        Me.U1_Check.TabIndex = 1
        Me.U1_Check.Tag = "1"
        Me.U1_Check.Text = "?"
        '
        'U0_Check
        '
        Me.U0_Check.Location = New System.Drawing.Point(8, 16)
        Me.U0_Check.Name = "U0_Check"
        Me.U0_Check.Size = New System.Drawing.Size(96, 20)
        Me.U0_Check.TabIndex = 0
        Me.U0_Check.Tag = "0"
        Me.U0_Check.Text = "?"
        '
        'Combination_List
        '
        Me.Combination_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combination_List.ItemHeight = 14
        Me.Combination_List.Location = New System.Drawing.Point(8, 8)
        Me.Combination_List.Name = "Combination_List"
        Me.Combination_List.Size = New System.Drawing.Size(328, 256)
        Me.Combination_List.TabIndex = 0
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 280)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 2
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 280)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 4
        Me.UndoAll_Button.Text = "All"
        '
        'UndoCombination_Button
        '
        Me.UndoCombination_Button.Location = New System.Drawing.Point(64, 280)
        Me.UndoCombination_Button.Name = "UndoCombination_Button"
        Me.UndoCombination_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoCombination_Button.TabIndex = 3
        Me.UndoCombination_Button.Text = "Comb."
        '
        'Apply_Button
        '
        Me.Apply_Button.Location = New System.Drawing.Point(640, 280)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 7
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(568, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(496, 280)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(248, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Byte 7"
        '
        'Byte7_Text
        '
        Me.Byte7_Text.Location = New System.Drawing.Point(248, 144)
        Me.Byte7_Text.Name = "Byte7_Text"
        Me.Byte7_Text.Size = New System.Drawing.Size(64, 20)
        Me.Byte7_Text.TabIndex = 5
        Me.Byte7_Text.Text = ""
        '
        'CombinationEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoCombination_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Combination_List)
        Me.Controls.Add(Me.Combination_TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "CombinationEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combination Editor"
        Me.ClientSize = New System.Drawing.Size(710, 308)
        Me.Combination_TabControl.ResumeLayout(False)
        Me.General_Tab.ResumeLayout(False)
        Me.Details_Tab.ResumeLayout(False)
        Me.CombatSpec_OptionBox.ResumeLayout(False)
        Me.EnemySpec_OptionBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
