<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogueEditor_Form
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

    Friend WithEvents Dialogue_List As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DialoguePreview_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Up_Button As System.Windows.Forms.Button
    Friend WithEvents Down_Button As System.Windows.Forms.Button
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Dialogue_List = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DialoguePreview_PictureBox = New System.Windows.Forms.PictureBox
        Me.Up_Button = New System.Windows.Forms.Button
        Me.Down_Button = New System.Windows.Forms.Button
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Dialogue_List
        '
        Me.Dialogue_List.Location = New System.Drawing.Point(8, 8)
        Me.Dialogue_List.Name = "Dialogue_List"
        Me.Dialogue_List.Size = New System.Drawing.Size(272, 316)
        Me.Dialogue_List.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'DialoguePreview_PictureBox
        '
        Me.DialoguePreview_PictureBox.Location = New System.Drawing.Point(288, 8)
        Me.DialoguePreview_PictureBox.Name = "DialoguePreview_PictureBox"
        Me.DialoguePreview_PictureBox.Size = New System.Drawing.Size(240, 312)
        Me.DialoguePreview_PictureBox.TabIndex = 2
        Me.DialoguePreview_PictureBox.TabStop = False
        '
        'Up_Button
        '
        Me.Up_Button.Location = New System.Drawing.Point(480, 320)
        Me.Up_Button.Name = "Up_Button"
        Me.Up_Button.Size = New System.Drawing.Size(48, 24)
        Me.Up_Button.TabIndex = 4
        Me.Up_Button.Text = "Up"
        '
        'Down_Button
        '
        Me.Down_Button.Location = New System.Drawing.Point(480, 344)
        Me.Down_Button.Name = "Down_Button"
        Me.Down_Button.Size = New System.Drawing.Size(48, 24)
        Me.Down_Button.TabIndex = 5
        Me.Down_Button.Text = "Down"
        '
        'Apply_Button
        '
        Me.Apply_Button.Enabled = False
        Me.Apply_Button.Location = New System.Drawing.Point(464, 408)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 12
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(392, 408)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 11
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(320, 408)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 10
        Me.OK_Button.Text = "OK"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 352)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(272, 48)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.Text = "TextBox1"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 328)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 17
        Me.CheckBox1.Text = "Dialogue Test"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(288, 376)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 23)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Search Next Dialogue"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(288, 352)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "Browse Bank 2"
        '
        'DialogueEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Down_Button)
        Me.Controls.Add(Me.Up_Button)
        Me.Controls.Add(Me.DialoguePreview_PictureBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dialogue_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogueEditor_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DialogueEditor"
        Me.ClientSize = New System.Drawing.Size(534, 436)
        Me.ResumeLayout(False)

    End Sub

End Class
