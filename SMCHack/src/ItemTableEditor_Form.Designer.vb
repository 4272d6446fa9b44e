Partial Public Class ItemTableEditor_Form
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
    Private WithEvents Equip_Tab As System.Windows.Forms.TabPage
    Private WithEvents CombatProperties_Tab As System.Windows.Forms.TabPage
    Private WithEvents Cancel_Button As System.Windows.Forms.Button
    Private WithEvents OK_Button As System.Windows.Forms.Button
    Private WithEvents Equip_List As System.Windows.Forms.ListBox
    Private WithEvents Equip_OptionBox As OptionBox.OptionBox
    Private WithEvents Char0_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char8_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char9_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char12_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char13_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char1_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char10_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char2_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char14_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char15_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char4_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char5_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char6_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char7_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char11_Check As System.Windows.Forms.CheckBox
    Private WithEvents Char3_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusCurse_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusFloat_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusHold_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSleep_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusCharm_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusBerserk_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusPetrify_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusD_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSwoon_Check As System.Windows.Forms.CheckBox
    Private WithEvents Property_list As System.Windows.Forms.ListBox
    Private WithEvents StatusStone_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusFrog_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusTiny_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusPiggy_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusSilence_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusBlind_Check As System.Windows.Forms.CheckBox
    Private WithEvents StatusPoison_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem7_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem6_Check As System.Windows.Forms.CheckBox
    Private WithEvents Elem5_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemSacred_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemDarkness_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemLightning_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemIce_Check As System.Windows.Forms.CheckBox
    Private WithEvents ElemFire_Check As System.Windows.Forms.CheckBox
    Private WithEvents Property_OptionBox As OptionBox.OptionBox
    Private WithEvents Description_List As System.Windows.Forms.ListBox
    Private WithEvents Description_Text As System.Windows.Forms.TextBox
    Private WithEvents Description_Label As System.Windows.Forms.Label
    Private WithEvents CharsLeft_Label As System.Windows.Forms.Label
    Private WithEvents Apply_Button As System.Windows.Forms.Button
    Private WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Private WithEvents UndoTable_Button As System.Windows.Forms.Button
    Private WithEvents UndoEntry_Button As System.Windows.Forms.Button
    Private WithEvents Description_Tab As System.Windows.Forms.TabPage
    Private WithEvents ItemTable_TabControl As System.Windows.Forms.TabControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ItemTable_TabControl = New System.Windows.Forms.TabControl
        Me.Equip_Tab = New System.Windows.Forms.TabPage
        Me.Equip_OptionBox = New OptionBox.OptionBox
        Me.Char3_Check = New System.Windows.Forms.CheckBox
        Me.Char11_Check = New System.Windows.Forms.CheckBox
        Me.Char7_Check = New System.Windows.Forms.CheckBox
        Me.Char6_Check = New System.Windows.Forms.CheckBox
        Me.Char5_Check = New System.Windows.Forms.CheckBox
        Me.Char4_Check = New System.Windows.Forms.CheckBox
        Me.Char15_Check = New System.Windows.Forms.CheckBox
        Me.Char14_Check = New System.Windows.Forms.CheckBox
        Me.Char2_Check = New System.Windows.Forms.CheckBox
        Me.Char10_Check = New System.Windows.Forms.CheckBox
        Me.Char1_Check = New System.Windows.Forms.CheckBox
        Me.Char13_Check = New System.Windows.Forms.CheckBox
        Me.Char12_Check = New System.Windows.Forms.CheckBox
        Me.Char9_Check = New System.Windows.Forms.CheckBox
        Me.Char8_Check = New System.Windows.Forms.CheckBox
        Me.Char0_Check = New System.Windows.Forms.CheckBox
        Me.Equip_List = New System.Windows.Forms.ListBox
        Me.CombatProperties_Tab = New System.Windows.Forms.TabPage
        Me.Property_OptionBox = New OptionBox.OptionBox
        Me.StatusCurse_Check = New System.Windows.Forms.CheckBox
        Me.StatusFloat_Check = New System.Windows.Forms.CheckBox
        Me.StatusHold_Check = New System.Windows.Forms.CheckBox
        Me.StatusSleep_Check = New System.Windows.Forms.CheckBox
        Me.StatusCharm_Check = New System.Windows.Forms.CheckBox
        Me.StatusBerserk_Check = New System.Windows.Forms.CheckBox
        Me.StatusPetrify_Check = New System.Windows.Forms.CheckBox
        Me.StatusD_Check = New System.Windows.Forms.CheckBox
        Me.StatusSwoon_Check = New System.Windows.Forms.CheckBox
        Me.StatusStone_Check = New System.Windows.Forms.CheckBox
        Me.StatusFrog_Check = New System.Windows.Forms.CheckBox
        Me.StatusTiny_Check = New System.Windows.Forms.CheckBox
        Me.StatusPiggy_Check = New System.Windows.Forms.CheckBox
        Me.StatusSilence_Check = New System.Windows.Forms.CheckBox
        Me.StatusBlind_Check = New System.Windows.Forms.CheckBox
        Me.StatusPoison_Check = New System.Windows.Forms.CheckBox
        Me.Elem7_Check = New System.Windows.Forms.CheckBox
        Me.Elem6_Check = New System.Windows.Forms.CheckBox
        Me.Elem5_Check = New System.Windows.Forms.CheckBox
        Me.ElemSacred_Check = New System.Windows.Forms.CheckBox
        Me.ElemDarkness_Check = New System.Windows.Forms.CheckBox
        Me.ElemLightning_Check = New System.Windows.Forms.CheckBox
        Me.ElemIce_Check = New System.Windows.Forms.CheckBox
        Me.ElemFire_Check = New System.Windows.Forms.CheckBox
        Me.Property_list = New System.Windows.Forms.ListBox
        Me.Description_Tab = New System.Windows.Forms.TabPage
        Me.CharsLeft_Label = New System.Windows.Forms.Label
        Me.Description_Label = New System.Windows.Forms.Label
        Me.Description_Text = New System.Windows.Forms.TextBox
        Me.Description_List = New System.Windows.Forms.ListBox
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.UndoTable_Button = New System.Windows.Forms.Button
        Me.UndoEntry_Button = New System.Windows.Forms.Button
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.ItemTable_TabControl.SuspendLayout()
        Me.Equip_Tab.SuspendLayout()
        Me.Equip_OptionBox.SuspendLayout()
        Me.CombatProperties_Tab.SuspendLayout()
        Me.Property_OptionBox.SuspendLayout()
        Me.Description_Tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItemTable_TabControl
        '
        Me.ItemTable_TabControl.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.ItemTable_TabControl.Controls.Add(Me.Equip_Tab)
        Me.ItemTable_TabControl.Controls.Add(Me.CombatProperties_Tab)
        Me.ItemTable_TabControl.Controls.Add(Me.Description_Tab)
        Me.ItemTable_TabControl.Location = New System.Drawing.Point(8, 8)
        Me.ItemTable_TabControl.Name = "ItemTable_TabControl"
        Me.ItemTable_TabControl.SelectedIndex = 0
        Me.ItemTable_TabControl.Size = New System.Drawing.Size(440, 264)
        Me.ItemTable_TabControl.TabIndex = 0
        '
        'Equip_Tab
        '
        Me.Equip_Tab.Controls.Add(Me.Equip_OptionBox)
        Me.Equip_Tab.Controls.Add(Me.Equip_List)
        Me.Equip_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Equip_Tab.Name = "Equip_Tab"
        Me.Equip_Tab.Size = New System.Drawing.Size(432, 238)
        Me.Equip_Tab.TabIndex = 0
        Me.Equip_Tab.Text = "Equip"
        '
        'Equip_OptionBox
        '
        Me.Equip_OptionBox.Controls.Add(Me.Char3_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char11_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char7_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char6_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char5_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char4_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char15_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char14_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char2_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char10_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char1_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char13_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char12_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char9_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char8_Check)
        Me.Equip_OptionBox.Controls.Add(Me.Char0_Check)
        Me.Equip_OptionBox.Location = New System.Drawing.Point(208, 8)
        Me.Equip_OptionBox.Name = "Equip_OptionBox"
        Me.Equip_OptionBox.Size = New System.Drawing.Size(216, 224)
        Me.Equip_OptionBox.TabIndex = 1
        Me.Equip_OptionBox.TabStop = False
        Me.Equip_OptionBox.Text = "Equip Table"
        '
        'Char3_Check
        '
        Me.Char3_Check.Location = New System.Drawing.Point(8, 96)
        Me.Char3_Check.Name = "Char3_Check"
        Me.Char3_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char3_Check.TabIndex = 15
        Me.Char3_Check.Tag = "3"
        '
        'Char11_Check
        '
        Me.Char11_Check.Location = New System.Drawing.Point(112, 96)
        Me.Char11_Check.Name = "Char11_Check"
        Me.Char11_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char11_Check.TabIndex = 14
        Me.Char11_Check.Tag = "11"
        '
        'Char7_Check
        '
        Me.Char7_Check.Location = New System.Drawing.Point(8, 192)
        Me.Char7_Check.Name = "Char7_Check"
        Me.Char7_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char7_Check.TabIndex = 13
        Me.Char7_Check.Tag = "7"
        '
        'Char6_Check
        '
        Me.Char6_Check.Location = New System.Drawing.Point(8, 168)
        Me.Char6_Check.Name = "Char6_Check"
        Me.Char6_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char6_Check.TabIndex = 12
        Me.Char6_Check.Tag = "6"
        '
        'Char5_Check
        '
        Me.Char5_Check.Location = New System.Drawing.Point(8, 144)
        Me.Char5_Check.Name = "Char5_Check"
        Me.Char5_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char5_Check.TabIndex = 11
        Me.Char5_Check.Tag = "5"
        '
        'Char4_Check
        '
        Me.Char4_Check.Location = New System.Drawing.Point(8, 120)
        Me.Char4_Check.Name = "Char4_Check"
        Me.Char4_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char4_Check.TabIndex = 10
        Me.Char4_Check.Tag = "4"
        '
        'Char15_Check
        '
        Me.Char15_Check.Location = New System.Drawing.Point(112, 192)
        Me.Char15_Check.Name = "Char15_Check"
        Me.Char15_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char15_Check.TabIndex = 9
        Me.Char15_Check.Tag = "15"
        '
        'Char14_Check
        '
        Me.Char14_Check.Location = New System.Drawing.Point(112, 168)
        Me.Char14_Check.Name = "Char14_Check"
        Me.Char14_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char14_Check.TabIndex = 8
        Me.Char14_Check.Tag = "14"
        '
        'Char2_Check
        '
        Me.Char2_Check.Location = New System.Drawing.Point(8, 72)
        Me.Char2_Check.Name = "Char2_Check"
        Me.Char2_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char2_Check.TabIndex = 7
        Me.Char2_Check.Tag = "2"
        '
        'Char10_Check
        '
        Me.Char10_Check.Location = New System.Drawing.Point(112, 72)
        Me.Char10_Check.Name = "Char10_Check"
        Me.Char10_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char10_Check.TabIndex = 6
        Me.Char10_Check.Tag = "10"
        '
        'Char1_Check
        '
        Me.Char1_Check.Location = New System.Drawing.Point(8, 48)
        Me.Char1_Check.Name = "Char1_Check"
        Me.Char1_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char1_Check.TabIndex = 5
        Me.Char1_Check.Tag = "1"
        '
        'Char13_Check
        '
        Me.Char13_Check.Location = New System.Drawing.Point(112, 144)
        Me.Char13_Check.Name = "Char13_Check"
        Me.Char13_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char13_Check.TabIndex = 4
        Me.Char13_Check.Tag = "13"
        '
        'Char12_Check
        '
        Me.Char12_Check.Location = New System.Drawing.Point(112, 120)
        Me.Char12_Check.Name = "Char12_Check"
        Me.Char12_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char12_Check.TabIndex = 3
        Me.Char12_Check.Tag = "12"
        '
        'Char9_Check
        '
        Me.Char9_Check.Location = New System.Drawing.Point(112, 48)
        Me.Char9_Check.Name = "Char9_Check"
        Me.Char9_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char9_Check.TabIndex = 2
        Me.Char9_Check.Tag = "9"
        '
        'Char8_Check
        '
        Me.Char8_Check.Location = New System.Drawing.Point(112, 24)
        Me.Char8_Check.Name = "Char8_Check"
        Me.Char8_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char8_Check.TabIndex = 1
        Me.Char8_Check.Tag = "8"
        '
        'Char0_Check
        '
        Me.Char0_Check.Location = New System.Drawing.Point(8, 24)
        Me.Char0_Check.Name = "Char0_Check"
        Me.Char0_Check.Size = New System.Drawing.Size(96, 20)
        Me.Char0_Check.TabIndex = 0
        Me.Char0_Check.Tag = "0"
        '
        'Equip_List
        '
        Me.Equip_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equip_List.ItemHeight = 14
        Me.Equip_List.Location = New System.Drawing.Point(8, 8)
        Me.Equip_List.Name = "Equip_List"
        Me.Equip_List.Size = New System.Drawing.Size(192, 214)
        Me.Equip_List.TabIndex = 0
        '
        'CombatProperties_Tab
        '
        Me.CombatProperties_Tab.Controls.Add(Me.Property_OptionBox)
        Me.CombatProperties_Tab.Controls.Add(Me.Property_list)
        Me.CombatProperties_Tab.Location = New System.Drawing.Point(4, 22)
        Me.CombatProperties_Tab.Name = "CombatProperties_Tab"
        Me.CombatProperties_Tab.Size = New System.Drawing.Size(432, 238)
        Me.CombatProperties_Tab.TabIndex = 1
        Me.CombatProperties_Tab.Text = "Combat Properties"
        '
        'Property_OptionBox
        '
        Me.Property_OptionBox.Controls.Add(Me.StatusCurse_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusFloat_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusHold_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusSleep_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusCharm_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusBerserk_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusPetrify_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusD_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusSwoon_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusStone_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusFrog_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusTiny_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusPiggy_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusSilence_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusBlind_Check)
        Me.Property_OptionBox.Controls.Add(Me.StatusPoison_Check)
        Me.Property_OptionBox.Controls.Add(Me.Elem7_Check)
        Me.Property_OptionBox.Controls.Add(Me.Elem6_Check)
        Me.Property_OptionBox.Controls.Add(Me.Elem5_Check)
        Me.Property_OptionBox.Controls.Add(Me.ElemSacred_Check)
        Me.Property_OptionBox.Controls.Add(Me.ElemDarkness_Check)
        Me.Property_OptionBox.Controls.Add(Me.ElemLightning_Check)
        Me.Property_OptionBox.Controls.Add(Me.ElemIce_Check)
        Me.Property_OptionBox.Controls.Add(Me.ElemFire_Check)
        Me.Property_OptionBox.Location = New System.Drawing.Point(144, 8)
        Me.Property_OptionBox.Name = "Property_OptionBox"
        Me.Property_OptionBox.Size = New System.Drawing.Size(280, 224)
        Me.Property_OptionBox.TabIndex = 1
        Me.Property_OptionBox.TabStop = False
        Me.Property_OptionBox.Text = "Elemental and Status  Properties"
        '
        'StatusCurse_Check
        '
        Me.StatusCurse_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusCurse_Check.Location = New System.Drawing.Point(184, 192)
        Me.StatusCurse_Check.Name = "StatusCurse_Check"
        Me.StatusCurse_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusCurse_Check.TabIndex = 23
        Me.StatusCurse_Check.Tag = "23"
        '
        'StatusFloat_Check
        '
        Me.StatusFloat_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusFloat_Check.Location = New System.Drawing.Point(184, 168)
        Me.StatusFloat_Check.Name = "StatusFloat_Check"
        Me.StatusFloat_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusFloat_Check.TabIndex = 22
        Me.StatusFloat_Check.Tag = "22"
        '
        'StatusHold_Check
        '
        Me.StatusHold_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusHold_Check.Location = New System.Drawing.Point(184, 144)
        Me.StatusHold_Check.Name = "StatusHold_Check"
        Me.StatusHold_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusHold_Check.TabIndex = 21
        Me.StatusHold_Check.Tag = "21"
        '
        'StatusSleep_Check
        '
        Me.StatusSleep_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusSleep_Check.Location = New System.Drawing.Point(184, 120)
        Me.StatusSleep_Check.Name = "StatusSleep_Check"
        Me.StatusSleep_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusSleep_Check.TabIndex = 20
        Me.StatusSleep_Check.Tag = "20"
        '
        'StatusCharm_Check
        '
        Me.StatusCharm_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusCharm_Check.Location = New System.Drawing.Point(184, 96)
        Me.StatusCharm_Check.Name = "StatusCharm_Check"
        Me.StatusCharm_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusCharm_Check.TabIndex = 19
        Me.StatusCharm_Check.Tag = "19"
        '
        'StatusBerserk_Check
        '
        Me.StatusBerserk_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusBerserk_Check.Location = New System.Drawing.Point(184, 72)
        Me.StatusBerserk_Check.Name = "StatusBerserk_Check"
        Me.StatusBerserk_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusBerserk_Check.TabIndex = 18
        Me.StatusBerserk_Check.Tag = "18"
        '
        'StatusPetrify_Check
        '
        Me.StatusPetrify_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusPetrify_Check.Location = New System.Drawing.Point(184, 48)
        Me.StatusPetrify_Check.Name = "StatusPetrify_Check"
        Me.StatusPetrify_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusPetrify_Check.TabIndex = 17
        Me.StatusPetrify_Check.Tag = "17"
        '
        'StatusD_Check
        '
        Me.StatusD_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusD_Check.Location = New System.Drawing.Point(184, 24)
        Me.StatusD_Check.Name = "StatusD_Check"
        Me.StatusD_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusD_Check.TabIndex = 16
        Me.StatusD_Check.Tag = "16"
        '
        'StatusSwoon_Check
        '
        Me.StatusSwoon_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusSwoon_Check.Location = New System.Drawing.Point(96, 192)
        Me.StatusSwoon_Check.Name = "StatusSwoon_Check"
        Me.StatusSwoon_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusSwoon_Check.TabIndex = 15
        Me.StatusSwoon_Check.Tag = "15"
        '
        'StatusStone_Check
        '
        Me.StatusStone_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusStone_Check.Location = New System.Drawing.Point(96, 168)
        Me.StatusStone_Check.Name = "StatusStone_Check"
        Me.StatusStone_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusStone_Check.TabIndex = 14
        Me.StatusStone_Check.Tag = "14"
        '
        'StatusFrog_Check
        '
        Me.StatusFrog_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusFrog_Check.Location = New System.Drawing.Point(96, 144)
        Me.StatusFrog_Check.Name = "StatusFrog_Check"
        Me.StatusFrog_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusFrog_Check.TabIndex = 13
        Me.StatusFrog_Check.Tag = "13"
        '
        'StatusTiny_Check
        '
        Me.StatusTiny_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusTiny_Check.Location = New System.Drawing.Point(96, 120)
        Me.StatusTiny_Check.Name = "StatusTiny_Check"
        Me.StatusTiny_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusTiny_Check.TabIndex = 12
        Me.StatusTiny_Check.Tag = "12"
        '
        'StatusPiggy_Check
        '
        Me.StatusPiggy_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusPiggy_Check.Location = New System.Drawing.Point(96, 96)
        Me.StatusPiggy_Check.Name = "StatusPiggy_Check"
        Me.StatusPiggy_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusPiggy_Check.TabIndex = 11
        Me.StatusPiggy_Check.Tag = "11"
        '
        'StatusSilence_Check
        '
        Me.StatusSilence_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusSilence_Check.Location = New System.Drawing.Point(96, 72)
        Me.StatusSilence_Check.Name = "StatusSilence_Check"
        Me.StatusSilence_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusSilence_Check.TabIndex = 10
        Me.StatusSilence_Check.Tag = "10"
        '
        'StatusBlind_Check
        '
        Me.StatusBlind_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusBlind_Check.Location = New System.Drawing.Point(96, 48)
        Me.StatusBlind_Check.Name = "StatusBlind_Check"
        Me.StatusBlind_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusBlind_Check.TabIndex = 9
        Me.StatusBlind_Check.Tag = "9"
        '
        'StatusPoison_Check
        '
        Me.StatusPoison_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusPoison_Check.Location = New System.Drawing.Point(96, 24)
        Me.StatusPoison_Check.Name = "StatusPoison_Check"
        Me.StatusPoison_Check.Size = New System.Drawing.Size(88, 20)
        Me.StatusPoison_Check.TabIndex = 8
        Me.StatusPoison_Check.Tag = "8"
        '
        'Elem7_Check
        '
        Me.Elem7_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Elem7_Check.Location = New System.Drawing.Point(8, 192)
        Me.Elem7_Check.Name = "Elem7_Check"
        Me.Elem7_Check.Size = New System.Drawing.Size(88, 20)
        Me.Elem7_Check.TabIndex = 7
        Me.Elem7_Check.Tag = "7"
        Me.Elem7_Check.Text = "?/Immune"
        '
        'Elem6_Check
        '
        Me.Elem6_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Elem6_Check.Location = New System.Drawing.Point(8, 168)
        Me.Elem6_Check.Name = "Elem6_Check"
        Me.Elem6_Check.Size = New System.Drawing.Size(88, 20)
        Me.Elem6_Check.TabIndex = 6
        Me.Elem6_Check.Tag = "6"
        Me.Elem6_Check.Text = "Drn/Absrb"
        '
        'Elem5_Check
        '
        Me.Elem5_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Elem5_Check.Location = New System.Drawing.Point(8, 144)
        Me.Elem5_Check.Name = "Elem5_Check"
        Me.Elem5_Check.Size = New System.Drawing.Size(88, 20)
        Me.Elem5_Check.TabIndex = 5
        Me.Elem5_Check.Tag = "5"
        Me.Elem5_Check.Text = "Air"
        '
        'ElemSacred_Check
        '
        Me.ElemSacred_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElemSacred_Check.Location = New System.Drawing.Point(8, 120)
        Me.ElemSacred_Check.Name = "ElemSacred_Check"
        Me.ElemSacred_Check.Size = New System.Drawing.Size(88, 20)
        Me.ElemSacred_Check.TabIndex = 4
        Me.ElemSacred_Check.Tag = "4"
        Me.ElemSacred_Check.Text = "Sacred"
        '
        'ElemDarkness_Check
        '
        Me.ElemDarkness_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElemDarkness_Check.Location = New System.Drawing.Point(8, 96)
        Me.ElemDarkness_Check.Name = "ElemDarkness_Check"
        Me.ElemDarkness_Check.Size = New System.Drawing.Size(88, 20)
        Me.ElemDarkness_Check.TabIndex = 3
        Me.ElemDarkness_Check.Tag = "3"
        Me.ElemDarkness_Check.Text = "Darkness"
        '
        'ElemLightning_Check
        '
        Me.ElemLightning_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElemLightning_Check.Location = New System.Drawing.Point(8, 72)
        Me.ElemLightning_Check.Name = "ElemLightning_Check"
        Me.ElemLightning_Check.Size = New System.Drawing.Size(88, 20)
        Me.ElemLightning_Check.TabIndex = 2
        Me.ElemLightning_Check.Tag = "2"
        Me.ElemLightning_Check.Text = "Lightning"
        '
        'ElemIce_Check
        '
        Me.ElemIce_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElemIce_Check.Location = New System.Drawing.Point(8, 48)
        Me.ElemIce_Check.Name = "ElemIce_Check"
        Me.ElemIce_Check.Size = New System.Drawing.Size(88, 20)
        Me.ElemIce_Check.TabIndex = 1
        Me.ElemIce_Check.Tag = "1"
        Me.ElemIce_Check.Text = "Ice"
        '
        'ElemFire_Check
        '
        Me.ElemFire_Check.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElemFire_Check.Location = New System.Drawing.Point(8, 24)
        Me.ElemFire_Check.Name = "ElemFire_Check"
        Me.ElemFire_Check.Size = New System.Drawing.Size(88, 20)
        Me.ElemFire_Check.TabIndex = 0
        Me.ElemFire_Check.Tag = "0"
        Me.ElemFire_Check.Text = "Fire"
        '
        'Property_list
        '
        Me.Property_list.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Property_list.ItemHeight = 14
        Me.Property_list.Location = New System.Drawing.Point(8, 8)
        Me.Property_list.Name = "Property_list"
        Me.Property_list.Size = New System.Drawing.Size(128, 214)
        Me.Property_list.TabIndex = 0
        '
        'Description_Tab
        '
        Me.Description_Tab.Controls.Add(Me.CharsLeft_Label)
        Me.Description_Tab.Controls.Add(Me.Description_Label)
        Me.Description_Tab.Controls.Add(Me.Description_Text)
        Me.Description_Tab.Controls.Add(Me.Description_List)
        Me.Description_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Description_Tab.Name = "Description_Tab"
        Me.Description_Tab.Size = New System.Drawing.Size(432, 238)
        Me.Description_Tab.TabIndex = 2
        Me.Description_Tab.Text = "Description"
        '
        'CharsLeft_Label
        '
        Me.CharsLeft_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CharsLeft_Label.Cursor = System.Windows.Forms.Cursors.Default
        Me.CharsLeft_Label.Location = New System.Drawing.Point(216, 144)
        Me.CharsLeft_Label.Name = "CharsLeft_Label"
        Me.CharsLeft_Label.Size = New System.Drawing.Size(200, 20)
        Me.CharsLeft_Label.TabIndex = 5
        Me.CharsLeft_Label.Text = "Nb. of Chars Left: "
        Me.CharsLeft_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Description_Label
        '
        Me.Description_Label.Location = New System.Drawing.Point(208, 72)
        Me.Description_Label.Name = "Description_Label"
        Me.Description_Label.Size = New System.Drawing.Size(96, 20)
        Me.Description_Label.TabIndex = 4
        Me.Description_Label.Text = "Item Description"
        Me.Description_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Description_Text
        '
        Me.Description_Text.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description_Text.Location = New System.Drawing.Point(208, 96)
        Me.Description_Text.MaxLength = 128
        Me.Description_Text.Name = "Description_Text"
        Me.Description_Text.Size = New System.Drawing.Size(216, 20)
        Me.Description_Text.TabIndex = 3
        Me.Description_Text.Text = ""
        '
        'Description_List
        '
        Me.Description_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description_List.ItemHeight = 14
        Me.Description_List.Location = New System.Drawing.Point(8, 8)
        Me.Description_List.Name = "Description_List"
        Me.Description_List.Size = New System.Drawing.Size(192, 214)
        Me.Description_List.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(312, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(240, 280)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.UndoAll_Button.Location = New System.Drawing.Point(160, 280)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 3
        Me.UndoAll_Button.Text = "All"
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Apply_Button.Location = New System.Drawing.Point(384, 280)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 4
        Me.Apply_Button.Text = "Apply"
        '
        'UndoTable_Button
        '
        Me.UndoTable_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.UndoTable_Button.Location = New System.Drawing.Point(112, 280)
        Me.UndoTable_Button.Name = "UndoTable_Button"
        Me.UndoTable_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoTable_Button.TabIndex = 5
        Me.UndoTable_Button.Text = "Table"
        '
        'UndoEntry_Button
        '
        Me.UndoEntry_Button.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.UndoEntry_Button.Location = New System.Drawing.Point(64, 280)
        Me.UndoEntry_Button.Name = "UndoEntry_Button"
        Me.UndoEntry_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoEntry_Button.TabIndex = 6
        Me.UndoEntry_Button.Text = "Entry"
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 280)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 10
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ItemTableEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoEntry_Button)
        Me.Controls.Add(Me.UndoTable_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.ItemTable_TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "ItemTableEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Table Editor"
        Me.ClientSize = New System.Drawing.Size(454, 308)
        Me.ItemTable_TabControl.ResumeLayout(False)
        Me.Equip_Tab.ResumeLayout(False)
        Me.Equip_OptionBox.ResumeLayout(False)
        Me.CombatProperties_Tab.ResumeLayout(False)
        Me.Property_OptionBox.ResumeLayout(False)
        Me.Description_Tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
