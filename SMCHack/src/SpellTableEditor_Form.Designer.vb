Partial Class SpellTableEditor_Form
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

    Private WithEvents Palette_Tab As System.Windows.Forms.TabPage
    Private WithEvents Apply_Button As System.Windows.Forms.Button
    Private WithEvents UndoAll_Button As System.Windows.Forms.Button
    Private WithEvents OK_Button As System.Windows.Forms.Button
    Private WithEvents Cancel_Button As System.Windows.Forms.Button
    Private WithEvents Palette_List As System.Windows.Forms.ListBox
    Private WithEvents Palette_PictureBox As System.Windows.Forms.PictureBox
    Private WithEvents Red_Label As System.Windows.Forms.Label
    Private WithEvents Green_Label As System.Windows.Forms.Label
    Private WithEvents Blue_Label As System.Windows.Forms.Label
    Private WithEvents Red_Text As System.Windows.Forms.TextBox
    Private WithEvents Green_Text As System.Windows.Forms.TextBox
    Private WithEvents Blue_Text As System.Windows.Forms.TextBox
    Private WithEvents ColorPicker_Button As System.Windows.Forms.Button
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Private WithEvents SpellData_TabControl As System.Windows.Forms.TabControl
    Private WithEvents UndoEntry_Button As System.Windows.Forms.Button
    Private WithEvents UndoTable_Button As System.Windows.Forms.Button
    Friend WithEvents Component_OptionBox As OptionBox.OptionBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.UndoEntry_Button = New System.Windows.Forms.Button
        Me.UndoTable_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SpellData_TabControl = New System.Windows.Forms.TabControl
        Me.Palette_Tab = New System.Windows.Forms.TabPage
        Me.ColorPicker_Button = New System.Windows.Forms.Button
        Me.Blue_Text = New System.Windows.Forms.TextBox
        Me.Green_Text = New System.Windows.Forms.TextBox
        Me.Red_Text = New System.Windows.Forms.TextBox
        Me.Blue_Label = New System.Windows.Forms.Label
        Me.Green_Label = New System.Windows.Forms.Label
        Me.Red_Label = New System.Windows.Forms.Label
        Me.Palette_List = New System.Windows.Forms.ListBox
        Me.Palette_PictureBox = New System.Windows.Forms.PictureBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.Component_OptionBox = New OptionBox.OptionBox
        Me.SpellData_TabControl.SuspendLayout()
        Me.Palette_Tab.SuspendLayout()
        Me.Component_OptionBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'UndoEntry_Button
        '
        Me.UndoEntry_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.UndoEntry_Button.Location = New System.Drawing.Point(64, 280)
        Me.UndoEntry_Button.Name = "UndoEntry_Button"
        Me.UndoEntry_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoEntry_Button.TabIndex = 12
        Me.UndoEntry_Button.Text = "Entry"
        '
        'UndoTable_Button
        '
        Me.UndoTable_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.UndoTable_Button.Location = New System.Drawing.Point(112, 280)
        Me.UndoTable_Button.Name = "UndoTable_Button"
        Me.UndoTable_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoTable_Button.TabIndex = 11
        Me.UndoTable_Button.Text = "Table"
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Apply_Button.Location = New System.Drawing.Point(384, 280)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 10
        Me.Apply_Button.Text = "Apply"
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.UndoAll_Button.Location = New System.Drawing.Point(160, 280)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 9
        Me.UndoAll_Button.Text = "All"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(240, 280)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(312, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Cancel"
        '
        'SpellData_TabControl
        '
        Me.SpellData_TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SpellData_TabControl.Controls.Add(Me.Palette_Tab)
        Me.SpellData_TabControl.Location = New System.Drawing.Point(8, 8)
        Me.SpellData_TabControl.Name = "SpellData_TabControl"
        Me.SpellData_TabControl.SelectedIndex = 0
        Me.SpellData_TabControl.Size = New System.Drawing.Size(440, 264)
        Me.SpellData_TabControl.TabIndex = 13
        '
        'Palette_Tab
        '
        Me.Palette_Tab.Controls.Add(Me.Component_OptionBox)
        Me.Palette_Tab.Controls.Add(Me.ColorPicker_Button)
        Me.Palette_Tab.Controls.Add(Me.Palette_List)
        Me.Palette_Tab.Controls.Add(Me.Palette_PictureBox)
        Me.Palette_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Palette_Tab.Name = "Palette_Tab"
        Me.Palette_Tab.Size = New System.Drawing.Size(432, 238)
        Me.Palette_Tab.TabIndex = 0
        Me.Palette_Tab.Text = "Spell Palettes"
        '
        'ColorPicker_Button
        '
        Me.ColorPicker_Button.Location = New System.Drawing.Point(312, 24)
        Me.ColorPicker_Button.Name = "ColorPicker_Button"
        Me.ColorPicker_Button.Size = New System.Drawing.Size(96, 32)
        Me.ColorPicker_Button.TabIndex = 21
        Me.ColorPicker_Button.Text = "Color Picker"
        '
        'Blue_Text
        '
        Me.Blue_Text.Location = New System.Drawing.Point(72, 64)
        Me.Blue_Text.MaxLength = 4
        Me.Blue_Text.Name = "Blue_Text"
        Me.Blue_Text.Size = New System.Drawing.Size(32, 20)
        Me.Blue_Text.TabIndex = 20
        Me.Blue_Text.Text = ""
        '
        'Green_Text
        '
        Me.Green_Text.Location = New System.Drawing.Point(72, 40)
        Me.Green_Text.MaxLength = 4
        Me.Green_Text.Name = "Green_Text"
        Me.Green_Text.Size = New System.Drawing.Size(32, 20)
        Me.Green_Text.TabIndex = 19
        Me.Green_Text.Text = ""
        '
        'Red_Text
        '
        Me.Red_Text.Location = New System.Drawing.Point(72, 16)
        Me.Red_Text.MaxLength = 4
        Me.Red_Text.Name = "Red_Text"
        Me.Red_Text.Size = New System.Drawing.Size(32, 20)
        Me.Red_Text.TabIndex = 18
        Me.Red_Text.Text = ""
        '
        'Blue_Label
        '
        Me.Blue_Label.Location = New System.Drawing.Point(8, 64)
        Me.Blue_Label.Name = "Blue_Label"
        Me.Blue_Label.Size = New System.Drawing.Size(64, 21)
        Me.Blue_Label.TabIndex = 17
        Me.Blue_Label.Text = "Blue"
        Me.Blue_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Green_Label
        '
        Me.Green_Label.Location = New System.Drawing.Point(8, 40)
        Me.Green_Label.Name = "Green_Label"
        Me.Green_Label.Size = New System.Drawing.Size(64, 21)
        Me.Green_Label.TabIndex = 16
        Me.Green_Label.Text = "Green"
        Me.Green_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Red_Label
        '
        Me.Red_Label.Location = New System.Drawing.Point(8, 16)
        Me.Red_Label.Name = "Red_Label"
        Me.Red_Label.Size = New System.Drawing.Size(64, 21)
        Me.Red_Label.TabIndex = 15
        Me.Red_Label.Text = "Red"
        Me.Red_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Palette_List
        '
        Me.Palette_List.Location = New System.Drawing.Point(8, 8)
        Me.Palette_List.Name = "Palette_List"
        Me.Palette_List.Size = New System.Drawing.Size(96, 225)
        Me.Palette_List.TabIndex = 14
        '
        'Palette_PictureBox
        '
        Me.Palette_PictureBox.Location = New System.Drawing.Point(152, 112)
        Me.Palette_PictureBox.Name = "Palette_PictureBox"
        Me.Palette_PictureBox.Size = New System.Drawing.Size(224, 112)
        Me.Palette_PictureBox.TabIndex = 14
        Me.Palette_PictureBox.TabStop = False
        '
        'Undo_Label
        '
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 280)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 14
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Component_OptionBox
        '
        Me.Component_OptionBox.Controls.Add(Me.Blue_Text)
        Me.Component_OptionBox.Controls.Add(Me.Green_Text)
        Me.Component_OptionBox.Controls.Add(Me.Red_Text)
        Me.Component_OptionBox.Controls.Add(Me.Blue_Label)
        Me.Component_OptionBox.Controls.Add(Me.Green_Label)
        Me.Component_OptionBox.Controls.Add(Me.Red_Label)
        Me.Component_OptionBox.Location = New System.Drawing.Point(176, 8)
        Me.Component_OptionBox.Name = "Component_OptionBox"
        Me.Component_OptionBox.Size = New System.Drawing.Size(112, 96)
        Me.Component_OptionBox.TabIndex = 22
        Me.Component_OptionBox.TabStop = False
        Me.Component_OptionBox.Text = "Components"
        '
        'SpellTableEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.SpellData_TabControl)
        Me.Controls.Add(Me.UndoEntry_Button)
        Me.Controls.Add(Me.UndoTable_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SpellTableEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spell Table Editor"
        Me.ClientSize = New System.Drawing.Size(454, 308)
        Me.SpellData_TabControl.ResumeLayout(False)
        Me.Palette_Tab.ResumeLayout(False)
        Me.Component_OptionBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
