Partial Class PositionEditor_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Position_List As System.Windows.Forms.ListBox
    Friend WithEvents Undo_Label As System.Windows.Forms.Label
    Friend WithEvents UndoAll_Button As System.Windows.Forms.Button
    Friend WithEvents UndoPosition_Button As System.Windows.Forms.Button
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Position_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Position0_Label As System.Windows.Forms.Label
    Friend WithEvents Position1_Label As System.Windows.Forms.Label
    Friend WithEvents Position2_Label As System.Windows.Forms.Label
    Friend WithEvents Position3_Label As System.Windows.Forms.Label
    Friend WithEvents Position4_Label As System.Windows.Forms.Label
    Friend WithEvents Position5_Label As System.Windows.Forms.Label
    Friend WithEvents Position6_Label As System.Windows.Forms.Label
    Friend WithEvents Position7_Label As System.Windows.Forms.Label
    Friend WithEvents Position0X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position1X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position2X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position3X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position4X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position5X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position6X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position7X_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position0Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position1Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position2Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position3Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position4Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position5Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position6Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position7Y_Text As System.Windows.Forms.TextBox
    Friend WithEvents Position_OptionBox As OptionBox.OptionBox
    Friend WithEvents DragEnemy_Label As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Position_List = New System.Windows.Forms.ListBox
        Me.Undo_Label = New System.Windows.Forms.Label
        Me.UndoAll_Button = New System.Windows.Forms.Button
        Me.UndoPosition_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Position_PictureBox = New System.Windows.Forms.PictureBox
        Me.Position0_Label = New System.Windows.Forms.Label
        Me.Position1_Label = New System.Windows.Forms.Label
        Me.Position2_Label = New System.Windows.Forms.Label
        Me.Position3_Label = New System.Windows.Forms.Label
        Me.Position4_Label = New System.Windows.Forms.Label
        Me.Position5_Label = New System.Windows.Forms.Label
        Me.Position6_Label = New System.Windows.Forms.Label
        Me.Position7_Label = New System.Windows.Forms.Label
        Me.Position0X_Text = New System.Windows.Forms.TextBox
        Me.Position1X_Text = New System.Windows.Forms.TextBox
        Me.Position2X_Text = New System.Windows.Forms.TextBox
        Me.Position3X_Text = New System.Windows.Forms.TextBox
        Me.Position4X_Text = New System.Windows.Forms.TextBox
        Me.Position5X_Text = New System.Windows.Forms.TextBox
        Me.Position6X_Text = New System.Windows.Forms.TextBox
        Me.Position7X_Text = New System.Windows.Forms.TextBox
        Me.Position0Y_Text = New System.Windows.Forms.TextBox
        Me.Position1Y_Text = New System.Windows.Forms.TextBox
        Me.Position2Y_Text = New System.Windows.Forms.TextBox
        Me.Position3Y_Text = New System.Windows.Forms.TextBox
        Me.Position4Y_Text = New System.Windows.Forms.TextBox
        Me.Position5Y_Text = New System.Windows.Forms.TextBox
        Me.Position6Y_Text = New System.Windows.Forms.TextBox
        Me.Position7Y_Text = New System.Windows.Forms.TextBox
        Me.Position_OptionBox = New OptionBox.OptionBox
        Me.DragEnemy_Label = New System.Windows.Forms.Label
        Me.Position_OptionBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Position_List
        '
        Me.Position_List.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Position_List.ItemHeight = 14
        Me.Position_List.Location = New System.Drawing.Point(8, 8)
        Me.Position_List.Name = "Position_List"
        Me.Position_List.Size = New System.Drawing.Size(120, 298)
        Me.Position_List.TabIndex = 0
        '
        'Undo_Label
        '
        Me.Undo_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Undo_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Undo_Label.Location = New System.Drawing.Point(8, 312)
        Me.Undo_Label.Name = "Undo_Label"
        Me.Undo_Label.Size = New System.Drawing.Size(48, 24)
        Me.Undo_Label.TabIndex = 8
        Me.Undo_Label.Text = "Undo"
        Me.Undo_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UndoAll_Button
        '
        Me.UndoAll_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UndoAll_Button.Location = New System.Drawing.Point(112, 312)
        Me.UndoAll_Button.Name = "UndoAll_Button"
        Me.UndoAll_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoAll_Button.TabIndex = 10
        Me.UndoAll_Button.Text = "All"
        '
        'UndoPosition_Button
        '
        Me.UndoPosition_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UndoPosition_Button.Location = New System.Drawing.Point(64, 312)
        Me.UndoPosition_Button.Name = "UndoPosition_Button"
        Me.UndoPosition_Button.Size = New System.Drawing.Size(48, 24)
        Me.UndoPosition_Button.TabIndex = 9
        Me.UndoPosition_Button.Text = "Pos."
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Apply_Button.Location = New System.Drawing.Point(430, 312)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 13
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(358, 312)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 12
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(286, 312)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "OK"
        '
        'Position_PictureBox
        '
        Me.Position_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Position_PictureBox.Location = New System.Drawing.Point(136, 8)
        Me.Position_PictureBox.Name = "Position_PictureBox"
        Me.Position_PictureBox.Size = New System.Drawing.Size(245, 144)
        Me.Position_PictureBox.TabIndex = 14
        Me.Position_PictureBox.TabStop = False
        '
        'Position0_Label
        '
        Me.Position0_Label.Location = New System.Drawing.Point(8, 16)
        Me.Position0_Label.Name = "Position0_Label"
        Me.Position0_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position0_Label.TabIndex = 15
        Me.Position0_Label.Text = "Position #0"
        Me.Position0_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position1_Label
        '
        Me.Position1_Label.Location = New System.Drawing.Point(8, 48)
        Me.Position1_Label.Name = "Position1_Label"
        Me.Position1_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position1_Label.TabIndex = 16
        Me.Position1_Label.Text = "Position #1"
        Me.Position1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position2_Label
        '
        Me.Position2_Label.Location = New System.Drawing.Point(8, 80)
        Me.Position2_Label.Name = "Position2_Label"
        Me.Position2_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position2_Label.TabIndex = 17
        Me.Position2_Label.Text = "Position #2"
        Me.Position2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position3_Label
        '
        Me.Position3_Label.Location = New System.Drawing.Point(8, 112)
        Me.Position3_Label.Name = "Position3_Label"
        Me.Position3_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position3_Label.TabIndex = 18
        Me.Position3_Label.Text = "Position #3"
        Me.Position3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position4_Label
        '
        Me.Position4_Label.Location = New System.Drawing.Point(192, 16)
        Me.Position4_Label.Name = "Position4_Label"
        Me.Position4_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position4_Label.TabIndex = 19
        Me.Position4_Label.Text = "Position #4"
        Me.Position4_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position5_Label
        '
        Me.Position5_Label.Location = New System.Drawing.Point(192, 48)
        Me.Position5_Label.Name = "Position5_Label"
        Me.Position5_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position5_Label.TabIndex = 20
        Me.Position5_Label.Text = "Position #5"
        Me.Position5_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position6_Label
        '
        Me.Position6_Label.Location = New System.Drawing.Point(192, 80)
        Me.Position6_Label.Name = "Position6_Label"
        Me.Position6_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position6_Label.TabIndex = 21
        Me.Position6_Label.Text = "Position #6"
        Me.Position6_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position7_Label
        '
        Me.Position7_Label.Location = New System.Drawing.Point(192, 112)
        Me.Position7_Label.Name = "Position7_Label"
        Me.Position7_Label.Size = New System.Drawing.Size(96, 20)
        Me.Position7_Label.TabIndex = 22
        Me.Position7_Label.Text = "Position #7"
        Me.Position7_Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Position0X_Text
        '
        Me.Position0X_Text.Location = New System.Drawing.Point(104, 16)
        Me.Position0X_Text.Name = "Position0X_Text"
        Me.Position0X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position0X_Text.TabIndex = 23
        Me.Position0X_Text.Tag = "0"
        Me.Position0X_Text.Text = ""
        '
        'Position1X_Text
        '
        Me.Position1X_Text.Location = New System.Drawing.Point(104, 48)
        Me.Position1X_Text.Name = "Position1X_Text"
        Me.Position1X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position1X_Text.TabIndex = 24
        Me.Position1X_Text.Tag = "2"
        Me.Position1X_Text.Text = ""
        '
        'Position2X_Text
        '
        Me.Position2X_Text.Location = New System.Drawing.Point(104, 80)
        Me.Position2X_Text.Name = "Position2X_Text"
        Me.Position2X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position2X_Text.TabIndex = 25
        Me.Position2X_Text.Tag = "4"
        Me.Position2X_Text.Text = ""
        '
        'Position3X_Text
        '
        Me.Position3X_Text.Location = New System.Drawing.Point(104, 112)
        Me.Position3X_Text.Name = "Position3X_Text"
        Me.Position3X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position3X_Text.TabIndex = 26
        Me.Position3X_Text.Tag = "6"
        Me.Position3X_Text.Text = ""
        '
        'Position4X_Text
        '
        Me.Position4X_Text.Location = New System.Drawing.Point(288, 16)
        Me.Position4X_Text.Name = "Position4X_Text"
        Me.Position4X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position4X_Text.TabIndex = 27
        Me.Position4X_Text.Tag = "8"
        Me.Position4X_Text.Text = ""
        '
        'Position5X_Text
        '
        Me.Position5X_Text.Location = New System.Drawing.Point(288, 48)
        Me.Position5X_Text.Name = "Position5X_Text"
        Me.Position5X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position5X_Text.TabIndex = 28
        Me.Position5X_Text.Tag = "10"
        Me.Position5X_Text.Text = ""
        '
        'Position6X_Text
        '
        Me.Position6X_Text.Location = New System.Drawing.Point(288, 80)
        Me.Position6X_Text.Name = "Position6X_Text"
        Me.Position6X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position6X_Text.TabIndex = 29
        Me.Position6X_Text.Tag = "12"
        Me.Position6X_Text.Text = ""
        '
        'Position7X_Text
        '
        Me.Position7X_Text.Location = New System.Drawing.Point(288, 112)
        Me.Position7X_Text.Name = "Position7X_Text"
        Me.Position7X_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position7X_Text.TabIndex = 30
        Me.Position7X_Text.Tag = "14"
        Me.Position7X_Text.Text = ""
        '
        'Position0Y_Text
        '
        Me.Position0Y_Text.Location = New System.Drawing.Point(136, 16)
        Me.Position0Y_Text.Name = "Position0Y_Text"
        Me.Position0Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position0Y_Text.TabIndex = 31
        Me.Position0Y_Text.Tag = "1"
        Me.Position0Y_Text.Text = ""
        '
        'Position1Y_Text
        '
        Me.Position1Y_Text.Location = New System.Drawing.Point(136, 48)
        Me.Position1Y_Text.Name = "Position1Y_Text"
        Me.Position1Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position1Y_Text.TabIndex = 32
        Me.Position1Y_Text.Tag = "3"
        Me.Position1Y_Text.Text = ""
        '
        'Position2Y_Text
        '
        Me.Position2Y_Text.Location = New System.Drawing.Point(136, 80)
        Me.Position2Y_Text.Name = "Position2Y_Text"
        Me.Position2Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position2Y_Text.TabIndex = 33
        Me.Position2Y_Text.Tag = "5"
        Me.Position2Y_Text.Text = ""
        '
        'Position3Y_Text
        '
        Me.Position3Y_Text.Location = New System.Drawing.Point(136, 112)
        Me.Position3Y_Text.Name = "Position3Y_Text"
        Me.Position3Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position3Y_Text.TabIndex = 34
        Me.Position3Y_Text.Tag = "7"
        Me.Position3Y_Text.Text = ""
        '
        'Position4Y_Text
        '
        Me.Position4Y_Text.Location = New System.Drawing.Point(320, 16)
        Me.Position4Y_Text.Name = "Position4Y_Text"
        Me.Position4Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position4Y_Text.TabIndex = 35
        Me.Position4Y_Text.Tag = "9"
        Me.Position4Y_Text.Text = ""
        '
        'Position5Y_Text
        '
        Me.Position5Y_Text.Location = New System.Drawing.Point(320, 48)
        Me.Position5Y_Text.Name = "Position5Y_Text"
        Me.Position5Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position5Y_Text.TabIndex = 36
        Me.Position5Y_Text.Tag = "11"
        Me.Position5Y_Text.Text = ""
        '
        'Position6Y_Text
        '
        Me.Position6Y_Text.Location = New System.Drawing.Point(320, 80)
        Me.Position6Y_Text.Name = "Position6Y_Text"
        Me.Position6Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position6Y_Text.TabIndex = 37
        Me.Position6Y_Text.Tag = "13"
        Me.Position6Y_Text.Text = ""
        '
        'Position7Y_Text
        '
        Me.Position7Y_Text.Location = New System.Drawing.Point(320, 112)
        Me.Position7Y_Text.Name = "Position7Y_Text"
        Me.Position7Y_Text.Size = New System.Drawing.Size(32, 20)
        Me.Position7Y_Text.TabIndex = 38
        Me.Position7Y_Text.Tag = "15"
        Me.Position7Y_Text.Text = ""
        '
        'Position_OptionBox
        '
        Me.Position_OptionBox.Controls.Add(Me.Position5_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position6_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position7_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position0X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position1X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position2X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position3X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position4X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position5X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position6X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position7X_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position0Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position1Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position2Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position3Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position4Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position5Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position6Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position7Y_Text)
        Me.Position_OptionBox.Controls.Add(Me.Position0_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position1_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position2_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position3_Label)
        Me.Position_OptionBox.Controls.Add(Me.Position4_Label)
        Me.Position_OptionBox.Location = New System.Drawing.Point(136, 160)
        Me.Position_OptionBox.Name = "Position_OptionBox"
        Me.Position_OptionBox.Size = New System.Drawing.Size(360, 144)
        Me.Position_OptionBox.TabIndex = 39
        Me.Position_OptionBox.TabStop = False
        Me.Position_OptionBox.Text = "Position  ( in 8x8 Tiles )"
        '
        'DragEnemy_Label
        '
        Me.DragEnemy_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DragEnemy_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DragEnemy_Label.Location = New System.Drawing.Point(392, 40)
        Me.DragEnemy_Label.Name = "DragEnemy_Label"
        Me.DragEnemy_Label.Size = New System.Drawing.Size(80, 23)
        Me.DragEnemy_Label.TabIndex = 40
        Me.DragEnemy_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PositionEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.DragEnemy_Label)
        Me.Controls.Add(Me.Position_OptionBox)
        Me.Controls.Add(Me.Position_PictureBox)
        Me.Controls.Add(Me.Undo_Label)
        Me.Controls.Add(Me.UndoAll_Button)
        Me.Controls.Add(Me.UndoPosition_Button)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Position_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "PositionEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Position Editor"
        Me.ClientSize = New System.Drawing.Size(502, 340)
        Me.Position_OptionBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
