Partial Class SpellEditor_Form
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoSpell_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Name_Text = New System.Windows.Forms.TextBox
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Spell_Tab = New System.Windows.Forms.TabControl
        Me.Spec_Tab = New System.Windows.Forms.TabPage
        Me.MPCost_Text = New System.Windows.Forms.TextBox
        Me.MPCost_Label = New System.Windows.Forms.Label
        Me.CastingTime_Label = New System.Windows.Forms.Label
        Me.CastingTime_Text = New System.Windows.Forms.TextBox
        Me.ElemStatusNote_Label = New System.Windows.Forms.Label
        Me.Byte1Expl_Label = New System.Windows.Forms.Label
        Me.Byte1_Text = New System.Windows.Forms.TextBox
        Me.Byte1_Label = New System.Windows.Forms.Label
        Me.Code_Combo = New System.Windows.Forms.ComboBox
        Me.Effect_Combo = New System.Windows.Forms.ComboBox
        Me.Code_Label = New System.Windows.Forms.Label
        Me.Effect_Label = New System.Windows.Forms.Label
        Me.Effect_Tab = New System.Windows.Forms.TabPage
        Me.Byte2_Text = New System.Windows.Forms.TextBox
        Me.HitAnim_Check = New System.Windows.Forms.CheckBox
        Me.MachineRes_Check = New System.Windows.Forms.CheckBox
        Me.Byte2_Label = New System.Windows.Forms.Label
        Me.IgnoreWalls_Check = New System.Windows.Forms.CheckBox
        Me.Target_OptionBox = New OptionBox.OptionBox
        Me.Target7_Check = New System.Windows.Forms.RadioButton
        Me.Target6_Check = New System.Windows.Forms.RadioButton
        Me.Target5_Check = New System.Windows.Forms.RadioButton
        Me.Target4_Check = New System.Windows.Forms.RadioButton
        Me.Target3_Check = New System.Windows.Forms.RadioButton
        Me.Target2_Check = New System.Windows.Forms.RadioButton
        Me.Target1_Check = New System.Windows.Forms.RadioButton
        Me.Target0_Check = New System.Windows.Forms.RadioButton
        Me.Visual_Tab = New System.Windows.Forms.TabPage
        Me.SpellPalette_Combo = New System.Windows.Forms.ComboBox
        Me.VisualData_Label = New System.Windows.Forms.Label
        Me.VisualData3_Text = New System.Windows.Forms.TextBox
        Me.VisualData2_Text = New System.Windows.Forms.TextBox
        Me.VisualData1_Text = New System.Windows.Forms.TextBox
        Me.SpellPalette_PictureBox = New System.Windows.Forms.PictureBox
        Me.SpellPalette_Label = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Spell_List = New System.Windows.Forms.ListBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.Name_PictureBox = New System.Windows.Forms.PictureBox
        Me.Spell_Tab.SuspendLayout()
        Me.Spec_Tab.SuspendLayout()
        Me.Effect_Tab.SuspendLayout()
        Me.Target_OptionBox.SuspendLayout()
        Me.Visual_Tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 344)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 18
        Me.UndoAll_Button.Text = "All"
        '
        'UndoSpell_Button
        '
        Me.UndoSpell_Button.Location = New System.Drawing.Point(64, 344)
        Me.UndoSpell_Button.Name = "UndoSpell_Button"
        Me.UndoSpell_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoSpell_Button.TabIndex = 17
        Me.UndoSpell_Button.Text = "Spell"
        '
        'Apply_Button
        '
        Me.Apply_Button.Location = New System.Drawing.Point(456, 344)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 16
        Me.Apply_Button.Text = "Apply"
        '
        'Name_Text
        '
        Me.Name_Text.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name_Text.Location = New System.Drawing.Point(160, 8)
        Me.Name_Text.MaxLength = 10
        Me.Name_Text.Name = "Name_Text"
        Me.Name_Text.Size = New System.Drawing.Size(360, 26)
        Me.Name_Text.TabIndex = 10
        Me.Name_Text.Text = ""
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(384, 344)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Cancel"
        '
        'Spell_Tab
        '
        Me.Spell_Tab.Controls.Add(Me.Spec_Tab)
        Me.Spell_Tab.Controls.Add(Me.Effect_Tab)
        Me.Spell_Tab.Controls.Add(Me.Visual_Tab)
        Me.Spell_Tab.Location = New System.Drawing.Point(160, 72)
        Me.Spell_Tab.Multiline = True
        Me.Spell_Tab.Name = "Spell_Tab"
        Me.Spell_Tab.SelectedIndex = 0
        Me.Spell_Tab.Size = New System.Drawing.Size(360, 264)
        Me.Spell_Tab.TabIndex = 13
        '
        'Spec_Tab
        '
        Me.Spec_Tab.Controls.Add(Me.MPCost_Text)
        Me.Spec_Tab.Controls.Add(Me.MPCost_Label)
        Me.Spec_Tab.Controls.Add(Me.CastingTime_Label)
        Me.Spec_Tab.Controls.Add(Me.CastingTime_Text)
        Me.Spec_Tab.Controls.Add(Me.ElemStatusNote_Label)
        Me.Spec_Tab.Controls.Add(Me.Byte1Expl_Label)
        Me.Spec_Tab.Controls.Add(Me.Byte1_Text)
        Me.Spec_Tab.Controls.Add(Me.Byte1_Label)
        Me.Spec_Tab.Controls.Add(Me.Code_Combo)
        Me.Spec_Tab.Controls.Add(Me.Effect_Combo)
        Me.Spec_Tab.Controls.Add(Me.Code_Label)
        Me.Spec_Tab.Controls.Add(Me.Effect_Label)
        Me.Spec_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Spec_Tab.Name = "Spec_Tab"
        Me.Spec_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Spec_Tab.TabIndex = 0
        Me.Spec_Tab.Text = "Spell-Specific"
        '
        'MPCost_Text
        '
        Me.MPCost_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPCost_Text.Location = New System.Drawing.Point(128, 48)
        Me.MPCost_Text.MaxLength = 4
        Me.MPCost_Text.Name = "MPCost_Text"
        Me.MPCost_Text.Size = New System.Drawing.Size(96, 20)
        Me.MPCost_Text.TabIndex = 19
        Me.MPCost_Text.Text = ""
        '
        'MPCost_Label
        '
        Me.MPCost_Label.Location = New System.Drawing.Point(32, 48)
        Me.MPCost_Label.Name = "MPCost_Label"
        Me.MPCost_Label.Size = New System.Drawing.Size(96, 20)
        Me.MPCost_Label.TabIndex = 18
        Me.MPCost_Label.Text = "MP Cost"
        Me.MPCost_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CastingTime_Label
        '
        Me.CastingTime_Label.Location = New System.Drawing.Point(32, 16)
        Me.CastingTime_Label.Name = "CastingTime_Label"
        Me.CastingTime_Label.Size = New System.Drawing.Size(96, 20)
        Me.CastingTime_Label.TabIndex = 17
        Me.CastingTime_Label.Text = "Casting Time"
        Me.CastingTime_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CastingTime_Text
        '
        Me.CastingTime_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CastingTime_Text.Location = New System.Drawing.Point(128, 16)
        Me.CastingTime_Text.MaxLength = 4
        Me.CastingTime_Text.Name = "CastingTime_Text"
        Me.CastingTime_Text.Size = New System.Drawing.Size(96, 20)
        Me.CastingTime_Text.TabIndex = 16
        Me.CastingTime_Text.Text = ""
        '
        'ElemStatusNote_Label
        '
        Me.ElemStatusNote_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElemStatusNote_Label.Location = New System.Drawing.Point(32, 184)
        Me.ElemStatusNote_Label.Name = "ElemStatusNote_Label"
        Me.ElemStatusNote_Label.Size = New System.Drawing.Size(288, 16)
        Me.ElemStatusNote_Label.TabIndex = 15
        Me.ElemStatusNote_Label.Text = "Note: Elem/Status Codes work for most effects, not *all* of them."
        '
        'Byte1Expl_Label
        '
        Me.Byte1Expl_Label.Location = New System.Drawing.Point(224, 208)
        Me.Byte1Expl_Label.Name = "Byte1Expl_Label"
        Me.Byte1Expl_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte1Expl_Label.TabIndex = 14
        Me.Byte1Expl_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Byte1_Text
        '
        Me.Byte1_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Byte1_Text.Location = New System.Drawing.Point(128, 208)
        Me.Byte1_Text.MaxLength = 4
        Me.Byte1_Text.Name = "Byte1_Text"
        Me.Byte1_Text.Size = New System.Drawing.Size(96, 20)
        Me.Byte1_Text.TabIndex = 13
        Me.Byte1_Text.Text = ""
        '
        'Byte1_Label
        '
        Me.Byte1_Label.Location = New System.Drawing.Point(32, 208)
        Me.Byte1_Label.Name = "Byte1_Label"
        Me.Byte1_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte1_Label.TabIndex = 12
        Me.Byte1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Code_Combo
        '
        Me.Code_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Code_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Code_Combo.Items.AddRange(New Object() {"00: None", "01: Fire", "02: Ice", "03: Lightning", "04: Darkness", "05: Sacred", "06: Air", "07: Drain", "08: Causes D", "09: Causes Petrify", "10: Causes Berserk", "11: Causes Charm", "12: Causes Sleep", "13: Causes Hold", "14: Causes Float", "15: Causes Curse", "16: Causes Poison", "17: Causes Blind", "18: Causes Mute", "19: Causes Piggy", "20: Causes Tiny", "21: Causes Toad", "22: Causes Stone", "23: Causes Swoon", "24: Heals All Status", "25: Heals Berserk / Charm / Sleep", "26: Heals Swoon", "27: Heals Stone", "28: Heals Frog", "29: Heals Tiny", "30: Heals Piggy", "31: Heals Silence", "32: Heals Blind", "33: Heals Poison", "34: Heals Curse", "35: Heals Float", "36: Heals Hold", "37: Heals Sleep", "38: Heals Charm", "39: Heals Berserk", "40: Heals Petrify", "41: Heals D", "42: ?", "43: ?", "44: ?", "45: ?", "46: ?", "47: ?", "48: ?", "49: ?", "50: Wall + Blink2", "51: ?", "52: ?", "53: ?", "54: ?", "55: ?", "56: ?"})
        Me.Code_Combo.Location = New System.Drawing.Point(32, 160)
        Me.Code_Combo.Name = "Code_Combo"
        Me.Code_Combo.Size = New System.Drawing.Size(288, 22)
        Me.Code_Combo.TabIndex = 11
        '
        'Effect_Combo
        '
        Me.Effect_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Effect_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Effect_Combo.Items.AddRange(New Object() {"000: Base X DMG", "001: Base X DMG + HP Leak", "002: Cure", "003: Weaken", "004: Drain HP", "005: Drain MP", "006: Various Status (Not all Enemies)", "007: Move-Preventing Status", "008: Image", "009: Wall", "010: Life", "011: Heal", "012: Form-Changing Status", "013: Protect", "014: Shell", "015: Speed", "016: Dispel", "017: Stop", "018: Peep", "019: Escape", "020: DMG based on Caster's HP", "021: MP Restore", "022: HP/MP Restore", "023: DMG + Poison", "024: DMG + Various Status (Not all Enemies)", "025: DMG + Move-Preventing Status", "026: (Sylph)", "027: (Odin)", "028: ?", "029: Count", "030: DMG is fraction of target's Max HP", "031: Slow Petrify", "032: (Gaze)", "033: (Bluster)", "034: (Slap)", "035: (Blast)", "036: (Hug)", "037: Sacrifice", "038: (Reaction)", "039: Restore 1/10 of target's HP", "040: Various Status (all Enemies)", "041: Summon an enemy", "042: Remove various good status", "043: Attack based on Att-Base", "044: Restore 1/3 Target's HP", "045: Nothing (Can counterattack)", "046: Increment Invincibility Counter", "047: Decrement Invincibility Counter", "048: Revive Monster", "049: User dies, next comes in", "050: End of battle", "051: (Search)", "052: Remove Egg Status", "053: ?", "126: Audiovisual Effect", "127: Nothing"})
        Me.Effect_Combo.Location = New System.Drawing.Point(32, 104)
        Me.Effect_Combo.Name = "Effect_Combo"
        Me.Effect_Combo.Size = New System.Drawing.Size(288, 22)
        Me.Effect_Combo.TabIndex = 10
        '
        'Code_Label
        '
        Me.Code_Label.Location = New System.Drawing.Point(32, 136)
        Me.Code_Label.Name = "Code_Label"
        Me.Code_Label.Size = New System.Drawing.Size(96, 21)
        Me.Code_Label.TabIndex = 9
        Me.Code_Label.Text = "Elem/Status Code"
        Me.Code_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Effect_Label
        '
        Me.Effect_Label.Location = New System.Drawing.Point(32, 80)
        Me.Effect_Label.Name = "Effect_Label"
        Me.Effect_Label.Size = New System.Drawing.Size(96, 21)
        Me.Effect_Label.TabIndex = 8
        Me.Effect_Label.Text = "Effect"
        Me.Effect_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Effect_Tab
        '
        Me.Effect_Tab.Controls.Add(Me.Byte2_Text)
        Me.Effect_Tab.Controls.Add(Me.HitAnim_Check)
        Me.Effect_Tab.Controls.Add(Me.MachineRes_Check)
        Me.Effect_Tab.Controls.Add(Me.Byte2_Label)
        Me.Effect_Tab.Controls.Add(Me.IgnoreWalls_Check)
        Me.Effect_Tab.Controls.Add(Me.Target_OptionBox)
        Me.Effect_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Effect_Tab.Name = "Effect_Tab"
        Me.Effect_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Effect_Tab.TabIndex = 2
        Me.Effect_Tab.Text = "Combat Effects"
        Me.Effect_Tab.Visible = False
        '
        'Byte2_Text
        '
        Me.Byte2_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Byte2_Text.Location = New System.Drawing.Point(248, 32)
        Me.Byte2_Text.Name = "Byte2_Text"
        Me.Byte2_Text.Size = New System.Drawing.Size(96, 20)
        Me.Byte2_Text.TabIndex = 11
        Me.Byte2_Text.Text = ""
        '
        'HitAnim_Check
        '
        Me.HitAnim_Check.Location = New System.Drawing.Point(152, 144)
        Me.HitAnim_Check.Name = "HitAnim_Check"
        Me.HitAnim_Check.Size = New System.Drawing.Size(192, 20)
        Me.HitAnim_Check.TabIndex = 10
        Me.HitAnim_Check.Text = "Hit Animation"
        '
        'MachineRes_Check
        '
        Me.MachineRes_Check.Location = New System.Drawing.Point(152, 88)
        Me.MachineRes_Check.Name = "MachineRes_Check"
        Me.MachineRes_Check.Size = New System.Drawing.Size(192, 20)
        Me.MachineRes_Check.TabIndex = 9
        Me.MachineRes_Check.Text = "Machine-Resistant  (?)"
        '
        'Byte2_Label
        '
        Me.Byte2_Label.Location = New System.Drawing.Point(152, 32)
        Me.Byte2_Label.Name = "Byte2_Label"
        Me.Byte2_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte2_Label.TabIndex = 8
        Me.Byte2_Label.Text = "?  (Byte2)"
        Me.Byte2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IgnoreWalls_Check
        '
        Me.IgnoreWalls_Check.Location = New System.Drawing.Point(152, 176)
        Me.IgnoreWalls_Check.Name = "IgnoreWalls_Check"
        Me.IgnoreWalls_Check.Size = New System.Drawing.Size(192, 24)
        Me.IgnoreWalls_Check.TabIndex = 7
        Me.IgnoreWalls_Check.Text = "Ignore Walls"
        '
        'Target_OptionBox
        '
        Me.Target_OptionBox.Controls.Add(Me.Target7_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target6_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target5_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target4_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target3_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target2_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target1_Check)
        Me.Target_OptionBox.Controls.Add(Me.Target0_Check)
        Me.Target_OptionBox.Location = New System.Drawing.Point(16, 8)
        Me.Target_OptionBox.Name = "Target_OptionBox"
        Me.Target_OptionBox.Size = New System.Drawing.Size(112, 216)
        Me.Target_OptionBox.TabIndex = 6
        Me.Target_OptionBox.TabStop = False
        Me.Target_OptionBox.Text = "Target"
        '
        'Target7_Check
        '
        Me.Target7_Check.Location = New System.Drawing.Point(8, 184)
        Me.Target7_Check.Name = "Target7_Check"
        Me.Target7_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target7_Check.TabIndex = 7
        Me.Target7_Check.Text = "Target(s)  (E)"
        '
        'Target6_Check
        '
        Me.Target6_Check.Location = New System.Drawing.Point(8, 160)
        Me.Target6_Check.Name = "Target6_Check"
        Me.Target6_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target6_Check.TabIndex = 6
        Me.Target6_Check.Text = "All Enemies"
        '
        'Target5_Check
        '
        Me.Target5_Check.Location = New System.Drawing.Point(8, 136)
        Me.Target5_Check.Name = "Target5_Check"
        Me.Target5_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target5_Check.TabIndex = 5
        Me.Target5_Check.Text = "One Target"
        '
        'Target4_Check
        '
        Me.Target4_Check.Location = New System.Drawing.Point(8, 112)
        Me.Target4_Check.Name = "Target4_Check"
        Me.Target4_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target4_Check.TabIndex = 4
        Me.Target4_Check.Text = "One Enemy"
        '
        'Target3_Check
        '
        Me.Target3_Check.Location = New System.Drawing.Point(8, 88)
        Me.Target3_Check.Name = "Target3_Check"
        Me.Target3_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target3_Check.TabIndex = 3
        Me.Target3_Check.Text = "Target(s)  (A)"
        '
        'Target2_Check
        '
        Me.Target2_Check.Location = New System.Drawing.Point(8, 64)
        Me.Target2_Check.Name = "Target2_Check"
        Me.Target2_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target2_Check.TabIndex = 2
        Me.Target2_Check.Text = "All Allies"
        '
        'Target1_Check
        '
        Me.Target1_Check.Location = New System.Drawing.Point(8, 40)
        Me.Target1_Check.Name = "Target1_Check"
        Me.Target1_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target1_Check.TabIndex = 1
        Me.Target1_Check.Text = "One Ally"
        '
        'Target0_Check
        '
        Me.Target0_Check.Location = New System.Drawing.Point(8, 16)
        Me.Target0_Check.Name = "Target0_Check"
        Me.Target0_Check.Size = New System.Drawing.Size(96, 20)
        Me.Target0_Check.TabIndex = 0
        Me.Target0_Check.Text = "No Target"
        '
        'Visual_Tab
        '
        Me.Visual_Tab.Controls.Add(Me.SpellPalette_Combo)
        Me.Visual_Tab.Controls.Add(Me.VisualData_Label)
        Me.Visual_Tab.Controls.Add(Me.VisualData3_Text)
        Me.Visual_Tab.Controls.Add(Me.VisualData2_Text)
        Me.Visual_Tab.Controls.Add(Me.VisualData1_Text)
        Me.Visual_Tab.Controls.Add(Me.SpellPalette_PictureBox)
        Me.Visual_Tab.Controls.Add(Me.SpellPalette_Label)
        Me.Visual_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Visual_Tab.Name = "Visual_Tab"
        Me.Visual_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Visual_Tab.TabIndex = 3
        Me.Visual_Tab.Text = "Visual"
        '
        'SpellPalette_Combo
        '
        Me.SpellPalette_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpellPalette_Combo.Location = New System.Drawing.Point(144, 56)
        Me.SpellPalette_Combo.Name = "SpellPalette_Combo"
        Me.SpellPalette_Combo.Size = New System.Drawing.Size(96, 21)
        Me.SpellPalette_Combo.TabIndex = 26
        '
        'VisualData_Label
        '
        Me.VisualData_Label.Location = New System.Drawing.Point(48, 136)
        Me.VisualData_Label.Name = "VisualData_Label"
        Me.VisualData_Label.Size = New System.Drawing.Size(96, 20)
        Me.VisualData_Label.TabIndex = 25
        Me.VisualData_Label.Text = "Visual Data"
        Me.VisualData_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VisualData3_Text
        '
        Me.VisualData3_Text.Location = New System.Drawing.Point(208, 136)
        Me.VisualData3_Text.MaxLength = 4
        Me.VisualData3_Text.Name = "VisualData3_Text"
        Me.VisualData3_Text.Size = New System.Drawing.Size(32, 20)
        Me.VisualData3_Text.TabIndex = 24
        Me.VisualData3_Text.Tag = "3"
        Me.VisualData3_Text.Text = ""
        '
        'VisualData2_Text
        '
        Me.VisualData2_Text.Location = New System.Drawing.Point(176, 136)
        Me.VisualData2_Text.MaxLength = 4
        Me.VisualData2_Text.Name = "VisualData2_Text"
        Me.VisualData2_Text.Size = New System.Drawing.Size(32, 20)
        Me.VisualData2_Text.TabIndex = 23
        Me.VisualData2_Text.Tag = "2"
        Me.VisualData2_Text.Text = ""
        '
        'VisualData1_Text
        '
        Me.VisualData1_Text.Location = New System.Drawing.Point(144, 136)
        Me.VisualData1_Text.MaxLength = 4
        Me.VisualData1_Text.Name = "VisualData1_Text"
        Me.VisualData1_Text.Size = New System.Drawing.Size(32, 20)
        Me.VisualData1_Text.TabIndex = 22
        Me.VisualData1_Text.Tag = "1"
        Me.VisualData1_Text.Text = ""
        '
        'SpellPalette_PictureBox
        '
        Me.SpellPalette_PictureBox.Location = New System.Drawing.Point(56, 88)
        Me.SpellPalette_PictureBox.Name = "SpellPalette_PictureBox"
        Me.SpellPalette_PictureBox.Size = New System.Drawing.Size(160, 20)
        Me.SpellPalette_PictureBox.TabIndex = 21
        Me.SpellPalette_PictureBox.TabStop = False
        '
        'SpellPalette_Label
        '
        Me.SpellPalette_Label.Location = New System.Drawing.Point(48, 56)
        Me.SpellPalette_Label.Name = "SpellPalette_Label"
        Me.SpellPalette_Label.Size = New System.Drawing.Size(96, 21)
        Me.SpellPalette_Label.TabIndex = 19
        Me.SpellPalette_Label.Text = "Spell Palette"
        Me.SpellPalette_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(312, 344)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "OK"
        '
        'Spell_List
        '
        Me.Spell_List.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Spell_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spell_List.ItemHeight = 16
        Me.Spell_List.Location = New System.Drawing.Point(8, 8)
        Me.Spell_List.Name = "Spell_List"
        Me.Spell_List.Size = New System.Drawing.Size(144, 324)
        Me.Spell_List.TabIndex = 9
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 344)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 19
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Name_PictureBox
        '
        Me.Name_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Name_PictureBox.Location = New System.Drawing.Point(160, 40)
        Me.Name_PictureBox.Name = "Name_PictureBox"
        Me.Name_PictureBox.Size = New System.Drawing.Size(150, 22)
        Me.Name_PictureBox.TabIndex = 20
        Me.Name_PictureBox.TabStop = False
        '
        'SpellEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Name_PictureBox)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoSpell_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Name_Text)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Spell_Tab)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Spell_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SpellEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spell Editor"
        Me.ClientSize = New System.Drawing.Size(526, 372)
        Me.Spell_Tab.ResumeLayout(False)
        Me.Spec_Tab.ResumeLayout(False)
        Me.Effect_Tab.ResumeLayout(False)
        Me.Target_OptionBox.ResumeLayout(False)
        Me.Visual_Tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UndoAll_Button As System.Windows.Forms.Button
    Private WithEvents UndoSpell_Button As System.Windows.Forms.Button
    Private WithEvents Apply_Button As System.Windows.Forms.Button
    Private WithEvents Name_Text As System.Windows.Forms.TextBox
    Private WithEvents Cancel_Button As System.Windows.Forms.Button
    Private WithEvents Effect_Tab As System.Windows.Forms.TabPage
    Private WithEvents OK_Button As System.Windows.Forms.Button
    Private WithEvents Spell_List As System.Windows.Forms.ListBox
    Private WithEvents Spell_Tab As System.Windows.Forms.TabControl
    Private WithEvents Spec_Tab As System.Windows.Forms.TabPage
    Private WithEvents SpellPalette_Label As System.Windows.Forms.Label
    Private WithEvents SpellPalette_PictureBox As System.Windows.Forms.PictureBox
    Private WithEvents VisualData1_Text As System.Windows.Forms.TextBox
    Private WithEvents VisualData2_Text As System.Windows.Forms.TextBox
    Private WithEvents VisualData3_Text As System.Windows.Forms.TextBox
    Private WithEvents VisualData_Label As System.Windows.Forms.Label
    Private WithEvents SpellPalette_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Visual_Tab As System.Windows.Forms.TabPage
    Private WithEvents ElemStatusNote_Label As System.Windows.Forms.Label
    Private WithEvents Byte1Expl_Label As System.Windows.Forms.Label
    Private WithEvents Byte1_Text As System.Windows.Forms.TextBox
    Private WithEvents Byte1_Label As System.Windows.Forms.Label
    Private WithEvents Code_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Effect_Combo As System.Windows.Forms.ComboBox
    Private WithEvents Code_Label As System.Windows.Forms.Label
    Private WithEvents Effect_Label As System.Windows.Forms.Label
    Private WithEvents Byte2_Text As System.Windows.Forms.TextBox
    Private WithEvents Byte2_Label As System.Windows.Forms.Label
    Private WithEvents IgnoreWalls_Check As System.Windows.Forms.CheckBox
    Private WithEvents Target_OptionBox As OptionBox.OptionBox
    Private WithEvents Target7_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target6_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target5_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target4_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target3_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target2_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target1_Check As System.Windows.Forms.RadioButton
    Private WithEvents Target0_Check As System.Windows.Forms.RadioButton
    Friend WithEvents MPCost_Text As System.Windows.Forms.TextBox
    Friend WithEvents MPCost_Label As System.Windows.Forms.Label
    Friend WithEvents CastingTime_Label As System.Windows.Forms.Label
    Friend WithEvents CastingTime_Text As System.Windows.Forms.TextBox
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Private WithEvents HitAnim_Check As System.Windows.Forms.CheckBox
    Private WithEvents MachineRes_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Name_PictureBox As System.Windows.Forms.PictureBox
End Class
