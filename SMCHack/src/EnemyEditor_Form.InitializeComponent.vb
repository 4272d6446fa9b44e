Imports OptionBox

Partial Public Class EnemyEditor_Form
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Enemy_List = New System.Windows.Forms.ListBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoEnemy_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Name_PictureBox = New System.Windows.Forms.PictureBox
        Me.Name_Text = New System.Windows.Forms.TextBox
        Me.Enemy_TabControl = New System.Windows.Forms.TabControl
        Me.EnemyStats_Tab = New System.Windows.Forms.TabPage
        Me.Enemy_PictureBox = New System.Windows.Forms.PictureBox
        Me.CreatureType_OptionBox = New OptionBox.OptionBox
        Me.RacialUndead_Check = New System.Windows.Forms.CheckBox
        Me.RacialMage_Check = New System.Windows.Forms.CheckBox
        Me.RacialSlime_Check = New System.Windows.Forms.CheckBox
        Me.RacialGiant_Check = New System.Windows.Forms.CheckBox
        Me.RacialSpirit_Check = New System.Windows.Forms.CheckBox
        Me.RacialReptile_Check = New System.Windows.Forms.CheckBox
        Me.RacialMachine_Check = New System.Windows.Forms.CheckBox
        Me.RacialDragon_Check = New System.Windows.Forms.CheckBox
        Me.MPExpl_Label = New System.Windows.Forms.Label
        Me.MP_Text = New System.Windows.Forms.TextBox
        Me.MP_Label = New System.Windows.Forms.Label
        Me.HP_Text = New System.Windows.Forms.TextBox
        Me.HP_Label = New System.Windows.Forms.Label
        Me.Boss_Check = New System.Windows.Forms.CheckBox
        Me.Level_Label = New System.Windows.Forms.Label
        Me.Level_Text = New System.Windows.Forms.TextBox
        Me.Attack_Tab = New System.Windows.Forms.TabPage
        Me.Moon_Check = New System.Windows.Forms.CheckBox
        Me.CounterAttack_List = New System.Windows.Forms.ListBox
        Me.CounterAttack_Combo = New System.Windows.Forms.ComboBox
        Me.CounterAttack_Check = New System.Windows.Forms.CheckBox
        Me.AttSeq_List = New System.Windows.Forms.ListBox
        Me.AttSeq_Combo = New System.Windows.Forms.ComboBox
        Me.AttSeq_Label = New System.Windows.Forms.Label
        Me.EndOfCombat_Tab = New System.Windows.Forms.TabPage
        Me.ItemsDropped_Combo = New System.Windows.Forms.ComboBox
        Me.ItemsDropped_Label = New System.Windows.Forms.Label
        Me.DropFreq_Combo = New System.Windows.Forms.ComboBox
        Me.DropFreq_Label = New System.Windows.Forms.Label
        Me.XP_Text = New System.Windows.Forms.TextBox
        Me.XP_Label = New System.Windows.Forms.Label
        Me.GP_Text = New System.Windows.Forms.TextBox
        Me.GP_Label = New System.Windows.Forms.Label
        Me.Offensive_Tab = New System.Windows.Forms.TabPage
        Me.OProperties_OptionBox = New OptionBox.OptionBox
        Me.OStatusCurse_Check = New System.Windows.Forms.CheckBox
        Me.OStatusFloat_Check = New System.Windows.Forms.CheckBox
        Me.OStatusHold_Check = New System.Windows.Forms.CheckBox
        Me.OStatusSleep_Check = New System.Windows.Forms.CheckBox
        Me.OStatusCharm_Check = New System.Windows.Forms.CheckBox
        Me.OStatusBerserk_Check = New System.Windows.Forms.CheckBox
        Me.OStatusPetrify_Check = New System.Windows.Forms.CheckBox
        Me.OStatusD_Check = New System.Windows.Forms.CheckBox
        Me.OStatusSwoon_Check = New System.Windows.Forms.CheckBox
        Me.OStatusStone_Check = New System.Windows.Forms.CheckBox
        Me.OStatusFrog_Check = New System.Windows.Forms.CheckBox
        Me.OStatusTiny_Check = New System.Windows.Forms.CheckBox
        Me.OStatusPiggy_Check = New System.Windows.Forms.CheckBox
        Me.OStatusSilence_Check = New System.Windows.Forms.CheckBox
        Me.OStatusBlind_Check = New System.Windows.Forms.CheckBox
        Me.OStatusPoison_Check = New System.Windows.Forms.CheckBox
        Me.OElem7_Check = New System.Windows.Forms.CheckBox
        Me.OElemDrain_Check = New System.Windows.Forms.CheckBox
        Me.OElemAir_Check = New System.Windows.Forms.CheckBox
        Me.OElemSacred_Check = New System.Windows.Forms.CheckBox
        Me.OElemDarkness_Check = New System.Windows.Forms.CheckBox
        Me.OElemLightning_Check = New System.Windows.Forms.CheckBox
        Me.OElemIce_Check = New System.Windows.Forms.CheckBox
        Me.OElemFire_Check = New System.Windows.Forms.CheckBox
        Me.SpellPower_Text = New System.Windows.Forms.TextBox
        Me.SpellPower_Label = New System.Windows.Forms.Label
        Me.Speed_Combo = New System.Windows.Forms.ComboBox
        Me.Speed_Label = New System.Windows.Forms.Label
        Me.Attack_Combo = New System.Windows.Forms.ComboBox
        Me.Attack_Label = New System.Windows.Forms.Label
        Me.Defensive_Tab = New System.Windows.Forms.TabPage
        Me.Weakness_OptionBox = New OptionBox.OptionBox
        Me.WElemVeryWeak_Check = New System.Windows.Forms.CheckBox
        Me.WElem6_Check = New System.Windows.Forms.CheckBox
        Me.WElemAir_Check = New System.Windows.Forms.CheckBox
        Me.WElemSacred_Check = New System.Windows.Forms.CheckBox
        Me.WElemDarkness_Check = New System.Windows.Forms.CheckBox
        Me.WElemLightning_Check = New System.Windows.Forms.CheckBox
        Me.WElemIce_Check = New System.Windows.Forms.CheckBox
        Me.WElemFire_Check = New System.Windows.Forms.CheckBox
        Me.DProperties_OptionBox = New OptionBox.OptionBox
        Me.DStatusCurse_Check = New System.Windows.Forms.CheckBox
        Me.DStatusFloat_Check = New System.Windows.Forms.CheckBox
        Me.DStatusHold_Check = New System.Windows.Forms.CheckBox
        Me.DStatusSleep_Check = New System.Windows.Forms.CheckBox
        Me.DStatusCharm_Check = New System.Windows.Forms.CheckBox
        Me.DStatusBerserk_Check = New System.Windows.Forms.CheckBox
        Me.DStatusPetrify_Check = New System.Windows.Forms.CheckBox
        Me.DStatusD_Check = New System.Windows.Forms.CheckBox
        Me.DStatusSwoon_Check = New System.Windows.Forms.CheckBox
        Me.DStatusStone_Check = New System.Windows.Forms.CheckBox
        Me.DStatusFrog_Check = New System.Windows.Forms.CheckBox
        Me.DStatusTiny_Check = New System.Windows.Forms.CheckBox
        Me.DStatusPiggy_Check = New System.Windows.Forms.CheckBox
        Me.DStatusSilence_Check = New System.Windows.Forms.CheckBox
        Me.DStatusBlind_Check = New System.Windows.Forms.CheckBox
        Me.DStatusPoison_Check = New System.Windows.Forms.CheckBox
        Me.DElemImmune_Check = New System.Windows.Forms.CheckBox
        Me.DElemAbsorbs_Check = New System.Windows.Forms.CheckBox
        Me.DElemAir_Check = New System.Windows.Forms.CheckBox
        Me.DElemSacred_Check = New System.Windows.Forms.CheckBox
        Me.DElemDarkness_Check = New System.Windows.Forms.CheckBox
        Me.DElemLightning_Check = New System.Windows.Forms.CheckBox
        Me.DElemIce_Check = New System.Windows.Forms.CheckBox
        Me.DElemFire_Check = New System.Windows.Forms.CheckBox
        Me.MagDef_Combo = New System.Windows.Forms.ComboBox
        Me.MagDef_Label = New System.Windows.Forms.Label
        Me.Defense_Combo = New System.Windows.Forms.ComboBox
        Me.Defense_Label = New System.Windows.Forms.Label
        Me.GFX_Tab = New System.Windows.Forms.TabPage
        Me.NormalEnemy_Radio = New System.Windows.Forms.RadioButton
        Me.SpecialGFX_Radio = New System.Windows.Forms.RadioButton
        Me.CharEnemy_Radio = New System.Windows.Forms.RadioButton
        Me.EnemyForm_Combo = New System.Windows.Forms.ComboBox
        Me.CharClass_Combo = New System.Windows.Forms.ComboBox
        Me.EnemySize_Combo = New System.Windows.Forms.ComboBox
        Me.GFXPointerHex_Text = New System.Windows.Forms.TextBox
        Me.GFXPointerDec_Text = New System.Windows.Forms.TextBox
        Me.GFXPointer_Label = New System.Windows.Forms.Label
        Me.Palette_PictureBox = New System.Windows.Forms.PictureBox
        Me.Palette_Combo = New System.Windows.Forms.ComboBox
        Me.Enemy2_PictureBox = New System.Windows.Forms.PictureBox
        Me.Enemy_TabControl.SuspendLayout()
        Me.EnemyStats_Tab.SuspendLayout()
        Me.CreatureType_OptionBox.SuspendLayout()
        Me.Attack_Tab.SuspendLayout()
        Me.EndOfCombat_Tab.SuspendLayout()
        Me.Offensive_Tab.SuspendLayout()
        Me.OProperties_OptionBox.SuspendLayout()
        Me.Defensive_Tab.SuspendLayout()
        Me.Weakness_OptionBox.SuspendLayout()
        Me.DProperties_OptionBox.SuspendLayout()
        Me.GFX_Tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'Enemy_List
        '
        Me.Enemy_List.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Enemy_List.ItemHeight = 16
        Me.Enemy_List.Location = New System.Drawing.Point(8, 8)
        Me.Enemy_List.Name = "Enemy_List"
        Me.Enemy_List.Size = New System.Drawing.Size(144, 324)
        Me.Enemy_List.TabIndex = 0
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 344)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 15
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 344)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 14
        Me.UndoAll_Button.Text = "All"
        '
        'UndoEnemy_Button
        '
        Me.UndoEnemy_Button.Location = New System.Drawing.Point(64, 344)
        Me.UndoEnemy_Button.Name = "UndoEnemy_Button"
        Me.UndoEnemy_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoEnemy_Button.TabIndex = 13
        Me.UndoEnemy_Button.Text = "Enemy"
        '
        'Apply_Button
        '
        Me.Apply_Button.Location = New System.Drawing.Point(456, 344)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 12
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(384, 344)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(312, 344)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = "OK"
        '
        'Name_PictureBox
        '
        Me.Name_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Name_PictureBox.Location = New System.Drawing.Point(160, 40)
        Me.Name_PictureBox.Name = "Name_PictureBox"
        Me.Name_PictureBox.Size = New System.Drawing.Size(134, 22)
        Me.Name_PictureBox.TabIndex = 17
        Me.Name_PictureBox.TabStop = False
        '
        'Name_Text
        '
        Me.Name_Text.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name_Text.Location = New System.Drawing.Point(160, 8)
        Me.Name_Text.MaxLength = 36
        Me.Name_Text.Name = "Name_Text"
        Me.Name_Text.Size = New System.Drawing.Size(360, 26)
        Me.Name_Text.TabIndex = 16
        Me.Name_Text.Text = ""
        '
        'Enemy_TabControl
        '
        Me.Enemy_TabControl.Controls.Add(Me.EnemyStats_Tab)
        Me.Enemy_TabControl.Controls.Add(Me.Attack_Tab)
        Me.Enemy_TabControl.Controls.Add(Me.EndOfCombat_Tab)
        Me.Enemy_TabControl.Controls.Add(Me.Offensive_Tab)
        Me.Enemy_TabControl.Controls.Add(Me.Defensive_Tab)
        Me.Enemy_TabControl.Controls.Add(Me.GFX_Tab)
        Me.Enemy_TabControl.Location = New System.Drawing.Point(160, 72)
        Me.Enemy_TabControl.Name = "Enemy_TabControl"
        Me.Enemy_TabControl.SelectedIndex = 0
        Me.Enemy_TabControl.Size = New System.Drawing.Size(360, 264)
        Me.Enemy_TabControl.TabIndex = 18
        '
        'EnemyStats_Tab
        '
        Me.EnemyStats_Tab.Controls.Add(Me.Enemy_PictureBox)
        Me.EnemyStats_Tab.Controls.Add(Me.CreatureType_OptionBox)
        Me.EnemyStats_Tab.Controls.Add(Me.MPExpl_Label)
        Me.EnemyStats_Tab.Controls.Add(Me.MP_Text)
        Me.EnemyStats_Tab.Controls.Add(Me.MP_Label)
        Me.EnemyStats_Tab.Controls.Add(Me.HP_Text)
        Me.EnemyStats_Tab.Controls.Add(Me.HP_Label)
        Me.EnemyStats_Tab.Controls.Add(Me.Boss_Check)
        Me.EnemyStats_Tab.Controls.Add(Me.Level_Label)
        Me.EnemyStats_Tab.Controls.Add(Me.Level_Text)
        Me.EnemyStats_Tab.Location = New System.Drawing.Point(4, 22)
        Me.EnemyStats_Tab.Name = "EnemyStats_Tab"
        Me.EnemyStats_Tab.Size = New System.Drawing.Size(352, 238)
        Me.EnemyStats_Tab.TabIndex = 0
        Me.EnemyStats_Tab.Text = "Stats"
        '
        'Enemy_PictureBox
        '
        Me.Enemy_PictureBox.BackColor = System.Drawing.SystemColors.Control
        Me.Enemy_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Enemy_PictureBox.Location = New System.Drawing.Point(16, 72)
        Me.Enemy_PictureBox.Name = "Enemy_PictureBox"
        Me.Enemy_PictureBox.Size = New System.Drawing.Size(192, 160)
        Me.Enemy_PictureBox.TabIndex = 19
        Me.Enemy_PictureBox.TabStop = False
        '
        'CreatureType_OptionBox
        '
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialUndead_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialMage_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialSlime_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialGiant_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialSpirit_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialReptile_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialMachine_Check)
        Me.CreatureType_OptionBox.Controls.Add(Me.RacialDragon_Check)
        Me.CreatureType_OptionBox.Location = New System.Drawing.Point(224, 72)
        Me.CreatureType_OptionBox.Name = "CreatureType_OptionBox"
        Me.CreatureType_OptionBox.Size = New System.Drawing.Size(96, 152)
        Me.CreatureType_OptionBox.TabIndex = 8
        Me.CreatureType_OptionBox.TabStop = False
        Me.CreatureType_OptionBox.Text = "Creature Type"
        '
        'RacialUndead_Check
        '
        Me.RacialUndead_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialUndead_Check.Location = New System.Drawing.Point(8, 128)
        Me.RacialUndead_Check.Name = "RacialUndead_Check"
        Me.RacialUndead_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialUndead_Check.TabIndex = 7
        Me.RacialUndead_Check.Tag = "7"
        Me.RacialUndead_Check.Text = "Undead"
        '
        'RacialMage_Check
        '
        Me.RacialMage_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialMage_Check.Location = New System.Drawing.Point(8, 112)
        Me.RacialMage_Check.Name = "RacialMage_Check"
        Me.RacialMage_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialMage_Check.TabIndex = 6
        Me.RacialMage_Check.Tag = "6"
        Me.RacialMage_Check.Text = "Mage"
        '
        'RacialSlime_Check
        '
        Me.RacialSlime_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialSlime_Check.Location = New System.Drawing.Point(8, 96)
        Me.RacialSlime_Check.Name = "RacialSlime_Check"
        Me.RacialSlime_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialSlime_Check.TabIndex = 5
        Me.RacialSlime_Check.Tag = "5"
        Me.RacialSlime_Check.Text = "Slime"
        '
        'RacialGiant_Check
        '
        Me.RacialGiant_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialGiant_Check.Location = New System.Drawing.Point(8, 80)
        Me.RacialGiant_Check.Name = "RacialGiant_Check"
        Me.RacialGiant_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialGiant_Check.TabIndex = 4
        Me.RacialGiant_Check.Tag = "4"
        Me.RacialGiant_Check.Text = "Giant"
        '
        'RacialSpirit_Check
        '
        Me.RacialSpirit_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialSpirit_Check.Location = New System.Drawing.Point(8, 64)
        Me.RacialSpirit_Check.Name = "RacialSpirit_Check"
        Me.RacialSpirit_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialSpirit_Check.TabIndex = 3
        Me.RacialSpirit_Check.Tag = "3"
        Me.RacialSpirit_Check.Text = "Spirit"
        '
        'RacialReptile_Check
        '
        Me.RacialReptile_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialReptile_Check.Location = New System.Drawing.Point(8, 48)
        Me.RacialReptile_Check.Name = "RacialReptile_Check"
        Me.RacialReptile_Check.Size = New System.Drawing.Size(80, 20)
        Me.RacialReptile_Check.TabIndex = 2
        Me.RacialReptile_Check.Tag = "2"
        Me.RacialReptile_Check.Text = "Reptile"
        '
        'RacialMachine_Check
        '
        Me.RacialMachine_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RacialMachine_Check.Location = New System.Drawing.Point(8, 32)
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
        'MPExpl_Label
        '
        Me.MPExpl_Label.Location = New System.Drawing.Point(280, 40)
        Me.MPExpl_Label.Name = "MPExpl_Label"
        Me.MPExpl_Label.Size = New System.Drawing.Size(64, 20)
        Me.MPExpl_Label.TabIndex = 7
        Me.MPExpl_Label.Text = "= HP / 16"
        Me.MPExpl_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MP_Text
        '
        Me.MP_Text.Location = New System.Drawing.Point(216, 40)
        Me.MP_Text.MaxLength = 5
        Me.MP_Text.Name = "MP_Text"
        Me.MP_Text.ReadOnly = True
        Me.MP_Text.Size = New System.Drawing.Size(64, 20)
        Me.MP_Text.TabIndex = 6
        Me.MP_Text.Text = ""
        '
        'MP_Label
        '
        Me.MP_Label.Location = New System.Drawing.Point(176, 40)
        Me.MP_Label.Name = "MP_Label"
        Me.MP_Label.Size = New System.Drawing.Size(32, 20)
        Me.MP_Label.TabIndex = 5
        Me.MP_Label.Text = "MP"
        Me.MP_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HP_Text
        '
        Me.HP_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HP_Text.Location = New System.Drawing.Point(72, 40)
        Me.HP_Text.MaxLength = 5
        Me.HP_Text.Name = "HP_Text"
        Me.HP_Text.Size = New System.Drawing.Size(64, 20)
        Me.HP_Text.TabIndex = 4
        Me.HP_Text.Text = ""
        '
        'HP_Label
        '
        Me.HP_Label.Location = New System.Drawing.Point(8, 40)
        Me.HP_Label.Name = "HP_Label"
        Me.HP_Label.Size = New System.Drawing.Size(64, 20)
        Me.HP_Label.TabIndex = 3
        Me.HP_Label.Text = "HP"
        Me.HP_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Boss_Check
        '
        Me.Boss_Check.Location = New System.Drawing.Point(176, 8)
        Me.Boss_Check.Name = "Boss_Check"
        Me.Boss_Check.Size = New System.Drawing.Size(128, 24)
        Me.Boss_Check.TabIndex = 2
        Me.Boss_Check.Text = "Enemy is a Boss"
        '
        'Level_Label
        '
        Me.Level_Label.Location = New System.Drawing.Point(8, 8)
        Me.Level_Label.Name = "Level_Label"
        Me.Level_Label.Size = New System.Drawing.Size(64, 20)
        Me.Level_Label.TabIndex = 1
        Me.Level_Label.Text = "Level"
        Me.Level_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Level_Text
        '
        Me.Level_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Level_Text.Location = New System.Drawing.Point(72, 8)
        Me.Level_Text.MaxLength = 5
        Me.Level_Text.Name = "Level_Text"
        Me.Level_Text.Size = New System.Drawing.Size(64, 20)
        Me.Level_Text.TabIndex = 0
        Me.Level_Text.Text = ""
        '
        'Attack_Tab
        '
        Me.Attack_Tab.Controls.Add(Me.Moon_Check)
        Me.Attack_Tab.Controls.Add(Me.CounterAttack_List)
        Me.Attack_Tab.Controls.Add(Me.CounterAttack_Combo)
        Me.Attack_Tab.Controls.Add(Me.CounterAttack_Check)
        Me.Attack_Tab.Controls.Add(Me.AttSeq_List)
        Me.Attack_Tab.Controls.Add(Me.AttSeq_Combo)
        Me.Attack_Tab.Controls.Add(Me.AttSeq_Label)
        Me.Attack_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Attack_Tab.Name = "Attack_Tab"
        Me.Attack_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Attack_Tab.TabIndex = 2
        Me.Attack_Tab.Text = "Attack"
        '
        'Moon_Check
        '
        Me.Moon_Check.Location = New System.Drawing.Point(8, 224)
        Me.Moon_Check.Name = "Moon_Check"
        Me.Moon_Check.Size = New System.Drawing.Size(336, 16)
        Me.Moon_Check.TabIndex = 6
        Me.Moon_Check.Text = "Click here if Enemy is on the moon (different attack seqs.)"
        '
        'CounterAttack_List
        '
        Me.CounterAttack_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CounterAttack_List.ItemHeight = 12
        Me.CounterAttack_List.Location = New System.Drawing.Point(184, 72)
        Me.CounterAttack_List.Name = "CounterAttack_List"
        Me.CounterAttack_List.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.CounterAttack_List.Size = New System.Drawing.Size(160, 148)
        Me.CounterAttack_List.TabIndex = 5
        '
        'CounterAttack_Combo
        '
        Me.CounterAttack_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CounterAttack_Combo.Enabled = False
        Me.CounterAttack_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CounterAttack_Combo.Location = New System.Drawing.Point(184, 40)
        Me.CounterAttack_Combo.Name = "CounterAttack_Combo"
        Me.CounterAttack_Combo.Size = New System.Drawing.Size(160, 22)
        Me.CounterAttack_Combo.TabIndex = 4
        '
        'CounterAttack_Check
        '
        Me.CounterAttack_Check.Location = New System.Drawing.Point(184, 8)
        Me.CounterAttack_Check.Name = "CounterAttack_Check"
        Me.CounterAttack_Check.Size = New System.Drawing.Size(160, 20)
        Me.CounterAttack_Check.TabIndex = 3
        Me.CounterAttack_Check.Text = "Counter Attack"
        Me.CounterAttack_Check.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AttSeq_List
        '
        Me.AttSeq_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttSeq_List.ItemHeight = 12
        Me.AttSeq_List.Location = New System.Drawing.Point(8, 72)
        Me.AttSeq_List.Name = "AttSeq_List"
        Me.AttSeq_List.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.AttSeq_List.Size = New System.Drawing.Size(160, 148)
        Me.AttSeq_List.TabIndex = 2
        '
        'AttSeq_Combo
        '
        Me.AttSeq_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AttSeq_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttSeq_Combo.Location = New System.Drawing.Point(8, 40)
        Me.AttSeq_Combo.Name = "AttSeq_Combo"
        Me.AttSeq_Combo.Size = New System.Drawing.Size(160, 22)
        Me.AttSeq_Combo.TabIndex = 1
        '
        'AttSeq_Label
        '
        Me.AttSeq_Label.Location = New System.Drawing.Point(8, 8)
        Me.AttSeq_Label.Name = "AttSeq_Label"
        Me.AttSeq_Label.Size = New System.Drawing.Size(160, 20)
        Me.AttSeq_Label.TabIndex = 0
        Me.AttSeq_Label.Text = "Attack Sequence"
        Me.AttSeq_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EndOfCombat_Tab
        '
        Me.EndOfCombat_Tab.Controls.Add(Me.ItemsDropped_Combo)
        Me.EndOfCombat_Tab.Controls.Add(Me.ItemsDropped_Label)
        Me.EndOfCombat_Tab.Controls.Add(Me.DropFreq_Combo)
        Me.EndOfCombat_Tab.Controls.Add(Me.DropFreq_Label)
        Me.EndOfCombat_Tab.Controls.Add(Me.XP_Text)
        Me.EndOfCombat_Tab.Controls.Add(Me.XP_Label)
        Me.EndOfCombat_Tab.Controls.Add(Me.GP_Text)
        Me.EndOfCombat_Tab.Controls.Add(Me.GP_Label)
        Me.EndOfCombat_Tab.Location = New System.Drawing.Point(4, 22)
        Me.EndOfCombat_Tab.Name = "EndOfCombat_Tab"
        Me.EndOfCombat_Tab.Size = New System.Drawing.Size(352, 238)
        Me.EndOfCombat_Tab.TabIndex = 1
        Me.EndOfCombat_Tab.Text = "Wins"
        '
        'ItemsDropped_Combo
        '
        Me.ItemsDropped_Combo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ItemsDropped_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ItemsDropped_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemsDropped_Combo.ItemHeight = 32
        Me.ItemsDropped_Combo.Location = New System.Drawing.Point(8, 160)
        Me.ItemsDropped_Combo.Name = "ItemsDropped_Combo"
        Me.ItemsDropped_Combo.Size = New System.Drawing.Size(256, 38)
        Me.ItemsDropped_Combo.TabIndex = 7
        '
        'ItemsDropped_Label
        '
        Me.ItemsDropped_Label.Location = New System.Drawing.Point(8, 128)
        Me.ItemsDropped_Label.Name = "ItemsDropped_Label"
        Me.ItemsDropped_Label.Size = New System.Drawing.Size(256, 32)
        Me.ItemsDropped_Label.TabIndex = 6
        Me.ItemsDropped_Label.Text = "Items Dropped"
        Me.ItemsDropped_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DropFreq_Combo
        '
        Me.DropFreq_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DropFreq_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropFreq_Combo.Items.AddRange(New Object() {"Never", "5%", "25%", "Always"})
        Me.DropFreq_Combo.Location = New System.Drawing.Point(104, 88)
        Me.DropFreq_Combo.Name = "DropFreq_Combo"
        Me.DropFreq_Combo.Size = New System.Drawing.Size(64, 22)
        Me.DropFreq_Combo.TabIndex = 5
        '
        'DropFreq_Label
        '
        Me.DropFreq_Label.Location = New System.Drawing.Point(8, 88)
        Me.DropFreq_Label.Name = "DropFreq_Label"
        Me.DropFreq_Label.Size = New System.Drawing.Size(96, 21)
        Me.DropFreq_Label.TabIndex = 4
        Me.DropFreq_Label.Text = "Drop Frequency"
        Me.DropFreq_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XP_Text
        '
        Me.XP_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XP_Text.Location = New System.Drawing.Point(240, 24)
        Me.XP_Text.Name = "XP_Text"
        Me.XP_Text.Size = New System.Drawing.Size(64, 20)
        Me.XP_Text.TabIndex = 3
        Me.XP_Text.Text = ""
        '
        'XP_Label
        '
        Me.XP_Label.Location = New System.Drawing.Point(176, 24)
        Me.XP_Label.Name = "XP_Label"
        Me.XP_Label.Size = New System.Drawing.Size(64, 20)
        Me.XP_Label.TabIndex = 2
        Me.XP_Label.Text = "XP"
        Me.XP_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GP_Text
        '
        Me.GP_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_Text.Location = New System.Drawing.Point(72, 24)
        Me.GP_Text.Name = "GP_Text"
        Me.GP_Text.Size = New System.Drawing.Size(64, 20)
        Me.GP_Text.TabIndex = 1
        Me.GP_Text.Text = ""
        '
        'GP_Label
        '
        Me.GP_Label.Location = New System.Drawing.Point(8, 24)
        Me.GP_Label.Name = "GP_Label"
        Me.GP_Label.Size = New System.Drawing.Size(64, 20)
        Me.GP_Label.TabIndex = 0
        Me.GP_Label.Text = "GP"
        Me.GP_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Offensive_Tab
        '
        Me.Offensive_Tab.Controls.Add(Me.OProperties_OptionBox)
        Me.Offensive_Tab.Controls.Add(Me.SpellPower_Text)
        Me.Offensive_Tab.Controls.Add(Me.SpellPower_Label)
        Me.Offensive_Tab.Controls.Add(Me.Speed_Combo)
        Me.Offensive_Tab.Controls.Add(Me.Speed_Label)
        Me.Offensive_Tab.Controls.Add(Me.Attack_Combo)
        Me.Offensive_Tab.Controls.Add(Me.Attack_Label)
        Me.Offensive_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Offensive_Tab.Name = "Offensive_Tab"
        Me.Offensive_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Offensive_Tab.TabIndex = 3
        Me.Offensive_Tab.Text = "Offensive"
        '
        'OProperties_OptionBox
        '
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusCurse_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusFloat_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusHold_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusSleep_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusCharm_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusBerserk_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusPetrify_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusD_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusSwoon_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusStone_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusFrog_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusTiny_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusPiggy_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusSilence_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusBlind_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OStatusPoison_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElem7_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemDrain_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemAir_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemSacred_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemDarkness_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemLightning_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemIce_Check)
        Me.OProperties_OptionBox.Controls.Add(Me.OElemFire_Check)
        Me.OProperties_OptionBox.Location = New System.Drawing.Point(64, 80)
        Me.OProperties_OptionBox.Name = "OProperties_OptionBox"
        Me.OProperties_OptionBox.Size = New System.Drawing.Size(232, 152)
        Me.OProperties_OptionBox.TabIndex = 21
        Me.OProperties_OptionBox.TabStop = False
        Me.OProperties_OptionBox.Text = "Elem. Attack and Status Properties"
        '
        'OStatusCurse_Check
        '
        Me.OStatusCurse_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusCurse_Check.Location = New System.Drawing.Point(152, 128)
        Me.OStatusCurse_Check.Name = "OStatusCurse_Check"
        Me.OStatusCurse_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusCurse_Check.TabIndex = 23
        Me.OStatusCurse_Check.Tag = "23"
        '
        'OStatusFloat_Check
        '
        Me.OStatusFloat_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusFloat_Check.Location = New System.Drawing.Point(152, 112)
        Me.OStatusFloat_Check.Name = "OStatusFloat_Check"
        Me.OStatusFloat_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusFloat_Check.TabIndex = 22
        Me.OStatusFloat_Check.Tag = "22"
        '
        'OStatusHold_Check
        '
        Me.OStatusHold_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusHold_Check.Location = New System.Drawing.Point(152, 96)
        Me.OStatusHold_Check.Name = "OStatusHold_Check"
        Me.OStatusHold_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusHold_Check.TabIndex = 21
        Me.OStatusHold_Check.Tag = "21"
        '
        'OStatusSleep_Check
        '
        Me.OStatusSleep_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusSleep_Check.Location = New System.Drawing.Point(152, 80)
        Me.OStatusSleep_Check.Name = "OStatusSleep_Check"
        Me.OStatusSleep_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusSleep_Check.TabIndex = 20
        Me.OStatusSleep_Check.Tag = "20"
        '
        'OStatusCharm_Check
        '
        Me.OStatusCharm_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusCharm_Check.Location = New System.Drawing.Point(152, 64)
        Me.OStatusCharm_Check.Name = "OStatusCharm_Check"
        Me.OStatusCharm_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusCharm_Check.TabIndex = 19
        Me.OStatusCharm_Check.Tag = "19"
        '
        'OStatusBerserk_Check
        '
        Me.OStatusBerserk_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusBerserk_Check.Location = New System.Drawing.Point(152, 48)
        Me.OStatusBerserk_Check.Name = "OStatusBerserk_Check"
        Me.OStatusBerserk_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusBerserk_Check.TabIndex = 18
        Me.OStatusBerserk_Check.Tag = "18"
        '
        'OStatusPetrify_Check
        '
        Me.OStatusPetrify_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusPetrify_Check.Location = New System.Drawing.Point(152, 32)
        Me.OStatusPetrify_Check.Name = "OStatusPetrify_Check"
        Me.OStatusPetrify_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusPetrify_Check.TabIndex = 17
        Me.OStatusPetrify_Check.Tag = "17"
        '
        'OStatusD_Check
        '
        Me.OStatusD_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusD_Check.Location = New System.Drawing.Point(152, 16)
        Me.OStatusD_Check.Name = "OStatusD_Check"
        Me.OStatusD_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusD_Check.TabIndex = 16
        Me.OStatusD_Check.Tag = "16"
        '
        'OStatusSwoon_Check
        '
        Me.OStatusSwoon_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusSwoon_Check.Location = New System.Drawing.Point(80, 128)
        Me.OStatusSwoon_Check.Name = "OStatusSwoon_Check"
        Me.OStatusSwoon_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusSwoon_Check.TabIndex = 15
        Me.OStatusSwoon_Check.Tag = "15"
        '
        'OStatusStone_Check
        '
        Me.OStatusStone_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusStone_Check.Location = New System.Drawing.Point(80, 112)
        Me.OStatusStone_Check.Name = "OStatusStone_Check"
        Me.OStatusStone_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusStone_Check.TabIndex = 14
        Me.OStatusStone_Check.Tag = "14"
        '
        'OStatusFrog_Check
        '
        Me.OStatusFrog_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusFrog_Check.Location = New System.Drawing.Point(80, 96)
        Me.OStatusFrog_Check.Name = "OStatusFrog_Check"
        Me.OStatusFrog_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusFrog_Check.TabIndex = 13
        Me.OStatusFrog_Check.Tag = "13"
        '
        'OStatusTiny_Check
        '
        Me.OStatusTiny_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusTiny_Check.Location = New System.Drawing.Point(80, 80)
        Me.OStatusTiny_Check.Name = "OStatusTiny_Check"
        Me.OStatusTiny_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusTiny_Check.TabIndex = 12
        Me.OStatusTiny_Check.Tag = "12"
        '
        'OStatusPiggy_Check
        '
        Me.OStatusPiggy_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusPiggy_Check.Location = New System.Drawing.Point(80, 64)
        Me.OStatusPiggy_Check.Name = "OStatusPiggy_Check"
        Me.OStatusPiggy_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusPiggy_Check.TabIndex = 11
        Me.OStatusPiggy_Check.Tag = "11"
        '
        'OStatusSilence_Check
        '
        Me.OStatusSilence_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusSilence_Check.Location = New System.Drawing.Point(80, 48)
        Me.OStatusSilence_Check.Name = "OStatusSilence_Check"
        Me.OStatusSilence_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusSilence_Check.TabIndex = 10
        Me.OStatusSilence_Check.Tag = "10"
        '
        'OStatusBlind_Check
        '
        Me.OStatusBlind_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusBlind_Check.Location = New System.Drawing.Point(80, 32)
        Me.OStatusBlind_Check.Name = "OStatusBlind_Check"
        Me.OStatusBlind_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusBlind_Check.TabIndex = 9
        Me.OStatusBlind_Check.Tag = "9"
        '
        'OStatusPoison_Check
        '
        Me.OStatusPoison_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OStatusPoison_Check.Location = New System.Drawing.Point(80, 16)
        Me.OStatusPoison_Check.Name = "OStatusPoison_Check"
        Me.OStatusPoison_Check.Size = New System.Drawing.Size(72, 16)
        Me.OStatusPoison_Check.TabIndex = 8
        Me.OStatusPoison_Check.Tag = "8"
        '
        'OElem7_Check
        '
        Me.OElem7_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElem7_Check.Location = New System.Drawing.Point(8, 128)
        Me.OElem7_Check.Name = "OElem7_Check"
        Me.OElem7_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElem7_Check.TabIndex = 7
        Me.OElem7_Check.Tag = "7"
        Me.OElem7_Check.Text = "?"
        '
        'OElemDrain_Check
        '
        Me.OElemDrain_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemDrain_Check.Location = New System.Drawing.Point(8, 112)
        Me.OElemDrain_Check.Name = "OElemDrain_Check"
        Me.OElemDrain_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemDrain_Check.TabIndex = 6
        Me.OElemDrain_Check.Tag = "6"
        Me.OElemDrain_Check.Text = "Drain"
        '
        'OElemAir_Check
        '
        Me.OElemAir_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemAir_Check.Location = New System.Drawing.Point(8, 96)
        Me.OElemAir_Check.Name = "OElemAir_Check"
        Me.OElemAir_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemAir_Check.TabIndex = 5
        Me.OElemAir_Check.Tag = "5"
        Me.OElemAir_Check.Text = "Air"
        '
        'OElemSacred_Check
        '
        Me.OElemSacred_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemSacred_Check.Location = New System.Drawing.Point(8, 80)
        Me.OElemSacred_Check.Name = "OElemSacred_Check"
        Me.OElemSacred_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemSacred_Check.TabIndex = 4
        Me.OElemSacred_Check.Tag = "4"
        Me.OElemSacred_Check.Text = "Sacred"
        '
        'OElemDarkness_Check
        '
        Me.OElemDarkness_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemDarkness_Check.Location = New System.Drawing.Point(8, 64)
        Me.OElemDarkness_Check.Name = "OElemDarkness_Check"
        Me.OElemDarkness_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemDarkness_Check.TabIndex = 3
        Me.OElemDarkness_Check.Tag = "3"
        Me.OElemDarkness_Check.Text = "Darkness"
        '
        'OElemLightning_Check
        '
        Me.OElemLightning_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemLightning_Check.Location = New System.Drawing.Point(8, 48)
        Me.OElemLightning_Check.Name = "OElemLightning_Check"
        Me.OElemLightning_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemLightning_Check.TabIndex = 2
        Me.OElemLightning_Check.Tag = "2"
        Me.OElemLightning_Check.Text = "Lightning"
        '
        'OElemIce_Check
        '
        Me.OElemIce_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemIce_Check.Location = New System.Drawing.Point(8, 32)
        Me.OElemIce_Check.Name = "OElemIce_Check"
        Me.OElemIce_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemIce_Check.TabIndex = 1
        Me.OElemIce_Check.Tag = "1"
        Me.OElemIce_Check.Text = "Ice"
        '
        'OElemFire_Check
        '
        Me.OElemFire_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OElemFire_Check.Location = New System.Drawing.Point(8, 16)
        Me.OElemFire_Check.Name = "OElemFire_Check"
        Me.OElemFire_Check.Size = New System.Drawing.Size(72, 16)
        Me.OElemFire_Check.TabIndex = 0
        Me.OElemFire_Check.Tag = "0"
        Me.OElemFire_Check.Text = "Fire"
        '
        'SpellPower_Text
        '
        Me.SpellPower_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpellPower_Text.Location = New System.Drawing.Point(72, 56)
        Me.SpellPower_Text.MaxLength = 5
        Me.SpellPower_Text.Name = "SpellPower_Text"
        Me.SpellPower_Text.Size = New System.Drawing.Size(64, 20)
        Me.SpellPower_Text.TabIndex = 20
        Me.SpellPower_Text.Text = ""
        '
        'SpellPower_Label
        '
        Me.SpellPower_Label.Location = New System.Drawing.Point(8, 56)
        Me.SpellPower_Label.Name = "SpellPower_Label"
        Me.SpellPower_Label.Size = New System.Drawing.Size(64, 20)
        Me.SpellPower_Label.TabIndex = 19
        Me.SpellPower_Label.Text = "Spell Pow."
        Me.SpellPower_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Speed_Combo
        '
        Me.Speed_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Speed_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speed_Combo.Location = New System.Drawing.Point(72, 32)
        Me.Speed_Combo.Name = "Speed_Combo"
        Me.Speed_Combo.Size = New System.Drawing.Size(160, 22)
        Me.Speed_Combo.TabIndex = 18
        '
        'Speed_Label
        '
        Me.Speed_Label.Location = New System.Drawing.Point(8, 32)
        Me.Speed_Label.Name = "Speed_Label"
        Me.Speed_Label.Size = New System.Drawing.Size(64, 21)
        Me.Speed_Label.TabIndex = 17
        Me.Speed_Label.Text = "Speed"
        Me.Speed_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Attack_Combo
        '
        Me.Attack_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Attack_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attack_Combo.Location = New System.Drawing.Point(72, 8)
        Me.Attack_Combo.Name = "Attack_Combo"
        Me.Attack_Combo.Size = New System.Drawing.Size(160, 22)
        Me.Attack_Combo.TabIndex = 12
        '
        'Attack_Label
        '
        Me.Attack_Label.Location = New System.Drawing.Point(8, 8)
        Me.Attack_Label.Name = "Attack_Label"
        Me.Attack_Label.Size = New System.Drawing.Size(64, 21)
        Me.Attack_Label.TabIndex = 11
        Me.Attack_Label.Text = "Attack"
        Me.Attack_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Defensive_Tab
        '
        Me.Defensive_Tab.Controls.Add(Me.Weakness_OptionBox)
        Me.Defensive_Tab.Controls.Add(Me.DProperties_OptionBox)
        Me.Defensive_Tab.Controls.Add(Me.MagDef_Combo)
        Me.Defensive_Tab.Controls.Add(Me.MagDef_Label)
        Me.Defensive_Tab.Controls.Add(Me.Defense_Combo)
        Me.Defensive_Tab.Controls.Add(Me.Defense_Label)
        Me.Defensive_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Defensive_Tab.Name = "Defensive_Tab"
        Me.Defensive_Tab.Size = New System.Drawing.Size(352, 238)
        Me.Defensive_Tab.TabIndex = 4
        Me.Defensive_Tab.Text = "Defensive"
        '
        'Weakness_OptionBox
        '
        Me.Weakness_OptionBox.Controls.Add(Me.WElemVeryWeak_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElem6_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemAir_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemSacred_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemDarkness_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemLightning_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemIce_Check)
        Me.Weakness_OptionBox.Controls.Add(Me.WElemFire_Check)
        Me.Weakness_OptionBox.Location = New System.Drawing.Point(256, 80)
        Me.Weakness_OptionBox.Name = "Weakness_OptionBox"
        Me.Weakness_OptionBox.Size = New System.Drawing.Size(88, 152)
        Me.Weakness_OptionBox.TabIndex = 20
        Me.Weakness_OptionBox.TabStop = False
        Me.Weakness_OptionBox.Text = "Weakness"
        '
        'WElemVeryWeak_Check
        '
        Me.WElemVeryWeak_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemVeryWeak_Check.Location = New System.Drawing.Point(8, 128)
        Me.WElemVeryWeak_Check.Name = "WElemVeryWeak_Check"
        Me.WElemVeryWeak_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemVeryWeak_Check.TabIndex = 7
        Me.WElemVeryWeak_Check.Tag = "7"
        Me.WElemVeryWeak_Check.Text = "Weak+"
        '
        'WElem6_Check
        '
        Me.WElem6_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElem6_Check.Location = New System.Drawing.Point(8, 112)
        Me.WElem6_Check.Name = "WElem6_Check"
        Me.WElem6_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElem6_Check.TabIndex = 6
        Me.WElem6_Check.Tag = "6"
        Me.WElem6_Check.Text = "?"
        '
        'WElemAir_Check
        '
        Me.WElemAir_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemAir_Check.Location = New System.Drawing.Point(8, 96)
        Me.WElemAir_Check.Name = "WElemAir_Check"
        Me.WElemAir_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemAir_Check.TabIndex = 5
        Me.WElemAir_Check.Tag = "5"
        Me.WElemAir_Check.Text = "Air"
        '
        'WElemSacred_Check
        '
        Me.WElemSacred_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemSacred_Check.Location = New System.Drawing.Point(8, 80)
        Me.WElemSacred_Check.Name = "WElemSacred_Check"
        Me.WElemSacred_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemSacred_Check.TabIndex = 4
        Me.WElemSacred_Check.Tag = "4"
        Me.WElemSacred_Check.Text = "Sacred"
        '
        'WElemDarkness_Check
        '
        Me.WElemDarkness_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemDarkness_Check.Location = New System.Drawing.Point(8, 64)
        Me.WElemDarkness_Check.Name = "WElemDarkness_Check"
        Me.WElemDarkness_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemDarkness_Check.TabIndex = 3
        Me.WElemDarkness_Check.Tag = "3"
        Me.WElemDarkness_Check.Text = "Darkness"
        '
        'WElemLightning_Check
        '
        Me.WElemLightning_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemLightning_Check.Location = New System.Drawing.Point(8, 48)
        Me.WElemLightning_Check.Name = "WElemLightning_Check"
        Me.WElemLightning_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemLightning_Check.TabIndex = 2
        Me.WElemLightning_Check.Tag = "2"
        Me.WElemLightning_Check.Text = "Lightning"
        '
        'WElemIce_Check
        '
        Me.WElemIce_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemIce_Check.Location = New System.Drawing.Point(8, 32)
        Me.WElemIce_Check.Name = "WElemIce_Check"
        Me.WElemIce_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemIce_Check.TabIndex = 1
        Me.WElemIce_Check.Tag = "1"
        Me.WElemIce_Check.Text = "Ice"
        '
        'WElemFire_Check
        '
        Me.WElemFire_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WElemFire_Check.Location = New System.Drawing.Point(8, 16)
        Me.WElemFire_Check.Name = "WElemFire_Check"
        Me.WElemFire_Check.Size = New System.Drawing.Size(72, 16)
        Me.WElemFire_Check.TabIndex = 0
        Me.WElemFire_Check.Tag = "0"
        Me.WElemFire_Check.Text = "Fire"
        '
        'DProperties_OptionBox
        '
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusCurse_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusFloat_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusHold_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusSleep_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusCharm_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusBerserk_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusPetrify_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusD_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusSwoon_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusStone_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusFrog_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusTiny_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusPiggy_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusSilence_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusBlind_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DStatusPoison_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemImmune_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemAbsorbs_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemAir_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemSacred_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemDarkness_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemLightning_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemIce_Check)
        Me.DProperties_OptionBox.Controls.Add(Me.DElemFire_Check)
        Me.DProperties_OptionBox.Location = New System.Drawing.Point(8, 80)
        Me.DProperties_OptionBox.Name = "DProperties_OptionBox"
        Me.DProperties_OptionBox.Size = New System.Drawing.Size(232, 152)
        Me.DProperties_OptionBox.TabIndex = 19
        Me.DProperties_OptionBox.TabStop = False
        Me.DProperties_OptionBox.Text = "Elem. Resistance and Status Properties"
        '
        'DStatusCurse_Check
        '
        Me.DStatusCurse_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusCurse_Check.Location = New System.Drawing.Point(152, 128)
        Me.DStatusCurse_Check.Name = "DStatusCurse_Check"
        Me.DStatusCurse_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusCurse_Check.TabIndex = 23
        Me.DStatusCurse_Check.Tag = "23"
        '
        'DStatusFloat_Check
        '
        Me.DStatusFloat_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusFloat_Check.Location = New System.Drawing.Point(152, 112)
        Me.DStatusFloat_Check.Name = "DStatusFloat_Check"
        Me.DStatusFloat_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusFloat_Check.TabIndex = 22
        Me.DStatusFloat_Check.Tag = "22"
        '
        'DStatusHold_Check
        '
        Me.DStatusHold_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusHold_Check.Location = New System.Drawing.Point(152, 96)
        Me.DStatusHold_Check.Name = "DStatusHold_Check"
        Me.DStatusHold_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusHold_Check.TabIndex = 21
        Me.DStatusHold_Check.Tag = "21"
        '
        'DStatusSleep_Check
        '
        Me.DStatusSleep_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusSleep_Check.Location = New System.Drawing.Point(152, 80)
        Me.DStatusSleep_Check.Name = "DStatusSleep_Check"
        Me.DStatusSleep_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusSleep_Check.TabIndex = 20
        Me.DStatusSleep_Check.Tag = "20"
        '
        'DStatusCharm_Check
        '
        Me.DStatusCharm_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusCharm_Check.Location = New System.Drawing.Point(152, 64)
        Me.DStatusCharm_Check.Name = "DStatusCharm_Check"
        Me.DStatusCharm_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusCharm_Check.TabIndex = 19
        Me.DStatusCharm_Check.Tag = "19"
        '
        'DStatusBerserk_Check
        '
        Me.DStatusBerserk_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusBerserk_Check.Location = New System.Drawing.Point(152, 48)
        Me.DStatusBerserk_Check.Name = "DStatusBerserk_Check"
        Me.DStatusBerserk_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusBerserk_Check.TabIndex = 18
        Me.DStatusBerserk_Check.Tag = "18"
        '
        'DStatusPetrify_Check
        '
        Me.DStatusPetrify_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusPetrify_Check.Location = New System.Drawing.Point(152, 32)
        Me.DStatusPetrify_Check.Name = "DStatusPetrify_Check"
        Me.DStatusPetrify_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusPetrify_Check.TabIndex = 17
        Me.DStatusPetrify_Check.Tag = "17"
        '
        'DStatusD_Check
        '
        Me.DStatusD_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusD_Check.Location = New System.Drawing.Point(152, 16)
        Me.DStatusD_Check.Name = "DStatusD_Check"
        Me.DStatusD_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusD_Check.TabIndex = 16
        Me.DStatusD_Check.Tag = "16"
        '
        'DStatusSwoon_Check
        '
        Me.DStatusSwoon_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusSwoon_Check.Location = New System.Drawing.Point(80, 128)
        Me.DStatusSwoon_Check.Name = "DStatusSwoon_Check"
        Me.DStatusSwoon_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusSwoon_Check.TabIndex = 15
        Me.DStatusSwoon_Check.Tag = "15"
        '
        'DStatusStone_Check
        '
        Me.DStatusStone_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusStone_Check.Location = New System.Drawing.Point(80, 112)
        Me.DStatusStone_Check.Name = "DStatusStone_Check"
        Me.DStatusStone_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusStone_Check.TabIndex = 14
        Me.DStatusStone_Check.Tag = "14"
        '
        'DStatusFrog_Check
        '
        Me.DStatusFrog_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusFrog_Check.Location = New System.Drawing.Point(80, 96)
        Me.DStatusFrog_Check.Name = "DStatusFrog_Check"
        Me.DStatusFrog_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusFrog_Check.TabIndex = 13
        Me.DStatusFrog_Check.Tag = "13"
        '
        'DStatusTiny_Check
        '
        Me.DStatusTiny_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusTiny_Check.Location = New System.Drawing.Point(80, 80)
        Me.DStatusTiny_Check.Name = "DStatusTiny_Check"
        Me.DStatusTiny_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusTiny_Check.TabIndex = 12
        Me.DStatusTiny_Check.Tag = "12"
        '
        'DStatusPiggy_Check
        '
        Me.DStatusPiggy_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusPiggy_Check.Location = New System.Drawing.Point(80, 64)
        Me.DStatusPiggy_Check.Name = "DStatusPiggy_Check"
        Me.DStatusPiggy_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusPiggy_Check.TabIndex = 11
        Me.DStatusPiggy_Check.Tag = "11"
        '
        'DStatusSilence_Check
        '
        Me.DStatusSilence_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusSilence_Check.Location = New System.Drawing.Point(80, 48)
        Me.DStatusSilence_Check.Name = "DStatusSilence_Check"
        Me.DStatusSilence_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusSilence_Check.TabIndex = 10
        Me.DStatusSilence_Check.Tag = "10"
        '
        'DStatusBlind_Check
        '
        Me.DStatusBlind_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusBlind_Check.Location = New System.Drawing.Point(80, 32)
        Me.DStatusBlind_Check.Name = "DStatusBlind_Check"
        Me.DStatusBlind_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusBlind_Check.TabIndex = 9
        Me.DStatusBlind_Check.Tag = "9"
        '
        'DStatusPoison_Check
        '
        Me.DStatusPoison_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DStatusPoison_Check.Location = New System.Drawing.Point(80, 16)
        Me.DStatusPoison_Check.Name = "DStatusPoison_Check"
        Me.DStatusPoison_Check.Size = New System.Drawing.Size(72, 16)
        Me.DStatusPoison_Check.TabIndex = 8
        Me.DStatusPoison_Check.Tag = "8"
        '
        'DElemImmune_Check
        '
        Me.DElemImmune_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemImmune_Check.Location = New System.Drawing.Point(8, 128)
        Me.DElemImmune_Check.Name = "DElemImmune_Check"
        Me.DElemImmune_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemImmune_Check.TabIndex = 7
        Me.DElemImmune_Check.Tag = "7"
        Me.DElemImmune_Check.Text = "Immune"
        '
        'DElemAbsorbs_Check
        '
        Me.DElemAbsorbs_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemAbsorbs_Check.Location = New System.Drawing.Point(8, 112)
        Me.DElemAbsorbs_Check.Name = "DElemAbsorbs_Check"
        Me.DElemAbsorbs_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemAbsorbs_Check.TabIndex = 6
        Me.DElemAbsorbs_Check.Tag = "6"
        Me.DElemAbsorbs_Check.Text = "Absorbs"
        '
        'DElemAir_Check
        '
        Me.DElemAir_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemAir_Check.Location = New System.Drawing.Point(8, 96)
        Me.DElemAir_Check.Name = "DElemAir_Check"
        Me.DElemAir_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemAir_Check.TabIndex = 5
        Me.DElemAir_Check.Tag = "5"
        Me.DElemAir_Check.Text = "Air"
        '
        'DElemSacred_Check
        '
        Me.DElemSacred_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemSacred_Check.Location = New System.Drawing.Point(8, 80)
        Me.DElemSacred_Check.Name = "DElemSacred_Check"
        Me.DElemSacred_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemSacred_Check.TabIndex = 4
        Me.DElemSacred_Check.Tag = "4"
        Me.DElemSacred_Check.Text = "Sacred"
        '
        'DElemDarkness_Check
        '
        Me.DElemDarkness_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemDarkness_Check.Location = New System.Drawing.Point(8, 64)
        Me.DElemDarkness_Check.Name = "DElemDarkness_Check"
        Me.DElemDarkness_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemDarkness_Check.TabIndex = 3
        Me.DElemDarkness_Check.Tag = "3"
        Me.DElemDarkness_Check.Text = "Darkness"
        '
        'DElemLightning_Check
        '
        Me.DElemLightning_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemLightning_Check.Location = New System.Drawing.Point(8, 48)
        Me.DElemLightning_Check.Name = "DElemLightning_Check"
        Me.DElemLightning_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemLightning_Check.TabIndex = 2
        Me.DElemLightning_Check.Tag = "2"
        Me.DElemLightning_Check.Text = "Lightning"
        '
        'DElemIce_Check
        '
        Me.DElemIce_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemIce_Check.Location = New System.Drawing.Point(8, 32)
        Me.DElemIce_Check.Name = "DElemIce_Check"
        Me.DElemIce_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemIce_Check.TabIndex = 1
        Me.DElemIce_Check.Tag = "1"
        Me.DElemIce_Check.Text = "Ice"
        '
        'DElemFire_Check
        '
        Me.DElemFire_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DElemFire_Check.Location = New System.Drawing.Point(8, 16)
        Me.DElemFire_Check.Name = "DElemFire_Check"
        Me.DElemFire_Check.Size = New System.Drawing.Size(72, 16)
        Me.DElemFire_Check.TabIndex = 0
        Me.DElemFire_Check.Tag = "0"
        Me.DElemFire_Check.Text = "Fire"
        '
        'MagDef_Combo
        '
        Me.MagDef_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MagDef_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MagDef_Combo.Location = New System.Drawing.Point(72, 32)
        Me.MagDef_Combo.Name = "MagDef_Combo"
        Me.MagDef_Combo.Size = New System.Drawing.Size(160, 22)
        Me.MagDef_Combo.TabIndex = 18
        '
        'MagDef_Label
        '
        Me.MagDef_Label.Location = New System.Drawing.Point(8, 32)
        Me.MagDef_Label.Name = "MagDef_Label"
        Me.MagDef_Label.Size = New System.Drawing.Size(64, 21)
        Me.MagDef_Label.TabIndex = 17
        Me.MagDef_Label.Text = "Mag.Def."
        Me.MagDef_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Defense_Combo
        '
        Me.Defense_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Defense_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Defense_Combo.Location = New System.Drawing.Point(72, 8)
        Me.Defense_Combo.Name = "Defense_Combo"
        Me.Defense_Combo.Size = New System.Drawing.Size(160, 22)
        Me.Defense_Combo.TabIndex = 16
        '
        'Defense_Label
        '
        Me.Defense_Label.Location = New System.Drawing.Point(8, 8)
        Me.Defense_Label.Name = "Defense_Label"
        Me.Defense_Label.Size = New System.Drawing.Size(64, 21)
        Me.Defense_Label.TabIndex = 15
        Me.Defense_Label.Text = "Defense"
        Me.Defense_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GFX_Tab
        '
        Me.GFX_Tab.Controls.Add(Me.NormalEnemy_Radio)
        Me.GFX_Tab.Controls.Add(Me.SpecialGFX_Radio)
        Me.GFX_Tab.Controls.Add(Me.CharEnemy_Radio)
        Me.GFX_Tab.Controls.Add(Me.EnemyForm_Combo)
        Me.GFX_Tab.Controls.Add(Me.CharClass_Combo)
        Me.GFX_Tab.Controls.Add(Me.EnemySize_Combo)
        Me.GFX_Tab.Controls.Add(Me.GFXPointerHex_Text)
        Me.GFX_Tab.Controls.Add(Me.GFXPointerDec_Text)
        Me.GFX_Tab.Controls.Add(Me.GFXPointer_Label)
        Me.GFX_Tab.Controls.Add(Me.Palette_PictureBox)
        Me.GFX_Tab.Controls.Add(Me.Palette_Combo)
        Me.GFX_Tab.Controls.Add(Me.Enemy2_PictureBox)
        Me.GFX_Tab.Location = New System.Drawing.Point(4, 22)
        Me.GFX_Tab.Name = "GFX_Tab"
        Me.GFX_Tab.Size = New System.Drawing.Size(352, 238)
        Me.GFX_Tab.TabIndex = 5
        Me.GFX_Tab.Text = "GFX"
        '
        'NormalEnemy_Radio
        '
        Me.NormalEnemy_Radio.Checked = True
        Me.NormalEnemy_Radio.Location = New System.Drawing.Point(216, 8)
        Me.NormalEnemy_Radio.Name = "NormalEnemy_Radio"
        Me.NormalEnemy_Radio.Size = New System.Drawing.Size(96, 20)
        Me.NormalEnemy_Radio.TabIndex = 34
        Me.NormalEnemy_Radio.TabStop = True
        Me.NormalEnemy_Radio.Text = "Normal"
        '
        'SpecialGFX_Radio
        '
        Me.SpecialGFX_Radio.Location = New System.Drawing.Point(216, 56)
        Me.SpecialGFX_Radio.Name = "SpecialGFX_Radio"
        Me.SpecialGFX_Radio.Size = New System.Drawing.Size(96, 20)
        Me.SpecialGFX_Radio.TabIndex = 33
        Me.SpecialGFX_Radio.Text = "Special GFX"
        '
        'CharEnemy_Radio
        '
        Me.CharEnemy_Radio.Location = New System.Drawing.Point(216, 32)
        Me.CharEnemy_Radio.Name = "CharEnemy_Radio"
        Me.CharEnemy_Radio.Size = New System.Drawing.Size(96, 20)
        Me.CharEnemy_Radio.TabIndex = 32
        Me.CharEnemy_Radio.Text = "Char Enemy"
        '
        'EnemyForm_Combo
        '
        Me.EnemyForm_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnemyForm_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnemyForm_Combo.Location = New System.Drawing.Point(208, 136)
        Me.EnemyForm_Combo.Name = "EnemyForm_Combo"
        Me.EnemyForm_Combo.Size = New System.Drawing.Size(128, 22)
        Me.EnemyForm_Combo.TabIndex = 31
        '
        'CharClass_Combo
        '
        Me.CharClass_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CharClass_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CharClass_Combo.Location = New System.Drawing.Point(208, 112)
        Me.CharClass_Combo.Name = "CharClass_Combo"
        Me.CharClass_Combo.Size = New System.Drawing.Size(128, 22)
        Me.CharClass_Combo.TabIndex = 30
        '
        'EnemySize_Combo
        '
        Me.EnemySize_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnemySize_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnemySize_Combo.Location = New System.Drawing.Point(208, 88)
        Me.EnemySize_Combo.Name = "EnemySize_Combo"
        Me.EnemySize_Combo.Size = New System.Drawing.Size(128, 22)
        Me.EnemySize_Combo.TabIndex = 29
        '
        'GFXPointerHex_Text
        '
        Me.GFXPointerHex_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GFXPointerHex_Text.Location = New System.Drawing.Point(104, 200)
        Me.GFXPointerHex_Text.MaxLength = 10
        Me.GFXPointerHex_Text.Name = "GFXPointerHex_Text"
        Me.GFXPointerHex_Text.ReadOnly = True
        Me.GFXPointerHex_Text.Size = New System.Drawing.Size(96, 20)
        Me.GFXPointerHex_Text.TabIndex = 26
        Me.GFXPointerHex_Text.Text = ""
        '
        'GFXPointerDec_Text
        '
        Me.GFXPointerDec_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GFXPointerDec_Text.Location = New System.Drawing.Point(104, 176)
        Me.GFXPointerDec_Text.MaxLength = 10
        Me.GFXPointerDec_Text.Name = "GFXPointerDec_Text"
        Me.GFXPointerDec_Text.Size = New System.Drawing.Size(96, 20)
        Me.GFXPointerDec_Text.TabIndex = 25
        Me.GFXPointerDec_Text.Text = ""
        '
        'GFXPointer_Label
        '
        Me.GFXPointer_Label.Location = New System.Drawing.Point(8, 188)
        Me.GFXPointer_Label.Name = "GFXPointer_Label"
        Me.GFXPointer_Label.Size = New System.Drawing.Size(96, 20)
        Me.GFXPointer_Label.TabIndex = 24
        Me.GFXPointer_Label.Text = "GFX Pointer"
        Me.GFXPointer_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Palette_PictureBox
        '
        Me.Palette_PictureBox.Location = New System.Drawing.Point(208, 208)
        Me.Palette_PictureBox.Name = "Palette_PictureBox"
        Me.Palette_PictureBox.Size = New System.Drawing.Size(135, 16)
        Me.Palette_PictureBox.TabIndex = 23
        Me.Palette_PictureBox.TabStop = False
        '
        'Palette_Combo
        '
        Me.Palette_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Palette_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Palette_Combo.Location = New System.Drawing.Point(208, 176)
        Me.Palette_Combo.Name = "Palette_Combo"
        Me.Palette_Combo.Size = New System.Drawing.Size(128, 22)
        Me.Palette_Combo.TabIndex = 22
        '
        'Enemy2_PictureBox
        '
        Me.Enemy2_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Enemy2_PictureBox.Location = New System.Drawing.Point(8, 8)
        Me.Enemy2_PictureBox.Name = "Enemy2_PictureBox"
        Me.Enemy2_PictureBox.Size = New System.Drawing.Size(192, 160)
        Me.Enemy2_PictureBox.TabIndex = 21
        Me.Enemy2_PictureBox.TabStop = False
        '
        'EnemyEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Enemy_TabControl)
        Me.Controls.Add(Me.Name_PictureBox)
        Me.Controls.Add(Me.Name_Text)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoEnemy_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Enemy_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "EnemyEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enemy Editor"
        Me.ClientSize = New System.Drawing.Size(526, 372)
        Me.Enemy_TabControl.ResumeLayout(False)
        Me.EnemyStats_Tab.ResumeLayout(False)
        Me.CreatureType_OptionBox.ResumeLayout(False)
        Me.Attack_Tab.ResumeLayout(False)
        Me.EndOfCombat_Tab.ResumeLayout(False)
        Me.Offensive_Tab.ResumeLayout(False)
        Me.OProperties_OptionBox.ResumeLayout(False)
        Me.Defensive_Tab.ResumeLayout(False)
        Me.Weakness_OptionBox.ResumeLayout(False)
        Me.DProperties_OptionBox.ResumeLayout(False)
        Me.GFX_Tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
