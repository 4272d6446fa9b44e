Partial Class PeopleGFXViewer_Form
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
    Friend WithEvents PeopleGFX_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Portrait_Tab As System.Windows.Forms.TabPage
    Friend WithEvents BattlePics_Tab As System.Windows.Forms.TabPage
    Friend WithEvents OverworldPics_Tab As System.Windows.Forms.TabPage
    Friend WithEvents Portrait_List As System.Windows.Forms.ListBox
    Friend WithEvents BattlePic_List As System.Windows.Forms.ListBox
    Friend WithEvents OverworldPic_List As System.Windows.Forms.ListBox
    Friend WithEvents Portrait_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BattlePic_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Position_List As System.Windows.Forms.ListBox
    Friend WithEvents OverworldPic_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UsePalette_Label As System.Windows.Forms.Label
    Friend WithEvents CharPalette_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents MiscPalette_Combo As System.Windows.Forms.ComboBox
    Friend WithEvents Action_List As System.Windows.Forms.ListBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PeopleGFX_TabControl = New System.Windows.Forms.TabControl
        Me.Portrait_Tab = New System.Windows.Forms.TabPage
        Me.Portrait_PictureBox = New System.Windows.Forms.PictureBox
        Me.Portrait_List = New System.Windows.Forms.ListBox
        Me.BattlePics_Tab = New System.Windows.Forms.TabPage
        Me.BattlePic_PictureBox = New System.Windows.Forms.PictureBox
        Me.Action_List = New System.Windows.Forms.ListBox
        Me.BattlePic_List = New System.Windows.Forms.ListBox
        Me.OverworldPics_Tab = New System.Windows.Forms.TabPage
        Me.MiscPalette_Combo = New System.Windows.Forms.ComboBox
        Me.CharPalette_Combo = New System.Windows.Forms.ComboBox
        Me.UsePalette_Label = New System.Windows.Forms.Label
        Me.OverworldPic_PictureBox = New System.Windows.Forms.PictureBox
        Me.Position_List = New System.Windows.Forms.ListBox
        Me.OverworldPic_List = New System.Windows.Forms.ListBox
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.PeopleGFX_TabControl.SuspendLayout()
        Me.Portrait_Tab.SuspendLayout()
        Me.BattlePics_Tab.SuspendLayout()
        Me.OverworldPics_Tab.SuspendLayout()
        Me.SuspendLayout()
        '
        'PeopleGFX_TabControl
        '
        Me.PeopleGFX_TabControl.Controls.Add(Me.Portrait_Tab)
        Me.PeopleGFX_TabControl.Controls.Add(Me.BattlePics_Tab)
        Me.PeopleGFX_TabControl.Controls.Add(Me.OverworldPics_Tab)
        Me.PeopleGFX_TabControl.Location = New System.Drawing.Point(8, 8)
        Me.PeopleGFX_TabControl.Name = "PeopleGFX_TabControl"
        Me.PeopleGFX_TabControl.SelectedIndex = 0
        Me.PeopleGFX_TabControl.Size = New System.Drawing.Size(440, 264)
        Me.PeopleGFX_TabControl.TabIndex = 0
        '
        'Portrait_Tab
        '
        Me.Portrait_Tab.Controls.Add(Me.Portrait_PictureBox)
        Me.Portrait_Tab.Controls.Add(Me.Portrait_List)
        Me.Portrait_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Portrait_Tab.Name = "Portrait_Tab"
        Me.Portrait_Tab.Size = New System.Drawing.Size(432, 238)
        Me.Portrait_Tab.TabIndex = 0
        Me.Portrait_Tab.Text = "Portrait"
        '
        'Portrait_PictureBox
        '
        Me.Portrait_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Portrait_PictureBox.Location = New System.Drawing.Point(184, 48)
        Me.Portrait_PictureBox.Name = "Portrait_PictureBox"
        Me.Portrait_PictureBox.Size = New System.Drawing.Size(68, 68)
        Me.Portrait_PictureBox.TabIndex = 19
        Me.Portrait_PictureBox.TabStop = False
        '
        'Portrait_List
        '
        Me.Portrait_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Portrait_List.ItemHeight = 14
        Me.Portrait_List.Location = New System.Drawing.Point(8, 8)
        Me.Portrait_List.Name = "Portrait_List"
        Me.Portrait_List.Size = New System.Drawing.Size(128, 228)
        Me.Portrait_List.TabIndex = 18
        '
        'BattlePics_Tab
        '
        Me.BattlePics_Tab.Controls.Add(Me.BattlePic_PictureBox)
        Me.BattlePics_Tab.Controls.Add(Me.Action_List)
        Me.BattlePics_Tab.Controls.Add(Me.BattlePic_List)
        Me.BattlePics_Tab.Location = New System.Drawing.Point(4, 22)
        Me.BattlePics_Tab.Name = "BattlePics_Tab"
        Me.BattlePics_Tab.Size = New System.Drawing.Size(432, 238)
        Me.BattlePics_Tab.TabIndex = 1
        Me.BattlePics_Tab.Text = "Battle Pics"
        '
        'BattlePic_PictureBox
        '
        Me.BattlePic_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BattlePic_PictureBox.Location = New System.Drawing.Point(312, 88)
        Me.BattlePic_PictureBox.Name = "BattlePic_PictureBox"
        Me.BattlePic_PictureBox.Size = New System.Drawing.Size(52, 52)
        Me.BattlePic_PictureBox.TabIndex = 2
        Me.BattlePic_PictureBox.TabStop = False
        '
        'Action_List
        '
        Me.Action_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Action_List.ItemHeight = 14
        Me.Action_List.Location = New System.Drawing.Point(136, 8)
        Me.Action_List.Name = "Action_List"
        Me.Action_List.Size = New System.Drawing.Size(128, 228)
        Me.Action_List.TabIndex = 1
        '
        'BattlePic_List
        '
        Me.BattlePic_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BattlePic_List.ItemHeight = 14
        Me.BattlePic_List.Location = New System.Drawing.Point(8, 8)
        Me.BattlePic_List.Name = "BattlePic_List"
        Me.BattlePic_List.Size = New System.Drawing.Size(128, 228)
        Me.BattlePic_List.TabIndex = 0
        '
        'OverworldPics_Tab
        '
        Me.OverworldPics_Tab.Controls.Add(Me.MiscPalette_Combo)
        Me.OverworldPics_Tab.Controls.Add(Me.CharPalette_Combo)
        Me.OverworldPics_Tab.Controls.Add(Me.UsePalette_Label)
        Me.OverworldPics_Tab.Controls.Add(Me.OverworldPic_PictureBox)
        Me.OverworldPics_Tab.Controls.Add(Me.Position_List)
        Me.OverworldPics_Tab.Controls.Add(Me.OverworldPic_List)
        Me.OverworldPics_Tab.Location = New System.Drawing.Point(4, 22)
        Me.OverworldPics_Tab.Name = "OverworldPics_Tab"
        Me.OverworldPics_Tab.Size = New System.Drawing.Size(432, 238)
        Me.OverworldPics_Tab.TabIndex = 2
        Me.OverworldPics_Tab.Text = "Overworld Pics"
        '
        'MiscPalette_Combo
        '
        Me.MiscPalette_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MiscPalette_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiscPalette_Combo.Location = New System.Drawing.Point(216, 192)
        Me.MiscPalette_Combo.Name = "MiscPalette_Combo"
        Me.MiscPalette_Combo.Size = New System.Drawing.Size(128, 22)
        Me.MiscPalette_Combo.TabIndex = 5
        '
        'CharPalette_Combo
        '
        Me.CharPalette_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CharPalette_Combo.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CharPalette_Combo.Location = New System.Drawing.Point(216, 168)
        Me.CharPalette_Combo.Name = "CharPalette_Combo"
        Me.CharPalette_Combo.Size = New System.Drawing.Size(128, 22)
        Me.CharPalette_Combo.TabIndex = 4
        '
        'UsePalette_Label
        '
        Me.UsePalette_Label.Location = New System.Drawing.Point(216, 144)
        Me.UsePalette_Label.Name = "UsePalette_Label"
        Me.UsePalette_Label.Size = New System.Drawing.Size(96, 20)
        Me.UsePalette_Label.TabIndex = 3
        Me.UsePalette_Label.Text = "Use Palette"
        Me.UsePalette_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OverworldPic_PictureBox
        '
        Me.OverworldPic_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OverworldPic_PictureBox.Location = New System.Drawing.Point(368, 160)
        Me.OverworldPic_PictureBox.Name = "OverworldPic_PictureBox"
        Me.OverworldPic_PictureBox.Size = New System.Drawing.Size(36, 36)
        Me.OverworldPic_PictureBox.TabIndex = 2
        Me.OverworldPic_PictureBox.TabStop = False
        '
        'Position_List
        '
        Me.Position_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Position_List.ItemHeight = 14
        Me.Position_List.Location = New System.Drawing.Point(200, 8)
        Me.Position_List.Name = "Position_List"
        Me.Position_List.Size = New System.Drawing.Size(168, 116)
        Me.Position_List.TabIndex = 1
        '
        'OverworldPic_List
        '
        Me.OverworldPic_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverworldPic_List.ItemHeight = 14
        Me.OverworldPic_List.Location = New System.Drawing.Point(8, 8)
        Me.OverworldPic_List.Name = "OverworldPic_List"
        Me.OverworldPic_List.Size = New System.Drawing.Size(192, 228)
        Me.OverworldPic_List.TabIndex = 0
        '
        'Apply_Button
        '
        Me.Apply_Button.Enabled = False
        Me.Apply_Button.Location = New System.Drawing.Point(384, 280)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 14
        Me.Apply_Button.Text = "Apply"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(240, 280)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 12
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(312, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Cancel"
        '
        'PeopleGFXViewer_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.PeopleGFX_TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "PeopleGFXViewer_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "People GFX Viewer"
        Me.ClientSize = New System.Drawing.Size(454, 308)
        Me.PeopleGFX_TabControl.ResumeLayout(False)
        Me.Portrait_Tab.ResumeLayout(False)
        Me.BattlePics_Tab.ResumeLayout(False)
        Me.OverworldPics_Tab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
