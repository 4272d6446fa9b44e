Partial Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents EnemyEditor_Button As System.Windows.Forms.Button
    Friend WithEvents ItemEditor_Button As System.Windows.Forms.Button
    Friend WithEvents SpellEditor_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ItemTableEditor_Button As System.Windows.Forms.Button
    Friend WithEvents SpellTableEditor_Button As System.Windows.Forms.Button
    Friend WithEvents EnemyTableEditor_Button As System.Windows.Forms.Button
    Friend WithEvents CombinationEditor_Button As System.Windows.Forms.Button
    Friend WithEvents PositionEditor_Button As System.Windows.Forms.Button
    Friend WithEvents PeopleGFXViewer_Button As System.Windows.Forms.Button
    Friend WithEvents OverworldMapViewer As System.Windows.Forms.Button
    Friend WithEvents CombinationSetEditor_Button As System.Windows.Forms.Button
    Friend WithEvents LocationMapViewer_Button As System.Windows.Forms.Button
    Friend WithEvents DialogueEditor As System.Windows.Forms.Button
    Friend WithEvents Enemy_Label As System.Windows.Forms.Label
    Friend WithEvents Spell_Label As System.Windows.Forms.Label
    Friend WithEvents Item_Label As System.Windows.Forms.Label
    Friend WithEvents BattleDialogues_Button As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenROM_Dialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveROM_Dialog As System.Windows.Forms.SaveFileDialog

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.EnemyEditor_Button = New System.Windows.Forms.Button
        Me.ItemEditor_Button = New System.Windows.Forms.Button
        Me.ItemTableEditor_Button = New System.Windows.Forms.Button
        Me.SpellEditor_Button = New System.Windows.Forms.Button
        Me.SpellTableEditor_Button = New System.Windows.Forms.Button
        Me.EnemyTableEditor_Button = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CombinationEditor_Button = New System.Windows.Forms.Button
        Me.PositionEditor_Button = New System.Windows.Forms.Button
        Me.PeopleGFXViewer_Button = New System.Windows.Forms.Button
        Me.OverworldMapViewer = New System.Windows.Forms.Button
        Me.CombinationSetEditor_Button = New System.Windows.Forms.Button
        Me.LocationMapViewer_Button = New System.Windows.Forms.Button
        Me.DialogueEditor = New System.Windows.Forms.Button
        Me.Enemy_Label = New System.Windows.Forms.Label
        Me.Spell_Label = New System.Windows.Forms.Label
        Me.Item_Label = New System.Windows.Forms.Label
        Me.BattleDialogues_Button = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.OpenROM_Dialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveROM_Dialog = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'EnemyEditor_Button
        '
        Me.EnemyEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnemyEditor_Button.Location = New System.Drawing.Point(104, 8)
        Me.EnemyEditor_Button.Name = "EnemyEditor_Button"
        Me.EnemyEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.EnemyEditor_Button.TabIndex = 0
        Me.EnemyEditor_Button.Text = "Editor"
        '
        'ItemEditor_Button
        '
        Me.ItemEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemEditor_Button.Location = New System.Drawing.Point(104, 48)
        Me.ItemEditor_Button.Name = "ItemEditor_Button"
        Me.ItemEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.ItemEditor_Button.TabIndex = 1
        Me.ItemEditor_Button.Text = "Editor"
        '
        'ItemTableEditor_Button
        '
        Me.ItemTableEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemTableEditor_Button.Location = New System.Drawing.Point(200, 48)
        Me.ItemTableEditor_Button.Name = "ItemTableEditor_Button"
        Me.ItemTableEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.ItemTableEditor_Button.TabIndex = 2
        Me.ItemTableEditor_Button.Text = "Tables"
        '
        'SpellEditor_Button
        '
        Me.SpellEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpellEditor_Button.Location = New System.Drawing.Point(104, 88)
        Me.SpellEditor_Button.Name = "SpellEditor_Button"
        Me.SpellEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.SpellEditor_Button.TabIndex = 4
        Me.SpellEditor_Button.Text = "Editor"
        '
        'SpellTableEditor_Button
        '
        Me.SpellTableEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpellTableEditor_Button.Location = New System.Drawing.Point(200, 88)
        Me.SpellTableEditor_Button.Name = "SpellTableEditor_Button"
        Me.SpellTableEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.SpellTableEditor_Button.TabIndex = 5
        Me.SpellTableEditor_Button.Text = "Tables"
        '
        'EnemyTableEditor_Button
        '
        Me.EnemyTableEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnemyTableEditor_Button.Location = New System.Drawing.Point(200, 8)
        Me.EnemyTableEditor_Button.Name = "EnemyTableEditor_Button"
        Me.EnemyTableEditor_Button.Size = New System.Drawing.Size(96, 32)
        Me.EnemyTableEditor_Button.TabIndex = 6
        Me.EnemyTableEditor_Button.Text = "Tables"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkBlue
        Me.PictureBox1.Location = New System.Drawing.Point(312, 280)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 64)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(312, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(260, 260)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(208, 320)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = ""
        '
        'CombinationEditor_Button
        '
        Me.CombinationEditor_Button.Location = New System.Drawing.Point(24, 152)
        Me.CombinationEditor_Button.Name = "CombinationEditor_Button"
        Me.CombinationEditor_Button.Size = New System.Drawing.Size(128, 32)
        Me.CombinationEditor_Button.TabIndex = 10
        Me.CombinationEditor_Button.Text = "Combination Editor"
        '
        'PositionEditor_Button
        '
        Me.PositionEditor_Button.Location = New System.Drawing.Point(160, 152)
        Me.PositionEditor_Button.Name = "PositionEditor_Button"
        Me.PositionEditor_Button.Size = New System.Drawing.Size(128, 32)
        Me.PositionEditor_Button.TabIndex = 11
        Me.PositionEditor_Button.Text = "Position Editor"
        '
        'PeopleGFXViewer_Button
        '
        Me.PeopleGFXViewer_Button.Location = New System.Drawing.Point(24, 248)
        Me.PeopleGFXViewer_Button.Name = "PeopleGFXViewer_Button"
        Me.PeopleGFXViewer_Button.Size = New System.Drawing.Size(128, 32)
        Me.PeopleGFXViewer_Button.TabIndex = 12
        Me.PeopleGFXViewer_Button.Text = "People GFX Viewer"
        '
        'OverworldMapViewer
        '
        Me.OverworldMapViewer.Location = New System.Drawing.Point(160, 232)
        Me.OverworldMapViewer.Name = "OverworldMapViewer"
        Me.OverworldMapViewer.Size = New System.Drawing.Size(128, 32)
        Me.OverworldMapViewer.TabIndex = 13
        Me.OverworldMapViewer.Text = "Overworld Map Viewer"
        '
        'CombinationSetEditor_Button
        '
        Me.CombinationSetEditor_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinationSetEditor_Button.Location = New System.Drawing.Point(24, 192)
        Me.CombinationSetEditor_Button.Name = "CombinationSetEditor_Button"
        Me.CombinationSetEditor_Button.Size = New System.Drawing.Size(128, 32)
        Me.CombinationSetEditor_Button.TabIndex = 14
        Me.CombinationSetEditor_Button.Text = "Comb. Set Table Editor"
        '
        'LocationMapViewer_Button
        '
        Me.LocationMapViewer_Button.Location = New System.Drawing.Point(160, 272)
        Me.LocationMapViewer_Button.Name = "LocationMapViewer_Button"
        Me.LocationMapViewer_Button.Size = New System.Drawing.Size(128, 32)
        Me.LocationMapViewer_Button.TabIndex = 15
        Me.LocationMapViewer_Button.Text = "Location Map Viewer"
        '
        'DialogueEditor
        '
        Me.DialogueEditor.Location = New System.Drawing.Point(160, 192)
        Me.DialogueEditor.Name = "DialogueEditor"
        Me.DialogueEditor.Size = New System.Drawing.Size(72, 23)
        Me.DialogueEditor.TabIndex = 16
        Me.DialogueEditor.Text = "Dialogues"
        '
        'Enemy_Label
        '
        Me.Enemy_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enemy_Label.Location = New System.Drawing.Point(8, 8)
        Me.Enemy_Label.Name = "Enemy_Label"
        Me.Enemy_Label.Size = New System.Drawing.Size(96, 32)
        Me.Enemy_Label.TabIndex = 17
        Me.Enemy_Label.Text = "Enemy"
        Me.Enemy_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Spell_Label
        '
        Me.Spell_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spell_Label.Location = New System.Drawing.Point(8, 88)
        Me.Spell_Label.Name = "Spell_Label"
        Me.Spell_Label.Size = New System.Drawing.Size(96, 32)
        Me.Spell_Label.TabIndex = 19
        Me.Spell_Label.Text = "Spell"
        Me.Spell_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Item_Label
        '
        Me.Item_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item_Label.Location = New System.Drawing.Point(8, 48)
        Me.Item_Label.Name = "Item_Label"
        Me.Item_Label.Size = New System.Drawing.Size(96, 32)
        Me.Item_Label.TabIndex = 20
        Me.Item_Label.Text = "Item"
        Me.Item_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BattleDialogues_Button
        '
        Me.BattleDialogues_Button.Location = New System.Drawing.Point(232, 192)
        Me.BattleDialogues_Button.Name = "BattleDialogues_Button"
        Me.BattleDialogues_Button.TabIndex = 23
        Me.BattleDialogues_Button.Text = "Battle Dialogues"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem6, Me.MenuItem5})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&Open ..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "&Save"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "&Save as ..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "&Quit"
        '
        'OpenROM_Dialog
        '
        Me.OpenROM_Dialog.Filter = "FF4 ROMs|FF2.smc;FF4.smc;FF4J.smc|SNES ROMS (*.smc)|*.smc|All Files (*.*)|*.*"
        Me.OpenROM_Dialog.Title = "Open a FF2 or FF4J ROM"
        '
        'SaveROM_Dialog
        '
        Me.SaveROM_Dialog.Title = "Save ROM"
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 353)
        Me.Controls.Add(Me.BattleDialogues_Button)
        Me.Controls.Add(Me.Item_Label)
        Me.Controls.Add(Me.Spell_Label)
        Me.Controls.Add(Me.Enemy_Label)
        Me.Controls.Add(Me.DialogueEditor)
        Me.Controls.Add(Me.LocationMapViewer_Button)
        Me.Controls.Add(Me.CombinationSetEditor_Button)
        Me.Controls.Add(Me.OverworldMapViewer)
        Me.Controls.Add(Me.PeopleGFXViewer_Button)
        Me.Controls.Add(Me.PositionEditor_Button)
        Me.Controls.Add(Me.CombinationEditor_Button)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.EnemyTableEditor_Button)
        Me.Controls.Add(Me.SpellTableEditor_Button)
        Me.Controls.Add(Me.SpellEditor_Button)
        Me.Controls.Add(Me.ItemTableEditor_Button)
        Me.Controls.Add(Me.ItemEditor_Button)
        Me.Controls.Add(Me.EnemyEditor_Button)
        Me.Menu = Me.MainMenu1
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMC Hack"
        Me.ResumeLayout(False)

    End Sub

End Class
