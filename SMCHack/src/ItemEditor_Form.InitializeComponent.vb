Partial Public Class ItemEditor_Form
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Item_List = New System.Windows.Forms.ListBox()
        Me.Name_Text = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Item_Tab = New System.Windows.Forms.TabControl()
        Me.Type_Tab = New System.Windows.Forms.TabPage()
        Me.OffensiveGear_Panel = New System.Windows.Forms.Panel()
        Me.OShieldPlus_Check = New System.Windows.Forms.CheckBox()
        Me.EffectType_Label = New System.Windows.Forms.Label()
        Me.Byte0_OptionBox = New OptionBox.OptionBox()
        Me.OMetallic_Check = New System.Windows.Forms.CheckBox()
        Me.Throwable = New System.Windows.Forms.CheckBox()
        Me.B0_5_Check = New System.Windows.Forms.CheckBox()
        Me.B0_4_Check = New System.Windows.Forms.CheckBox()
        Me.B0_3_Check = New System.Windows.Forms.CheckBox()
        Me.B0_2_Check = New System.Windows.Forms.CheckBox()
        Me.B0_1_Check = New System.Windows.Forms.CheckBox()
        Me.B0_0_Check = New System.Windows.Forms.CheckBox()
        Me.EffectType_Combo = New System.Windows.Forms.ComboBox()
        Me.AttackPerc_Text = New System.Windows.Forms.TextBox()
        Me.AttackBase_Text = New System.Windows.Forms.TextBox()
        Me.OArrowsPlus_Check = New System.Windows.Forms.CheckBox()
        Me.OBowsPlus_Check = New System.Windows.Forms.CheckBox()
        Me.OTwoHanded_Check = New System.Windows.Forms.CheckBox()
        Me.CanBeUsed_Check = New System.Windows.Forms.CheckBox()
        Me.AttackPerc_Label = New System.Windows.Forms.Label()
        Me.AttackBase_Label = New System.Windows.Forms.Label()
        Me.DefensiveGear_Panel = New System.Windows.Forms.Panel()
        Me.DShieldPlus_Check = New System.Windows.Forms.CheckBox()
        Me.DMetallic_Check = New System.Windows.Forms.CheckBox()
        Me.DArrowsPlus_check = New System.Windows.Forms.CheckBox()
        Me.DBowsPlus_Check = New System.Windows.Forms.CheckBox()
        Me.MagDefPerc_Text = New System.Windows.Forms.TextBox()
        Me.MagDefBase_Text = New System.Windows.Forms.TextBox()
        Me.DefensePerc_Text = New System.Windows.Forms.TextBox()
        Me.DefenseBase_Text = New System.Windows.Forms.TextBox()
        Me.MagDefPerc_Label = New System.Windows.Forms.Label()
        Me.MagDefBase_Label = New System.Windows.Forms.Label()
        Me.DefensePerc_Label = New System.Windows.Forms.Label()
        Me.DefenseBase_Label = New System.Windows.Forms.Label()
        Me.ItemSpecs_Panel = New System.Windows.Forms.Panel()
        Me.ElemStatusNote_Label = New System.Windows.Forms.Label()
        Me.Byte1Expl_Label = New System.Windows.Forms.Label()
        Me.Byte1_Text = New System.Windows.Forms.TextBox()
        Me.Byte1_Label = New System.Windows.Forms.Label()
        Me.Code_Combo = New System.Windows.Forms.ComboBox()
        Me.Effect_Combo = New System.Windows.Forms.ComboBox()
        Me.Code_Label = New System.Windows.Forms.Label()
        Me.Effect_Label = New System.Windows.Forms.Label()
        Me.Prop_Tab = New System.Windows.Forms.TabPage()
        Me.Properties_Panel = New System.Windows.Forms.Panel()
        Me.AbilityBonus_OptionBox = New OptionBox.OptionBox()
        Me.Str_Label = New System.Windows.Forms.Label()
        Me.Will_Combo = New System.Windows.Forms.ComboBox()
        Me.Wis_Combo = New System.Windows.Forms.ComboBox()
        Me.Vit_Combo = New System.Windows.Forms.ComboBox()
        Me.Agi_Combo = New System.Windows.Forms.ComboBox()
        Me.Str_Combo = New System.Windows.Forms.ComboBox()
        Me.Will_Label = New System.Windows.Forms.Label()
        Me.Wis_Label = New System.Windows.Forms.Label()
        Me.AbilityBonus_Text = New System.Windows.Forms.TextBox()
        Me.Vit_Label = New System.Windows.Forms.Label()
        Me.Agi_Label = New System.Windows.Forms.Label()
        Me.Validate_Button = New System.Windows.Forms.Button()
        Me.Equip_Combo = New System.Windows.Forms.ComboBox()
        Me.Equip_OptionBox = New OptionBox.OptionBox()
        Me.Char15_Check = New System.Windows.Forms.CheckBox()
        Me.Char14_Check = New System.Windows.Forms.CheckBox()
        Me.Char13_Check = New System.Windows.Forms.CheckBox()
        Me.Char12_Check = New System.Windows.Forms.CheckBox()
        Me.Char11_Check = New System.Windows.Forms.CheckBox()
        Me.Char10_Check = New System.Windows.Forms.CheckBox()
        Me.Char9_Check = New System.Windows.Forms.CheckBox()
        Me.Char8_Check = New System.Windows.Forms.CheckBox()
        Me.Char7_Check = New System.Windows.Forms.CheckBox()
        Me.Char6_Check = New System.Windows.Forms.CheckBox()
        Me.Char5_Check = New System.Windows.Forms.CheckBox()
        Me.Char4_Check = New System.Windows.Forms.CheckBox()
        Me.Char3_Check = New System.Windows.Forms.CheckBox()
        Me.Char2_Check = New System.Windows.Forms.CheckBox()
        Me.Char1_Check = New System.Windows.Forms.CheckBox()
        Me.Char0_Check = New System.Windows.Forms.CheckBox()
        Me.Equip_Label = New System.Windows.Forms.Label()
        Me.Description_Panel = New System.Windows.Forms.Panel()
        Me.Description_Combo = New System.Windows.Forms.ComboBox()
        Me.Description_Label = New System.Windows.Forms.Label()
        Me.Effect_Tab = New System.Windows.Forms.TabPage()
        Me.CombatEffect_Panel = New System.Windows.Forms.Panel()
        Me.Properties_Combo = New System.Windows.Forms.ComboBox()
        Me.Properties_Label = New System.Windows.Forms.Label()
        Me.RacialProp_OptionBox = New OptionBox.OptionBox()
        Me.RacialUndead_Check = New System.Windows.Forms.CheckBox()
        Me.RacialMage_Check = New System.Windows.Forms.CheckBox()
        Me.RacialSlime_Check = New System.Windows.Forms.CheckBox()
        Me.RacialGiant_Check = New System.Windows.Forms.CheckBox()
        Me.RacialSpirit_Check = New System.Windows.Forms.CheckBox()
        Me.RacialReptile_Check = New System.Windows.Forms.CheckBox()
        Me.RacialMachine_Check = New System.Windows.Forms.CheckBox()
        Me.RacialDragon_Check = New System.Windows.Forms.CheckBox()
        Me.Properties_OptionBox = New OptionBox.OptionBox()
        Me.StatusCurse_Check = New System.Windows.Forms.CheckBox()
        Me.StatusFloat_Check = New System.Windows.Forms.CheckBox()
        Me.StatusHold_Check = New System.Windows.Forms.CheckBox()
        Me.StatusSleep_Check = New System.Windows.Forms.CheckBox()
        Me.StatusCharm_Check = New System.Windows.Forms.CheckBox()
        Me.StatusBerserk_Check = New System.Windows.Forms.CheckBox()
        Me.StatusPetrify_Check = New System.Windows.Forms.CheckBox()
        Me.StatusD_Check = New System.Windows.Forms.CheckBox()
        Me.StatusSwoon_Check = New System.Windows.Forms.CheckBox()
        Me.StatusStone_Check = New System.Windows.Forms.CheckBox()
        Me.StatusFrog_Check = New System.Windows.Forms.CheckBox()
        Me.StatusTiny_Check = New System.Windows.Forms.CheckBox()
        Me.StatusPiggy_Check = New System.Windows.Forms.CheckBox()
        Me.StatusSilence_Check = New System.Windows.Forms.CheckBox()
        Me.StatusBlind_Check = New System.Windows.Forms.CheckBox()
        Me.StatusPoison_Check = New System.Windows.Forms.CheckBox()
        Me.Elem7_Check = New System.Windows.Forms.CheckBox()
        Me.Elem6_Check = New System.Windows.Forms.CheckBox()
        Me.Elem5_Check = New System.Windows.Forms.CheckBox()
        Me.ElemSacred_Check = New System.Windows.Forms.CheckBox()
        Me.ElemDarkness_Check = New System.Windows.Forms.CheckBox()
        Me.ElemLightning_Check = New System.Windows.Forms.CheckBox()
        Me.ElemIce_Check = New System.Windows.Forms.CheckBox()
        Me.ElemFire_Check = New System.Windows.Forms.CheckBox()
        Me.ItemEffect_Panel = New System.Windows.Forms.Panel()
        Me.Byte2_Text = New System.Windows.Forms.TextBox()
        Me.HitAnim_Check = New System.Windows.Forms.CheckBox()
        Me.Byte3b7_Check = New System.Windows.Forms.CheckBox()
        Me.Byte2_Label = New System.Windows.Forms.Label()
        Me.IgnoreWalls_Check = New System.Windows.Forms.CheckBox()
        Me.Target_OptionBox = New OptionBox.OptionBox()
        Me.Target7_Check = New System.Windows.Forms.RadioButton()
        Me.Target6_Check = New System.Windows.Forms.RadioButton()
        Me.Target5_Check = New System.Windows.Forms.RadioButton()
        Me.Target4_Check = New System.Windows.Forms.RadioButton()
        Me.Target3_Check = New System.Windows.Forms.RadioButton()
        Me.Target2_Check = New System.Windows.Forms.RadioButton()
        Me.Target1_Check = New System.Windows.Forms.RadioButton()
        Me.Target0_Check = New System.Windows.Forms.RadioButton()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Value_Label = New System.Windows.Forms.Label()
        Me.Value_Text = New System.Windows.Forms.TextBox()
        Me.Apply_Button = New System.Windows.Forms.Button()
        Me.UndoItem_Button = New System.Windows.Forms.Button()
        Me.UndoAll_Button = New System.Windows.Forms.Button()
        Me.Undo_Label = New System.Windows.Forms.Label()
        Me.Name_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Item_Tab.SuspendLayout()
        Me.Type_Tab.SuspendLayout()
        Me.OffensiveGear_Panel.SuspendLayout()
        Me.Byte0_OptionBox.SuspendLayout()
        Me.DefensiveGear_Panel.SuspendLayout()
        Me.ItemSpecs_Panel.SuspendLayout()
        Me.Prop_Tab.SuspendLayout()
        Me.Properties_Panel.SuspendLayout()
        Me.AbilityBonus_OptionBox.SuspendLayout()
        Me.Equip_OptionBox.SuspendLayout()
        Me.Description_Panel.SuspendLayout()
        Me.Effect_Tab.SuspendLayout()
        Me.CombatEffect_Panel.SuspendLayout()
        Me.RacialProp_OptionBox.SuspendLayout()
        Me.Properties_OptionBox.SuspendLayout()
        Me.ItemEffect_Panel.SuspendLayout()
        Me.Target_OptionBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Item_List
        '
        Me.Item_List.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Item_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item_List.ItemHeight = 16
        Me.Item_List.Location = New System.Drawing.Point(8, 8)
        Me.Item_List.Name = "Item_List"
        Me.Item_List.Size = New System.Drawing.Size(144, 324)
        Me.Item_List.TabIndex = 0
        '
        'Name_Text
        '
        Me.Name_Text.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name_Text.Location = New System.Drawing.Point(160, 8)
        Me.Name_Text.MaxLength = 36
        Me.Name_Text.Name = "Name_Text"
        Me.Name_Text.Size = New System.Drawing.Size(360, 26)
        Me.Name_Text.TabIndex = 1
        Me.Name_Text.Text = ""
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(312, 344)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Item_Tab
        '
        Me.Item_Tab.Controls.Add(Me.Type_Tab)
        Me.Item_Tab.Controls.Add(Me.Prop_Tab)
        Me.Item_Tab.Controls.Add(Me.Effect_Tab)
        Me.Item_Tab.Location = New System.Drawing.Point(160, 72)
        Me.Item_Tab.Name = "Item_Tab"
        Me.Item_Tab.SelectedIndex = 0
        Me.Item_Tab.Size = New System.Drawing.Size(360, 264)
        Me.Item_Tab.TabIndex = 3
        '
        'Type_Tab
        '
        Me.Type_Tab.Controls.Add(Me.OffensiveGear_Panel)
        Me.Type_Tab.Controls.Add(Me.DefensiveGear_Panel)
        Me.Type_Tab.Controls.Add(Me.ItemSpecs_Panel)
        Me.Type_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Type_Tab.Name = "Type_Tab"
        Me.Type_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Type_Tab.TabIndex = 0
        Me.Type_Tab.Text = "Type-Specific"
        '
        'OffensiveGear_Panel
        '
        Me.OffensiveGear_Panel.Controls.Add(Me.OShieldPlus_Check)
        Me.OffensiveGear_Panel.Controls.Add(Me.EffectType_Label)
        Me.OffensiveGear_Panel.Controls.Add(Me.Byte0_OptionBox)
        Me.OffensiveGear_Panel.Controls.Add(Me.EffectType_Combo)
        Me.OffensiveGear_Panel.Controls.Add(Me.AttackPerc_Text)
        Me.OffensiveGear_Panel.Controls.Add(Me.AttackBase_Text)
        Me.OffensiveGear_Panel.Controls.Add(Me.OArrowsPlus_Check)
        Me.OffensiveGear_Panel.Controls.Add(Me.OBowsPlus_Check)
        Me.OffensiveGear_Panel.Controls.Add(Me.OTwoHanded_Check)
        Me.OffensiveGear_Panel.Controls.Add(Me.CanBeUsed_Check)
        Me.OffensiveGear_Panel.Controls.Add(Me.AttackPerc_Label)
        Me.OffensiveGear_Panel.Controls.Add(Me.AttackBase_Label)
        Me.OffensiveGear_Panel.Location = New System.Drawing.Point(0, 0)
        Me.OffensiveGear_Panel.Name = "OffensiveGear_Panel"
        Me.OffensiveGear_Panel.Size = New System.Drawing.Size(360, 240)
        Me.OffensiveGear_Panel.TabIndex = 4
        Me.OffensiveGear_Panel.Visible = False
        '
        'OShieldPlus_Check
        '
        Me.OShieldPlus_Check.Location = New System.Drawing.Point(16, 176)
        Me.OShieldPlus_Check.Name = "OShieldPlus_Check"
        Me.OShieldPlus_Check.Size = New System.Drawing.Size(192, 16)
        Me.OShieldPlus_Check.TabIndex = 12
        Me.OShieldPlus_Check.Text = "?  ( Shields )"
        '
        'EffectType_Label
        '
        Me.EffectType_Label.Location = New System.Drawing.Point(16, 96)
        Me.EffectType_Label.Name = "EffectType_Label"
        Me.EffectType_Label.Size = New System.Drawing.Size(192, 16)
        Me.EffectType_Label.TabIndex = 11
        Me.EffectType_Label.Text = "Effect Type"
        Me.EffectType_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Byte0_OptionBox
        '
        Me.Byte0_OptionBox.Controls.Add(Me.OMetallic_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.Throwable)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_5_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_4_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_3_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_2_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_1_Check)
        Me.Byte0_OptionBox.Controls.Add(Me.B0_0_Check)
        Me.Byte0_OptionBox.Location = New System.Drawing.Point(232, 16)
        Me.Byte0_OptionBox.Name = "Byte0_OptionBox"
        Me.Byte0_OptionBox.Size = New System.Drawing.Size(112, 208)
        Me.Byte0_OptionBox.TabIndex = 10
        Me.Byte0_OptionBox.TabStop = False
        Me.Byte0_OptionBox.Text = "Byte 0"
        '
        'OMetallic_Check
        '
        Me.OMetallic_Check.Location = New System.Drawing.Point(8, 184)
        Me.OMetallic_Check.Name = "OMetallic_Check"
        Me.OMetallic_Check.Size = New System.Drawing.Size(96, 20)
        Me.OMetallic_Check.TabIndex = 7
        Me.OMetallic_Check.Tag = "7"
        Me.OMetallic_Check.Text = "Metallic"
        '
        'Throwable
        '
        Me.Throwable.Location = New System.Drawing.Point(8, 160)
        Me.Throwable.Name = "Throwable"
        Me.Throwable.Size = New System.Drawing.Size(96, 20)
        Me.Throwable.TabIndex = 6
        Me.Throwable.Tag = "6"
        Me.Throwable.Text = "Throwable"
        '
        'B0_5_Check
        '
        Me.B0_5_Check.Location = New System.Drawing.Point(8, 136)
        Me.B0_5_Check.Name = "B0_5_Check"
        Me.B0_5_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_5_Check.TabIndex = 5
        Me.B0_5_Check.Tag = "5"
        Me.B0_5_Check.Text = "?"
        '
        'B0_4_Check
        '
        Me.B0_4_Check.Location = New System.Drawing.Point(8, 112)
        Me.B0_4_Check.Name = "B0_4_Check"
        Me.B0_4_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_4_Check.TabIndex = 4
        Me.B0_4_Check.Tag = "4"
        Me.B0_4_Check.Text = "?"
        '
        'B0_3_Check
        '
        Me.B0_3_Check.Location = New System.Drawing.Point(8, 88)
        Me.B0_3_Check.Name = "B0_3_Check"
        Me.B0_3_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_3_Check.TabIndex = 3
        Me.B0_3_Check.Tag = "3"
        Me.B0_3_Check.Text = "?"
        '
        'B0_2_Check
        '
        Me.B0_2_Check.Location = New System.Drawing.Point(8, 64)
        Me.B0_2_Check.Name = "B0_2_Check"
        Me.B0_2_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_2_Check.TabIndex = 2
        Me.B0_2_Check.Tag = "2"
        Me.B0_2_Check.Text = "?"
        '
        'B0_1_Check
        '
        Me.B0_1_Check.Location = New System.Drawing.Point(8, 40)
        Me.B0_1_Check.Name = "B0_1_Check"
        Me.B0_1_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_1_Check.TabIndex = 1
        Me.B0_1_Check.Tag = "1"
        Me.B0_1_Check.Text = "?"
        '
        'B0_0_Check
        '
        Me.B0_0_Check.Location = New System.Drawing.Point(8, 16)
        Me.B0_0_Check.Name = "B0_0_Check"
        Me.B0_0_Check.Size = New System.Drawing.Size(96, 20)
        Me.B0_0_Check.TabIndex = 0
        Me.B0_0_Check.Tag = "0"
        Me.B0_0_Check.Text = "?"
        '
        'EffectType_Combo
        '
        Me.EffectType_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EffectType_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EffectType_Combo.Enabled = False
        Me.EffectType_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EffectType_Combo.ItemHeight = 16
        Me.EffectType_Combo.Location = New System.Drawing.Point(16, 112)
        Me.EffectType_Combo.Name = "EffectType_Combo"
        Me.EffectType_Combo.Size = New System.Drawing.Size(192, 22)
        Me.EffectType_Combo.TabIndex = 9
        '
        'AttackPerc_Text
        '
        Me.AttackPerc_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttackPerc_Text.Location = New System.Drawing.Point(112, 32)
        Me.AttackPerc_Text.MaxLength = 4
        Me.AttackPerc_Text.Name = "AttackPerc_Text"
        Me.AttackPerc_Text.Size = New System.Drawing.Size(96, 20)
        Me.AttackPerc_Text.TabIndex = 8
        Me.AttackPerc_Text.Text = ""
        '
        'AttackBase_Text
        '
        Me.AttackBase_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttackBase_Text.Location = New System.Drawing.Point(112, 8)
        Me.AttackBase_Text.MaxLength = 4
        Me.AttackBase_Text.Name = "AttackBase_Text"
        Me.AttackBase_Text.Size = New System.Drawing.Size(96, 20)
        Me.AttackBase_Text.TabIndex = 7
        Me.AttackBase_Text.Text = ""
        '
        'OArrowsPlus_Check
        '
        Me.OArrowsPlus_Check.Location = New System.Drawing.Point(16, 192)
        Me.OArrowsPlus_Check.Name = "OArrowsPlus_Check"
        Me.OArrowsPlus_Check.Size = New System.Drawing.Size(192, 16)
        Me.OArrowsPlus_Check.TabIndex = 6
        Me.OArrowsPlus_Check.Text = "?  ( Arrows + Helmets/Caps )"
        '
        'OBowsPlus_Check
        '
        Me.OBowsPlus_Check.Location = New System.Drawing.Point(16, 208)
        Me.OBowsPlus_Check.Name = "OBowsPlus_Check"
        Me.OBowsPlus_Check.Size = New System.Drawing.Size(192, 16)
        Me.OBowsPlus_Check.TabIndex = 5
        Me.OBowsPlus_Check.Text = "?  ( Bows + Body, Head, Arms)"
        '
        'OTwoHanded_Check
        '
        Me.OTwoHanded_Check.Location = New System.Drawing.Point(16, 152)
        Me.OTwoHanded_Check.Name = "OTwoHanded_Check"
        Me.OTwoHanded_Check.Size = New System.Drawing.Size(192, 20)
        Me.OTwoHanded_Check.TabIndex = 4
        Me.OTwoHanded_Check.Text = "Two-Handed Weapon"
        '
        'CanBeUsed_Check
        '
        Me.CanBeUsed_Check.Location = New System.Drawing.Point(16, 72)
        Me.CanBeUsed_Check.Name = "CanBeUsed_Check"
        Me.CanBeUsed_Check.Size = New System.Drawing.Size(192, 20)
        Me.CanBeUsed_Check.TabIndex = 3
        Me.CanBeUsed_Check.Text = "Can be used in combat"
        '
        'AttackPerc_Label
        '
        Me.AttackPerc_Label.Location = New System.Drawing.Point(16, 32)
        Me.AttackPerc_Label.Name = "AttackPerc_Label"
        Me.AttackPerc_Label.Size = New System.Drawing.Size(96, 20)
        Me.AttackPerc_Label.TabIndex = 1
        Me.AttackPerc_Label.Text = "Attack %"
        Me.AttackPerc_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AttackBase_Label
        '
        Me.AttackBase_Label.Location = New System.Drawing.Point(16, 8)
        Me.AttackBase_Label.Name = "AttackBase_Label"
        Me.AttackBase_Label.Size = New System.Drawing.Size(96, 20)
        Me.AttackBase_Label.TabIndex = 0
        Me.AttackBase_Label.Text = "Attack Base"
        Me.AttackBase_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefensiveGear_Panel
        '
        Me.DefensiveGear_Panel.Controls.Add(Me.DShieldPlus_Check)
        Me.DefensiveGear_Panel.Controls.Add(Me.DMetallic_Check)
        Me.DefensiveGear_Panel.Controls.Add(Me.DArrowsPlus_check)
        Me.DefensiveGear_Panel.Controls.Add(Me.DBowsPlus_Check)
        Me.DefensiveGear_Panel.Controls.Add(Me.MagDefPerc_Text)
        Me.DefensiveGear_Panel.Controls.Add(Me.MagDefBase_Text)
        Me.DefensiveGear_Panel.Controls.Add(Me.DefensePerc_Text)
        Me.DefensiveGear_Panel.Controls.Add(Me.DefenseBase_Text)
        Me.DefensiveGear_Panel.Controls.Add(Me.MagDefPerc_Label)
        Me.DefensiveGear_Panel.Controls.Add(Me.MagDefBase_Label)
        Me.DefensiveGear_Panel.Controls.Add(Me.DefensePerc_Label)
        Me.DefensiveGear_Panel.Controls.Add(Me.DefenseBase_Label)
        Me.DefensiveGear_Panel.Location = New System.Drawing.Point(0, 0)
        Me.DefensiveGear_Panel.Name = "DefensiveGear_Panel"
        Me.DefensiveGear_Panel.Size = New System.Drawing.Size(360, 240)
        Me.DefensiveGear_Panel.TabIndex = 5
        Me.DefensiveGear_Panel.Visible = False
        '
        'DShieldPlus_Check
        '
        Me.DShieldPlus_Check.Location = New System.Drawing.Point(16, 176)
        Me.DShieldPlus_Check.Name = "DShieldPlus_Check"
        Me.DShieldPlus_Check.Size = New System.Drawing.Size(192, 16)
        Me.DShieldPlus_Check.TabIndex = 17
        Me.DShieldPlus_Check.Text = "?  ( Shields )"
        '
        'DMetallic_Check
        '
        Me.DMetallic_Check.Location = New System.Drawing.Point(16, 152)
        Me.DMetallic_Check.Name = "DMetallic_Check"
        Me.DMetallic_Check.Size = New System.Drawing.Size(192, 20)
        Me.DMetallic_Check.TabIndex = 16
        Me.DMetallic_Check.Text = "Metallic"
        '
        'DArrowsPlus_check
        '
        Me.DArrowsPlus_check.Location = New System.Drawing.Point(16, 192)
        Me.DArrowsPlus_check.Name = "DArrowsPlus_check"
        Me.DArrowsPlus_check.Size = New System.Drawing.Size(192, 16)
        Me.DArrowsPlus_check.TabIndex = 15
        Me.DArrowsPlus_check.Text = "?  ( Arrows + Helmets/Caps )"
        '
        'DBowsPlus_Check
        '
        Me.DBowsPlus_Check.Location = New System.Drawing.Point(16, 208)
        Me.DBowsPlus_Check.Name = "DBowsPlus_Check"
        Me.DBowsPlus_Check.Size = New System.Drawing.Size(192, 16)
        Me.DBowsPlus_Check.TabIndex = 14
        Me.DBowsPlus_Check.Text = "?  ( Bows + Armors/Cloths + ... )"
        '
        'MagDefPerc_Text
        '
        Me.MagDefPerc_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MagDefPerc_Text.Location = New System.Drawing.Point(112, 104)
        Me.MagDefPerc_Text.MaxLength = 4
        Me.MagDefPerc_Text.Name = "MagDefPerc_Text"
        Me.MagDefPerc_Text.Size = New System.Drawing.Size(96, 20)
        Me.MagDefPerc_Text.TabIndex = 7
        Me.MagDefPerc_Text.Text = ""
        '
        'MagDefBase_Text
        '
        Me.MagDefBase_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MagDefBase_Text.Location = New System.Drawing.Point(112, 72)
        Me.MagDefBase_Text.MaxLength = 4
        Me.MagDefBase_Text.Name = "MagDefBase_Text"
        Me.MagDefBase_Text.Size = New System.Drawing.Size(96, 20)
        Me.MagDefBase_Text.TabIndex = 6
        Me.MagDefBase_Text.Text = ""
        '
        'DefensePerc_Text
        '
        Me.DefensePerc_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefensePerc_Text.Location = New System.Drawing.Point(112, 40)
        Me.DefensePerc_Text.MaxLength = 4
        Me.DefensePerc_Text.Name = "DefensePerc_Text"
        Me.DefensePerc_Text.Size = New System.Drawing.Size(96, 20)
        Me.DefensePerc_Text.TabIndex = 5
        Me.DefensePerc_Text.Text = ""
        '
        'DefenseBase_Text
        '
        Me.DefenseBase_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefenseBase_Text.Location = New System.Drawing.Point(112, 8)
        Me.DefenseBase_Text.MaxLength = 4
        Me.DefenseBase_Text.Name = "DefenseBase_Text"
        Me.DefenseBase_Text.Size = New System.Drawing.Size(96, 20)
        Me.DefenseBase_Text.TabIndex = 4
        Me.DefenseBase_Text.Text = ""
        '
        'MagDefPerc_Label
        '
        Me.MagDefPerc_Label.Location = New System.Drawing.Point(16, 104)
        Me.MagDefPerc_Label.Name = "MagDefPerc_Label"
        Me.MagDefPerc_Label.Size = New System.Drawing.Size(96, 20)
        Me.MagDefPerc_Label.TabIndex = 3
        Me.MagDefPerc_Label.Text = "Mag.Def. %"
        Me.MagDefPerc_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MagDefBase_Label
        '
        Me.MagDefBase_Label.Location = New System.Drawing.Point(16, 72)
        Me.MagDefBase_Label.Name = "MagDefBase_Label"
        Me.MagDefBase_Label.Size = New System.Drawing.Size(96, 20)
        Me.MagDefBase_Label.TabIndex = 2
        Me.MagDefBase_Label.Text = "Mag.Def. Base"
        Me.MagDefBase_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefensePerc_Label
        '
        Me.DefensePerc_Label.Location = New System.Drawing.Point(16, 40)
        Me.DefensePerc_Label.Name = "DefensePerc_Label"
        Me.DefensePerc_Label.Size = New System.Drawing.Size(96, 20)
        Me.DefensePerc_Label.TabIndex = 1
        Me.DefensePerc_Label.Text = "Defense %"
        Me.DefensePerc_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefenseBase_Label
        '
        Me.DefenseBase_Label.Location = New System.Drawing.Point(16, 8)
        Me.DefenseBase_Label.Name = "DefenseBase_Label"
        Me.DefenseBase_Label.Size = New System.Drawing.Size(96, 20)
        Me.DefenseBase_Label.TabIndex = 0
        Me.DefenseBase_Label.Text = "Defense Base"
        Me.DefenseBase_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ItemSpecs_Panel
        '
        Me.ItemSpecs_Panel.Controls.Add(Me.ElemStatusNote_Label)
        Me.ItemSpecs_Panel.Controls.Add(Me.Byte1Expl_Label)
        Me.ItemSpecs_Panel.Controls.Add(Me.Byte1_Text)
        Me.ItemSpecs_Panel.Controls.Add(Me.Byte1_Label)
        Me.ItemSpecs_Panel.Controls.Add(Me.Code_Combo)
        Me.ItemSpecs_Panel.Controls.Add(Me.Effect_Combo)
        Me.ItemSpecs_Panel.Controls.Add(Me.Code_Label)
        Me.ItemSpecs_Panel.Controls.Add(Me.Effect_Label)
        Me.ItemSpecs_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ItemSpecs_Panel.Name = "ItemSpecs_Panel"
        Me.ItemSpecs_Panel.Size = New System.Drawing.Size(360, 240)
        Me.ItemSpecs_Panel.TabIndex = 6
        '
        'ElemStatusNote_Label
        '
        Me.ElemStatusNote_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElemStatusNote_Label.Location = New System.Drawing.Point(32, 144)
        Me.ElemStatusNote_Label.Name = "ElemStatusNote_Label"
        Me.ElemStatusNote_Label.Size = New System.Drawing.Size(288, 16)
        Me.ElemStatusNote_Label.TabIndex = 7
        Me.ElemStatusNote_Label.Text = "Note: Elem/Status Codes work for most effects, not *all* of them."
        '
        'Byte1Expl_Label
        '
        Me.Byte1Expl_Label.Location = New System.Drawing.Point(224, 184)
        Me.Byte1Expl_Label.Name = "Byte1Expl_Label"
        Me.Byte1Expl_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte1Expl_Label.TabIndex = 6
        Me.Byte1Expl_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Byte1_Text
        '
        Me.Byte1_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Byte1_Text.Location = New System.Drawing.Point(128, 184)
        Me.Byte1_Text.MaxLength = 4
        Me.Byte1_Text.Name = "Byte1_Text"
        Me.Byte1_Text.Size = New System.Drawing.Size(96, 20)
        Me.Byte1_Text.TabIndex = 5
        Me.Byte1_Text.Text = ""
        '
        'Byte1_Label
        '
        Me.Byte1_Label.Location = New System.Drawing.Point(32, 184)
        Me.Byte1_Label.Name = "Byte1_Label"
        Me.Byte1_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte1_Label.TabIndex = 4
        Me.Byte1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Code_Combo
        '
        Me.Code_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Code_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Code_Combo.Items.AddRange(New Object() {"00: None", "01: Fire", "02: Ice", "03: Lightning", "04: Darkness", "05: Sacred", "06: Air", "07: Drain", "08: Causes D", "09: Causes Petrify", "10: Causes Berserk", "11: Causes Charm", "12: Causes Sleep", "13: Causes Hold", "14: Causes Float", "15: Causes Curse", "16: Causes Poison", "17: Causes Blind", "18: Causes Mute", "19: Causes Piggy", "20: Causes Tiny", "21: Causes Toad", "22: Causes Stone", "23: Causes Swoon", "24: Heals All Status", "25: Heals Berserk / Charm / Sleep", "26: Heals Swoon", "27: Heals Stone", "28: Heals Frog", "29: Heals Tiny", "30: Heals Piggy", "31: Heals Silence", "32: Heals Blind", "33: Heals Poison", "34: Heals Curse", "35: Heals Float", "36: Heals Hold", "37: Heals Sleep", "38: Heals Charm", "39: Heals Berserk", "40: Heals Petrify", "41: Heals D", "42: ?", "43: ?", "44: ?", "45: ?", "46: ?", "47: ?", "48: ?", "49: ?", "50: Wall + Blink2", "51: ?", "52: ?", "53: ?", "54: ?", "55: ?", "56: ?"})
        Me.Code_Combo.Location = New System.Drawing.Point(32, 120)
        Me.Code_Combo.Name = "Code_Combo"
        Me.Code_Combo.Size = New System.Drawing.Size(288, 22)
        Me.Code_Combo.TabIndex = 3
        '
        'Effect_Combo
        '
        Me.Effect_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Effect_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Effect_Combo.Items.AddRange(New Object() {"000: Base X DMG", "001: Base X DMG + HP Leak", "002: Cure", "003: Weaken", "004: Drain HP", "005: Drain MP", "006: Various Status (Not all Enemies)", "007: Move-Preventing Status", "008: Image", "009: Wall", "010: Life", "011: Heal", "012: Form-Changing Status", "013: Protect", "014: Shell", "015: Speed", "016: Dispel", "017: Stop", "018: Peep", "019: Escape", "020: DMG based on Caster's HP", "021: MP Restore", "022: HP/MP Restore", "023: DMG + Poison", "024: DMG + Various Status (Not all Enemies)", "025: DMG + Move-Preventing Status", "026: (Sylph)", "027: (Odin)", "028: ?", "029: Count", "030: DMG is fraction of target's Max HP", "031: Slow Petrify", "032: (Gaze)", "033: (Bluster)", "034: (Slap)", "035: (Blast)", "036: (Hug)", "037: Sacrifice", "038: (Reaction)", "039: Restore 1/10 of target's HP", "040: Various Status (all Enemies)", "041: Summon an enemy", "042: Remove various good status", "043: Attack based on Att-Base", "044: Restore 1/3 Target's HP", "045: Nothing (Can counterattack)", "046: Increment Invincibility Counter", "047: Decrement Invincibility Counter", "048: Revive Monster", "049: User dies, next comes in", "050: End of battle", "051: (Search)", "052: Remove Egg Status", "053: ?", "126: Audiovisual Effect", "127: Nothing"})
        Me.Effect_Combo.Location = New System.Drawing.Point(32, 48)
        Me.Effect_Combo.Name = "Effect_Combo"
        Me.Effect_Combo.Size = New System.Drawing.Size(288, 22)
        Me.Effect_Combo.TabIndex = 2
        '
        'Code_Label
        '
        Me.Code_Label.Location = New System.Drawing.Point(32, 96)
        Me.Code_Label.Name = "Code_Label"
        Me.Code_Label.Size = New System.Drawing.Size(96, 21)
        Me.Code_Label.TabIndex = 1
        Me.Code_Label.Text = "Elem/Status Code"
        Me.Code_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Effect_Label
        '
        Me.Effect_Label.Location = New System.Drawing.Point(32, 24)
        Me.Effect_Label.Name = "Effect_Label"
        Me.Effect_Label.Size = New System.Drawing.Size(96, 21)
        Me.Effect_Label.TabIndex = 0
        Me.Effect_Label.Text = "Effect"
        Me.Effect_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Prop_Tab
        '
        Me.Prop_Tab.Controls.Add(Me.Properties_Panel)
        Me.Prop_Tab.Controls.Add(Me.Description_Panel)
        Me.Prop_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Prop_Tab.Name = "Prop_Tab"
        Me.Prop_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Prop_Tab.TabIndex = 1
        Me.Prop_Tab.Text = "Properties"
        '
        'Properties_Panel
        '
        Me.Properties_Panel.Controls.Add(Me.AbilityBonus_OptionBox)
        Me.Properties_Panel.Controls.Add(Me.Equip_Combo)
        Me.Properties_Panel.Controls.Add(Me.Equip_OptionBox)
        Me.Properties_Panel.Controls.Add(Me.Equip_Label)
        Me.Properties_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Properties_Panel.Name = "Properties_Panel"
        Me.Properties_Panel.Size = New System.Drawing.Size(360, 240)
        Me.Properties_Panel.TabIndex = 5
        Me.Properties_Panel.Visible = False
        '
        'AbilityBonus_OptionBox
        '
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Str_Label)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Will_Combo)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Wis_Combo)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Vit_Combo)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Agi_Combo)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Str_Combo)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Will_Label)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Wis_Label)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.AbilityBonus_Text)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Vit_Label)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Agi_Label)
        Me.AbilityBonus_OptionBox.Controls.Add(Me.Validate_Button)
        Me.AbilityBonus_OptionBox.Location = New System.Drawing.Point(8, 16)
        Me.AbilityBonus_OptionBox.Name = "AbilityBonus_OptionBox"
        Me.AbilityBonus_OptionBox.Size = New System.Drawing.Size(112, 200)
        Me.AbilityBonus_OptionBox.TabIndex = 25
        Me.AbilityBonus_OptionBox.TabStop = False
        Me.AbilityBonus_OptionBox.Text = "Ability Bonuses"
        '
        'Str_Label
        '
        Me.Str_Label.Location = New System.Drawing.Point(8, 48)
        Me.Str_Label.Name = "Str_Label"
        Me.Str_Label.Size = New System.Drawing.Size(48, 21)
        Me.Str_Label.TabIndex = 2
        Me.Str_Label.Text = "Strength"
        Me.Str_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Will_Combo
        '
        Me.Will_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Will_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Will_Combo.Items.AddRange(New Object() {"+0", "+3", "+5", "+10", "+15", "-5", "-10", "-15"})
        Me.Will_Combo.Location = New System.Drawing.Point(56, 144)
        Me.Will_Combo.Name = "Will_Combo"
        Me.Will_Combo.Size = New System.Drawing.Size(48, 22)
        Me.Will_Combo.TabIndex = 22
        Me.Will_Combo.Tag = "4"
        '
        'Wis_Combo
        '
        Me.Wis_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Wis_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wis_Combo.Items.AddRange(New Object() {"+0", "+3", "+5", "+10", "+15", "-5", "-10", "-15"})
        Me.Wis_Combo.Location = New System.Drawing.Point(56, 120)
        Me.Wis_Combo.Name = "Wis_Combo"
        Me.Wis_Combo.Size = New System.Drawing.Size(48, 22)
        Me.Wis_Combo.TabIndex = 21
        Me.Wis_Combo.Tag = "3"
        '
        'Vit_Combo
        '
        Me.Vit_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Vit_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vit_Combo.Items.AddRange(New Object() {"+0", "+3", "+5", "+10", "+15", "-5", "-10", "-15"})
        Me.Vit_Combo.Location = New System.Drawing.Point(56, 96)
        Me.Vit_Combo.Name = "Vit_Combo"
        Me.Vit_Combo.Size = New System.Drawing.Size(48, 22)
        Me.Vit_Combo.TabIndex = 20
        Me.Vit_Combo.Tag = "2"
        '
        'Agi_Combo
        '
        Me.Agi_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Agi_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Agi_Combo.Items.AddRange(New Object() {"+0", "+3", "+5", "+10", "+15", "-5", "-10", "-15"})
        Me.Agi_Combo.Location = New System.Drawing.Point(56, 72)
        Me.Agi_Combo.Name = "Agi_Combo"
        Me.Agi_Combo.Size = New System.Drawing.Size(48, 22)
        Me.Agi_Combo.TabIndex = 19
        Me.Agi_Combo.Tag = "1"
        '
        'Str_Combo
        '
        Me.Str_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Str_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Str_Combo.Items.AddRange(New Object() {"+0", "+3", "+5", "+10", "+15", "-5", "-10", "-15"})
        Me.Str_Combo.Location = New System.Drawing.Point(56, 48)
        Me.Str_Combo.Name = "Str_Combo"
        Me.Str_Combo.Size = New System.Drawing.Size(48, 22)
        Me.Str_Combo.TabIndex = 18
        Me.Str_Combo.Tag = "0"
        '
        'Will_Label
        '
        Me.Will_Label.Location = New System.Drawing.Point(8, 144)
        Me.Will_Label.Name = "Will_Label"
        Me.Will_Label.Size = New System.Drawing.Size(48, 21)
        Me.Will_Label.TabIndex = 6
        Me.Will_Label.Text = "Will"
        Me.Will_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wis_Label
        '
        Me.Wis_Label.Location = New System.Drawing.Point(8, 120)
        Me.Wis_Label.Name = "Wis_Label"
        Me.Wis_Label.Size = New System.Drawing.Size(48, 21)
        Me.Wis_Label.TabIndex = 5
        Me.Wis_Label.Text = "Wisdom"
        Me.Wis_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AbilityBonus_Text
        '
        Me.AbilityBonus_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilityBonus_Text.Location = New System.Drawing.Point(8, 24)
        Me.AbilityBonus_Text.MaxLength = 4
        Me.AbilityBonus_Text.Name = "AbilityBonus_Text"
        Me.AbilityBonus_Text.Size = New System.Drawing.Size(96, 20)
        Me.AbilityBonus_Text.TabIndex = 24
        Me.AbilityBonus_Text.Text = ""
        '
        'Vit_Label
        '
        Me.Vit_Label.Location = New System.Drawing.Point(8, 96)
        Me.Vit_Label.Name = "Vit_Label"
        Me.Vit_Label.Size = New System.Drawing.Size(48, 21)
        Me.Vit_Label.TabIndex = 4
        Me.Vit_Label.Text = "Vitality"
        Me.Vit_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Agi_Label
        '
        Me.Agi_Label.Location = New System.Drawing.Point(8, 72)
        Me.Agi_Label.Name = "Agi_Label"
        Me.Agi_Label.Size = New System.Drawing.Size(48, 21)
        Me.Agi_Label.TabIndex = 3
        Me.Agi_Label.Text = "Agility"
        Me.Agi_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Validate_Button
        '
        Me.Validate_Button.Location = New System.Drawing.Point(8, 168)
        Me.Validate_Button.Name = "Validate_Button"
        Me.Validate_Button.Size = New System.Drawing.Size(96, 22)
        Me.Validate_Button.TabIndex = 23
        Me.Validate_Button.Text = "Validate"
        '
        'Equip_Combo
        '
        Me.Equip_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Equip_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equip_Combo.Location = New System.Drawing.Point(136, 40)
        Me.Equip_Combo.Name = "Equip_Combo"
        Me.Equip_Combo.Size = New System.Drawing.Size(216, 22)
        Me.Equip_Combo.TabIndex = 17
        '
        'Equip_OptionBox
        '
        Me.Equip_OptionBox.Controls.Add(Me.Char15_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char14_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char13_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char12_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char11_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char10_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char9_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char8_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char7_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char6_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char5_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char4_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char3_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char2_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char1_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char0_Check)
        Me.Equip_OptionBox.Location = New System.Drawing.Point(136, 72)
        Me.Equip_OptionBox.Name = "Equip_OptionBox"
        Me.Equip_OptionBox.Size = New System.Drawing.Size(216, 152)
        Me.Equip_OptionBox.TabIndex = 12
        Me.Equip_OptionBox.TabStop = False
        Me.Equip_OptionBox.Text = "Equip Table"
        '
        'Char15_Check
        '
        Me.Char15_Check.AutoCheck = False
        Me.Char15_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char15_Check.Location = New System.Drawing.Point(112, 128)
        Me.Char15_Check.Name = "Char15_Check"
        Me.Char15_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char15_Check.TabIndex = 15
        Me.Char15_Check.Tag = "15"
        '
        'Char14_Check
        '
        Me.Char14_Check.AutoCheck = False
        Me.Char14_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char14_Check.Location = New System.Drawing.Point(112, 112)
        Me.Char14_Check.Name = "Char14_Check"
        Me.Char14_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char14_Check.TabIndex = 14
        Me.Char14_Check.Tag = "14"
        '
        'Char13_Check
        '
        Me.Char13_Check.AutoCheck = False
        Me.Char13_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char13_Check.Location = New System.Drawing.Point(112, 96)
        Me.Char13_Check.Name = "Char13_Check"
        Me.Char13_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char13_Check.TabIndex = 13
        Me.Char13_Check.Tag = "13"
        '
        'Char12_Check
        '
        Me.Char12_Check.AutoCheck = False
        Me.Char12_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char12_Check.Location = New System.Drawing.Point(112, 80)
        Me.Char12_Check.Name = "Char12_Check"
        Me.Char12_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char12_Check.TabIndex = 12
        Me.Char12_Check.Tag = "12"
        '
        'Char11_Check
        '
        Me.Char11_Check.AutoCheck = False
        Me.Char11_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char11_Check.Location = New System.Drawing.Point(112, 64)
        Me.Char11_Check.Name = "Char11_Check"
        Me.Char11_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char11_Check.TabIndex = 11
        Me.Char11_Check.Tag = "11"
        '
        'Char10_Check
        '
        Me.Char10_Check.AutoCheck = False
        Me.Char10_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char10_Check.Location = New System.Drawing.Point(112, 48)
        Me.Char10_Check.Name = "Char10_Check"
        Me.Char10_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char10_Check.TabIndex = 10
        Me.Char10_Check.Tag = "10"
        '
        'Char9_Check
        '
        Me.Char9_Check.AutoCheck = False
        Me.Char9_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char9_Check.Location = New System.Drawing.Point(112, 32)
        Me.Char9_Check.Name = "Char9_Check"
        Me.Char9_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char9_Check.TabIndex = 9
        Me.Char9_Check.Tag = "9"
        '
        'Char8_Check
        '
        Me.Char8_Check.AutoCheck = False
        Me.Char8_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char8_Check.Location = New System.Drawing.Point(112, 16)
        Me.Char8_Check.Name = "Char8_Check"
        Me.Char8_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char8_Check.TabIndex = 8
        Me.Char8_Check.Tag = "8"
        '
        'Char7_Check
        '
        Me.Char7_Check.AutoCheck = False
        Me.Char7_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char7_Check.Location = New System.Drawing.Point(8, 128)
        Me.Char7_Check.Name = "Char7_Check"
        Me.Char7_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char7_Check.TabIndex = 7
        Me.Char7_Check.Tag = "7"
        '
        'Char6_Check
        '
        Me.Char6_Check.AutoCheck = False
        Me.Char6_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char6_Check.Location = New System.Drawing.Point(8, 112)
        Me.Char6_Check.Name = "Char6_Check"
        Me.Char6_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char6_Check.TabIndex = 6
        Me.Char6_Check.Tag = "6"
        '
        'Char5_Check
        '
        Me.Char5_Check.AutoCheck = False
        Me.Char5_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char5_Check.Location = New System.Drawing.Point(8, 96)
        Me.Char5_Check.Name = "Char5_Check"
        Me.Char5_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char5_Check.TabIndex = 5
        Me.Char5_Check.Tag = "5"
        '
        'Char4_Check
        '
        Me.Char4_Check.AutoCheck = False
        Me.Char4_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char4_Check.Location = New System.Drawing.Point(8, 80)
        Me.Char4_Check.Name = "Char4_Check"
        Me.Char4_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char4_Check.TabIndex = 4
        Me.Char4_Check.Tag = "4"
        '
        'Char3_Check
        '
        Me.Char3_Check.AutoCheck = False
        Me.Char3_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char3_Check.Location = New System.Drawing.Point(8, 64)
        Me.Char3_Check.Name = "Char3_Check"
        Me.Char3_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char3_Check.TabIndex = 3
        Me.Char3_Check.Tag = "3"
        '
        'Char2_Check
        '
        Me.Char2_Check.AutoCheck = False
        Me.Char2_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char2_Check.Location = New System.Drawing.Point(8, 48)
        Me.Char2_Check.Name = "Char2_Check"
        Me.Char2_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char2_Check.TabIndex = 2
        Me.Char2_Check.Tag = "2"
        '
        'Char1_Check
        '
        Me.Char1_Check.AutoCheck = False
        Me.Char1_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char1_Check.Location = New System.Drawing.Point(8, 32)
        Me.Char1_Check.Name = "Char1_Check"
        Me.Char1_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char1_Check.TabIndex = 1
        Me.Char1_Check.Tag = "1"
        '
        'Char0_Check
        '
        Me.Char0_Check.AutoCheck = False
        Me.Char0_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Char0_Check.Location = New System.Drawing.Point(8, 16)
        Me.Char0_Check.Name = "Char0_Check"
        Me.Char0_Check.Size = New System.Drawing.Size(96, 16)
        Me.Char0_Check.TabIndex = 0
        Me.Char0_Check.Tag = "0"
        '
        'Equip_Label
        '
        Me.Equip_Label.Location = New System.Drawing.Point(136, 16)
        Me.Equip_Label.Name = "Equip_Label"
        Me.Equip_Label.Size = New System.Drawing.Size(216, 20)
        Me.Equip_Label.TabIndex = 16
        Me.Equip_Label.Text = "Equip Index"
        Me.Equip_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Description_Panel
        '
        Me.Description_Panel.Controls.Add(Me.Description_Combo)
        Me.Description_Panel.Controls.Add(Me.Description_Label)
        Me.Description_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Description_Panel.Name = "Description_Panel"
        Me.Description_Panel.Size = New System.Drawing.Size(360, 240)
        Me.Description_Panel.TabIndex = 8
        '
        'Description_Combo
        '
        Me.Description_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Description_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description_Combo.Location = New System.Drawing.Point(112, 48)
        Me.Description_Combo.Name = "Description_Combo"
        Me.Description_Combo.Size = New System.Drawing.Size(192, 22)
        Me.Description_Combo.TabIndex = 1
        '
        'Description_Label
        '
        Me.Description_Label.Location = New System.Drawing.Point(16, 48)
        Me.Description_Label.Name = "Description_Label"
        Me.Description_Label.Size = New System.Drawing.Size(96, 21)
        Me.Description_Label.TabIndex = 0
        Me.Description_Label.Text = "Item Description"
        Me.Description_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Effect_Tab
        '
        Me.Effect_Tab.Controls.Add(Me.CombatEffect_Panel)
        Me.Effect_Tab.Controls.Add(Me.ItemEffect_Panel)
        Me.Effect_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Effect_Tab.Name = "Effect_Tab"
        Me.Effect_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Effect_Tab.TabIndex = 2
        Me.Effect_Tab.Text = "Combat Effects"
        '
        'CombatEffect_Panel
        '
        Me.CombatEffect_Panel.Controls.Add(Me.Properties_Combo)
        Me.CombatEffect_Panel.Controls.Add(Me.Properties_Label)
        Me.CombatEffect_Panel.Controls.Add(Me.RacialProp_OptionBox)
        Me.CombatEffect_Panel.Controls.Add(Me.Properties_OptionBox)
        Me.CombatEffect_Panel.Location = New System.Drawing.Point(0, 0)
        Me.CombatEffect_Panel.Name = "CombatEffect_Panel"
        Me.CombatEffect_Panel.Size = New System.Drawing.Size(360, 240)
        Me.CombatEffect_Panel.TabIndex = 5
        '
        'Properties_Combo
        '
        Me.Properties_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Properties_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Properties_Combo.Location = New System.Drawing.Point(104, 24)
        Me.Properties_Combo.Name = "Properties_Combo"
        Me.Properties_Combo.Size = New System.Drawing.Size(136, 22)
        Me.Properties_Combo.TabIndex = 3
        '
        'Properties_Label
        '
        Me.Properties_Label.Location = New System.Drawing.Point(8, 24)
        Me.Properties_Label.Name = "Properties_Label"
        Me.Properties_Label.Size = New System.Drawing.Size(96, 21)
        Me.Properties_Label.TabIndex = 2
        Me.Properties_Label.Text = "Properties Index"
        Me.Properties_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RacialProp_OptionBox
        '
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialUndead_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialMage_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialSlime_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialGiant_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialSpirit_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialReptile_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialMachine_Check)
        Me.RacialProp_OptionBox.Controls.Add(Me.RacialDragon_Check)
        Me.RacialProp_OptionBox.Location = New System.Drawing.Point(248, 16)
        Me.RacialProp_OptionBox.Name = "RacialProp_OptionBox"
        Me.RacialProp_OptionBox.Size = New System.Drawing.Size(96, 208)
        Me.RacialProp_OptionBox.TabIndex = 1
        Me.RacialProp_OptionBox.TabStop = False
        '
        'RacialUndead_Check
        '
        Me.RacialUndead_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialUndead_Check.Location = New System.Drawing.Point(8, 184)
        Me.RacialUndead_Check.Name = "RacialUndead_Check"
        Me.RacialUndead_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialUndead_Check.TabIndex = 7
        Me.RacialUndead_Check.Tag = "7"
        Me.RacialUndead_Check.Text = "Undead"
        '
        'RacialMage_Check
        '
        Me.RacialMage_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialMage_Check.Location = New System.Drawing.Point(8, 160)
        Me.RacialMage_Check.Name = "RacialMage_Check"
        Me.RacialMage_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialMage_Check.TabIndex = 6
        Me.RacialMage_Check.Tag = "6"
        Me.RacialMage_Check.Text = "Mage"
        '
        'RacialSlime_Check
        '
        Me.RacialSlime_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialSlime_Check.Location = New System.Drawing.Point(8, 136)
        Me.RacialSlime_Check.Name = "RacialSlime_Check"
        Me.RacialSlime_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialSlime_Check.TabIndex = 5
        Me.RacialSlime_Check.Tag = "5"
        Me.RacialSlime_Check.Text = "Slime"
        '
        'RacialGiant_Check
        '
        Me.RacialGiant_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialGiant_Check.Location = New System.Drawing.Point(8, 112)
        Me.RacialGiant_Check.Name = "RacialGiant_Check"
        Me.RacialGiant_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialGiant_Check.TabIndex = 4
        Me.RacialGiant_Check.Tag = "4"
        Me.RacialGiant_Check.Text = "Giant"
        '
        'RacialSpirit_Check
        '
        Me.RacialSpirit_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialSpirit_Check.Location = New System.Drawing.Point(8, 88)
        Me.RacialSpirit_Check.Name = "RacialSpirit_Check"
        Me.RacialSpirit_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialSpirit_Check.TabIndex = 3
        Me.RacialSpirit_Check.Tag = "3"
        Me.RacialSpirit_Check.Text = "Spirit"
        '
        'RacialReptile_Check
        '
        Me.RacialReptile_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialReptile_Check.Location = New System.Drawing.Point(8, 64)
        Me.RacialReptile_Check.Name = "RacialReptile_Check"
        Me.RacialReptile_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialReptile_Check.TabIndex = 2
        Me.RacialReptile_Check.Tag = "2"
        Me.RacialReptile_Check.Text = "Reptile"
        '
        'RacialMachine_Check
        '
        Me.RacialMachine_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialMachine_Check.Location = New System.Drawing.Point(8, 40)
        Me.RacialMachine_Check.Name = "RacialMachine_Check"
        Me.RacialMachine_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialMachine_Check.TabIndex = 1
        Me.RacialMachine_Check.Tag = "1"
        Me.RacialMachine_Check.Text = "Machine"
        '
        'RacialDragon_Check
        '
        Me.RacialDragon_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialDragon_Check.Location = New System.Drawing.Point(8, 16)
        Me.RacialDragon_Check.Name = "RacialDragon_Check"
        Me.RacialDragon_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialDragon_Check.TabIndex = 0
        Me.RacialDragon_Check.Tag = "0"
        Me.RacialDragon_Check.Text = "Dragon"
        '
        'Properties_OptionBox
        '
        Me.Properties_OptionBox.Controls.Add(Me.StatusCurse_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusFloat_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusHold_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusSleep_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusCharm_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusBerserk_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusPetrify_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusD_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusSwoon_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusStone_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusFrog_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusTiny_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusPiggy_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusSilence_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusBlind_Check)
        Me.Properties_OptionBox.Controls.Add(Me.StatusPoison_Check)
        Me.Properties_OptionBox.Controls.Add(Me.Elem7_Check)
        Me.Properties_OptionBox.Controls.Add(Me.Elem6_Check)
        Me.Properties_OptionBox.Controls.Add(Me.Elem5_Check)
        Me.Properties_OptionBox.Controls.Add(Me.ElemSacred_Check)
        Me.Properties_OptionBox.Controls.Add(Me.ElemDarkness_Check)
        Me.Properties_OptionBox.Controls.Add(Me.ElemLightning_Check)
        Me.Properties_OptionBox.Controls.Add(Me.ElemIce_Check)
        Me.Properties_OptionBox.Controls.Add(Me.ElemFire_Check)
        Me.Properties_OptionBox.Location = New System.Drawing.Point(8, 48)
        Me.Properties_OptionBox.Name = "Properties_OptionBox"
        Me.Properties_OptionBox.Size = New System.Drawing.Size(232, 152)
        Me.Properties_OptionBox.TabIndex = 0
        Me.Properties_OptionBox.TabStop = False
        Me.Properties_OptionBox.Text = "Elemental and Status Properties"
        '
        'StatusCurse_Check
        '
        Me.StatusCurse_Check.AutoCheck = False
        Me.StatusCurse_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusCurse_Check.Location = New System.Drawing.Point(152, 128)
        Me.StatusCurse_Check.Name = "StatusCurse_Check"
        Me.StatusCurse_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusCurse_Check.TabIndex = 23
        Me.StatusCurse_Check.Tag = "23"
        '
        'StatusFloat_Check
        '
        Me.StatusFloat_Check.AutoCheck = False
        Me.StatusFloat_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusFloat_Check.Location = New System.Drawing.Point(152, 112)
        Me.StatusFloat_Check.Name = "StatusFloat_Check"
        Me.StatusFloat_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusFloat_Check.TabIndex = 22
        Me.StatusFloat_Check.Tag = "22"
        '
        'StatusHold_Check
        '
        Me.StatusHold_Check.AutoCheck = False
        Me.StatusHold_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusHold_Check.Location = New System.Drawing.Point(152, 96)
        Me.StatusHold_Check.Name = "StatusHold_Check"
        Me.StatusHold_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusHold_Check.TabIndex = 21
        Me.StatusHold_Check.Tag = "21"
        '
        'StatusSleep_Check
        '
        Me.StatusSleep_Check.AutoCheck = False
        Me.StatusSleep_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusSleep_Check.Location = New System.Drawing.Point(152, 80)
        Me.StatusSleep_Check.Name = "StatusSleep_Check"
        Me.StatusSleep_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusSleep_Check.TabIndex = 20
        Me.StatusSleep_Check.Tag = "20"
        '
        'StatusCharm_Check
        '
        Me.StatusCharm_Check.AutoCheck = False
        Me.StatusCharm_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusCharm_Check.Location = New System.Drawing.Point(152, 64)
        Me.StatusCharm_Check.Name = "StatusCharm_Check"
        Me.StatusCharm_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusCharm_Check.TabIndex = 19
        Me.StatusCharm_Check.Tag = "19"
        '
        'StatusBerserk_Check
        '
        Me.StatusBerserk_Check.AutoCheck = False
        Me.StatusBerserk_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusBerserk_Check.Location = New System.Drawing.Point(152, 48)
        Me.StatusBerserk_Check.Name = "StatusBerserk_Check"
        Me.StatusBerserk_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusBerserk_Check.TabIndex = 18
        Me.StatusBerserk_Check.Tag = "18"
        '
        'StatusPetrify_Check
        '
        Me.StatusPetrify_Check.AutoCheck = False
        Me.StatusPetrify_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusPetrify_Check.Location = New System.Drawing.Point(152, 32)
        Me.StatusPetrify_Check.Name = "StatusPetrify_Check"
        Me.StatusPetrify_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusPetrify_Check.TabIndex = 17
        Me.StatusPetrify_Check.Tag = "17"
        '
        'StatusD_Check
        '
        Me.StatusD_Check.AutoCheck = False
        Me.StatusD_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusD_Check.Location = New System.Drawing.Point(152, 16)
        Me.StatusD_Check.Name = "StatusD_Check"
        Me.StatusD_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusD_Check.TabIndex = 16
        Me.StatusD_Check.Tag = "16"
        '
        'StatusSwoon_Check
        '
        Me.StatusSwoon_Check.AutoCheck = False
        Me.StatusSwoon_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusSwoon_Check.Location = New System.Drawing.Point(80, 128)
        Me.StatusSwoon_Check.Name = "StatusSwoon_Check"
        Me.StatusSwoon_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusSwoon_Check.TabIndex = 15
        Me.StatusSwoon_Check.Tag = "15"
        '
        'StatusStone_Check
        '
        Me.StatusStone_Check.AutoCheck = False
        Me.StatusStone_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusStone_Check.Location = New System.Drawing.Point(80, 112)
        Me.StatusStone_Check.Name = "StatusStone_Check"
        Me.StatusStone_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusStone_Check.TabIndex = 14
        Me.StatusStone_Check.Tag = "14"
        '
        'StatusFrog_Check
        '
        Me.StatusFrog_Check.AutoCheck = False
        Me.StatusFrog_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusFrog_Check.Location = New System.Drawing.Point(80, 96)
        Me.StatusFrog_Check.Name = "StatusFrog_Check"
        Me.StatusFrog_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusFrog_Check.TabIndex = 13
        Me.StatusFrog_Check.Tag = "13"
        '
        'StatusTiny_Check
        '
        Me.StatusTiny_Check.AutoCheck = False
        Me.StatusTiny_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusTiny_Check.Location = New System.Drawing.Point(80, 80)
        Me.StatusTiny_Check.Name = "StatusTiny_Check"
        Me.StatusTiny_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusTiny_Check.TabIndex = 12
        Me.StatusTiny_Check.Tag = "12"
        '
        'StatusPiggy_Check
        '
        Me.StatusPiggy_Check.AutoCheck = False
        Me.StatusPiggy_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusPiggy_Check.Location = New System.Drawing.Point(80, 64)
        Me.StatusPiggy_Check.Name = "StatusPiggy_Check"
        Me.StatusPiggy_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusPiggy_Check.TabIndex = 11
        Me.StatusPiggy_Check.Tag = "11"
        '
        'StatusSilence_Check
        '
        Me.StatusSilence_Check.AutoCheck = False
        Me.StatusSilence_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusSilence_Check.Location = New System.Drawing.Point(80, 48)
        Me.StatusSilence_Check.Name = "StatusSilence_Check"
        Me.StatusSilence_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusSilence_Check.TabIndex = 10
        Me.StatusSilence_Check.Tag = "10"
        '
        'StatusBlind_Check
        '
        Me.StatusBlind_Check.AutoCheck = False
        Me.StatusBlind_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusBlind_Check.Location = New System.Drawing.Point(80, 32)
        Me.StatusBlind_Check.Name = "StatusBlind_Check"
        Me.StatusBlind_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusBlind_Check.TabIndex = 9
        Me.StatusBlind_Check.Tag = "9"
        '
        'StatusPoison_Check
        '
        Me.StatusPoison_Check.AutoCheck = False
        Me.StatusPoison_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StatusPoison_Check.Location = New System.Drawing.Point(80, 16)
        Me.StatusPoison_Check.Name = "StatusPoison_Check"
        Me.StatusPoison_Check.Size = New System.Drawing.Size(72, 16)
        Me.StatusPoison_Check.TabIndex = 8
        Me.StatusPoison_Check.Tag = "8"
        '
        'Elem7_Check
        '
        Me.Elem7_Check.AutoCheck = False
        Me.Elem7_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Elem7_Check.Location = New System.Drawing.Point(8, 128)
        Me.Elem7_Check.Name = "Elem7_Check"
        Me.Elem7_Check.Size = New System.Drawing.Size(72, 16)
        Me.Elem7_Check.TabIndex = 7
        Me.Elem7_Check.Tag = "7"
        '
        'Elem6_Check
        '
        Me.Elem6_Check.AutoCheck = False
        Me.Elem6_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Elem6_Check.Location = New System.Drawing.Point(8, 112)
        Me.Elem6_Check.Name = "Elem6_Check"
        Me.Elem6_Check.Size = New System.Drawing.Size(72, 16)
        Me.Elem6_Check.TabIndex = 6
        Me.Elem6_Check.Tag = "6"
        '
        'Elem5_Check
        '
        Me.Elem5_Check.AutoCheck = False
        Me.Elem5_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Elem5_Check.Location = New System.Drawing.Point(8, 96)
        Me.Elem5_Check.Name = "Elem5_Check"
        Me.Elem5_Check.Size = New System.Drawing.Size(72, 16)
        Me.Elem5_Check.TabIndex = 5
        Me.Elem5_Check.Tag = "5"
        Me.Elem5_Check.Text = "Air"
        '
        'ElemSacred_Check
        '
        Me.ElemSacred_Check.AutoCheck = False
        Me.ElemSacred_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ElemSacred_Check.Location = New System.Drawing.Point(8, 80)
        Me.ElemSacred_Check.Name = "ElemSacred_Check"
        Me.ElemSacred_Check.Size = New System.Drawing.Size(72, 16)
        Me.ElemSacred_Check.TabIndex = 4
        Me.ElemSacred_Check.Tag = "4"
        Me.ElemSacred_Check.Text = "Sacred"
        '
        'ElemDarkness_Check
        '
        Me.ElemDarkness_Check.AutoCheck = False
        Me.ElemDarkness_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ElemDarkness_Check.Location = New System.Drawing.Point(8, 64)
        Me.ElemDarkness_Check.Name = "ElemDarkness_Check"
        Me.ElemDarkness_Check.Size = New System.Drawing.Size(72, 16)
        Me.ElemDarkness_Check.TabIndex = 3
        Me.ElemDarkness_Check.Tag = "3"
        Me.ElemDarkness_Check.Text = "Darkness"
        '
        'ElemLightning_Check
        '
        Me.ElemLightning_Check.AutoCheck = False
        Me.ElemLightning_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ElemLightning_Check.Location = New System.Drawing.Point(8, 48)
        Me.ElemLightning_Check.Name = "ElemLightning_Check"
        Me.ElemLightning_Check.Size = New System.Drawing.Size(72, 16)
        Me.ElemLightning_Check.TabIndex = 2
        Me.ElemLightning_Check.Tag = "2"
        Me.ElemLightning_Check.Text = "Lightning"
        '
        'ElemIce_Check
        '
        Me.ElemIce_Check.AutoCheck = False
        Me.ElemIce_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ElemIce_Check.Location = New System.Drawing.Point(8, 32)
        Me.ElemIce_Check.Name = "ElemIce_Check"
        Me.ElemIce_Check.Size = New System.Drawing.Size(72, 16)
        Me.ElemIce_Check.TabIndex = 1
        Me.ElemIce_Check.Tag = "1"
        Me.ElemIce_Check.Text = "Ice"
        '
        'ElemFire_Check
        '
        Me.ElemFire_Check.AutoCheck = False
        Me.ElemFire_Check.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ElemFire_Check.Location = New System.Drawing.Point(8, 16)
        Me.ElemFire_Check.Name = "ElemFire_Check"
        Me.ElemFire_Check.Size = New System.Drawing.Size(72, 16)
        Me.ElemFire_Check.TabIndex = 0
        Me.ElemFire_Check.Tag = "0"
        Me.ElemFire_Check.Text = "Fire"
        '
        'ItemEffect_Panel
        '
        Me.ItemEffect_Panel.Controls.Add(Me.Byte2_Text)
        Me.ItemEffect_Panel.Controls.Add(Me.HitAnim_Check)
        Me.ItemEffect_Panel.Controls.Add(Me.Byte3b7_Check)
        Me.ItemEffect_Panel.Controls.Add(Me.Byte2_Label)
        Me.ItemEffect_Panel.Controls.Add(Me.IgnoreWalls_Check)
        Me.ItemEffect_Panel.Controls.Add(Me.Target_OptionBox)
        Me.ItemEffect_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ItemEffect_Panel.Name = "ItemEffect_Panel"
        Me.ItemEffect_Panel.Size = New System.Drawing.Size(360, 240)
        Me.ItemEffect_Panel.TabIndex = 0
        '
        'Byte2_Text
        '
        Me.Byte2_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Byte2_Text.Location = New System.Drawing.Point(240, 40)
        Me.Byte2_Text.Name = "Byte2_Text"
        Me.Byte2_Text.Size = New System.Drawing.Size(96, 20)
        Me.Byte2_Text.TabIndex = 5
        Me.Byte2_Text.Text = ""
        '
        'HitAnim_Check
        '
        Me.HitAnim_Check.Location = New System.Drawing.Point(144, 144)
        Me.HitAnim_Check.Name = "HitAnim_Check"
        Me.HitAnim_Check.Size = New System.Drawing.Size(192, 20)
        Me.HitAnim_Check.TabIndex = 4
        Me.HitAnim_Check.Text = "Hit Animation"
        '
        'Byte3b7_Check
        '
        Me.Byte3b7_Check.Location = New System.Drawing.Point(144, 72)
        Me.Byte3b7_Check.Name = "Byte3b7_Check"
        Me.Byte3b7_Check.Size = New System.Drawing.Size(192, 20)
        Me.Byte3b7_Check.TabIndex = 3
        Me.Byte3b7_Check.Text = "?  (Byte3, bit8)"
        '
        'Byte2_Label
        '
        Me.Byte2_Label.Location = New System.Drawing.Point(144, 40)
        Me.Byte2_Label.Name = "Byte2_Label"
        Me.Byte2_Label.Size = New System.Drawing.Size(96, 20)
        Me.Byte2_Label.TabIndex = 2
        Me.Byte2_Label.Text = "?  (Byte2)"
        Me.Byte2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IgnoreWalls_Check
        '
        Me.IgnoreWalls_Check.Location = New System.Drawing.Point(144, 176)
        Me.IgnoreWalls_Check.Name = "IgnoreWalls_Check"
        Me.IgnoreWalls_Check.Size = New System.Drawing.Size(192, 24)
        Me.IgnoreWalls_Check.TabIndex = 1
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
        Me.Target_OptionBox.Location = New System.Drawing.Point(16, 16)
        Me.Target_OptionBox.Name = "Target_OptionBox"
        Me.Target_OptionBox.Size = New System.Drawing.Size(112, 216)
        Me.Target_OptionBox.TabIndex = 0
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
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(384, 344)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Cancel"
        '
        'Value_Label
        '
        Me.Value_Label.Location = New System.Drawing.Point(328, 40)
        Me.Value_Label.Name = "Value_Label"
        Me.Value_Label.Size = New System.Drawing.Size(96, 20)
        Me.Value_Label.TabIndex = 2
        Me.Value_Label.Text = "Item Value"
        Me.Value_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Text
        '
        Me.Value_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Text.Location = New System.Drawing.Point(424, 40)
        Me.Value_Text.MaxLength = 8
        Me.Value_Text.Name = "Value_Text"
        Me.Value_Text.Size = New System.Drawing.Size(96, 20)
        Me.Value_Text.TabIndex = 5
        Me.Value_Text.Text = ""
        '
        'Apply_Button
        '
        Me.Apply_Button.Location = New System.Drawing.Point(456, 344)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 6
        Me.Apply_Button.Text = "Apply"
        '
        'UndoItem_Button
        '
        Me.UndoItem_Button.Location = New System.Drawing.Point(64, 344)
        Me.UndoItem_Button.Name = "UndoItem_Button"
        Me.UndoItem_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoItem_Button.TabIndex = 7
        Me.UndoItem_Button.Text = "Item"
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 344)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 8
        Me.UndoAll_Button.Text = "All"
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 344)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 9
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Name_PictureBox
        '
        Me.Name_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Name_PictureBox.Location = New System.Drawing.Point(160, 40)
        Me.Name_PictureBox.Name = "Name_PictureBox"
        Me.Name_PictureBox.Size = New System.Drawing.Size(150, 22)
        Me.Name_PictureBox.TabIndex = 10
        Me.Name_PictureBox.TabStop = False
        '
        'ItemEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Name_PictureBox)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoItem_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Value_Text)
        Me.Controls.Add(Me.Name_Text)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Item_Tab)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Item_List)
        Me.Controls.Add(Me.Value_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "ItemEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Editor"
        Me.ClientSize = New System.Drawing.Size(526, 372)
        Me.Item_Tab.ResumeLayout(False)
        Me.Type_Tab.ResumeLayout(False)
        Me.OffensiveGear_Panel.ResumeLayout(False)
        Me.Byte0_OptionBox.ResumeLayout(False)
        Me.DefensiveGear_Panel.ResumeLayout(False)
        Me.ItemSpecs_Panel.ResumeLayout(False)
        Me.Prop_Tab.ResumeLayout(False)
        Me.Properties_Panel.ResumeLayout(False)
        Me.AbilityBonus_OptionBox.ResumeLayout(False)
        Me.Equip_OptionBox.ResumeLayout(False)
        Me.Description_Panel.ResumeLayout(False)
        Me.Effect_Tab.ResumeLayout(False)
        Me.CombatEffect_Panel.ResumeLayout(False)
        Me.RacialProp_OptionBox.ResumeLayout(False)
        Me.Properties_OptionBox.ResumeLayout(False)
        Me.ItemEffect_Panel.ResumeLayout(False)
        Me.Target_OptionBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
