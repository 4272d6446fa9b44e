<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BattleDialogueEditor_Form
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
    Friend WithEvents Apply_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents DialoguePreview_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Dialogue_List As System.Windows.Forms.ListBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Apply_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.DialoguePreview_PictureBox = New System.Windows.Forms.PictureBox
        Me.Dialogue_List = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'Apply_Button
        '
        Me.Apply_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Apply_Button.Enabled = False
        Me.Apply_Button.Location = New System.Drawing.Point(368, 296)
        Me.Apply_Button.Name = "Apply_Button"
        Me.Apply_Button.Size = New System.Drawing.Size(64, 24)
        Me.Apply_Button.TabIndex = 23
        Me.Apply_Button.Text = "Apply"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(296, 296)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 24)
        Me.Cancel_Button.TabIndex = 22
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(224, 296)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(64, 24)
        Me.OK_Button.TabIndex = 21
        Me.OK_Button.Text = "OK"
        '
        'DialoguePreview_PictureBox
        '
        Me.DialoguePreview_PictureBox.Location = New System.Drawing.Point(216, 32)
        Me.DialoguePreview_PictureBox.Name = "DialoguePreview_PictureBox"
        Me.DialoguePreview_PictureBox.Size = New System.Drawing.Size(208, 24)
        Me.DialoguePreview_PictureBox.TabIndex = 18
        Me.DialoguePreview_PictureBox.TabStop = False
        '
        'Dialogue_List
        '
        Me.Dialogue_List.Location = New System.Drawing.Point(8, 8)
        Me.Dialogue_List.Name = "Dialogue_List"
        Me.Dialogue_List.Size = New System.Drawing.Size(192, 277)
        Me.Dialogue_List.TabIndex = 16
        '
        'BattleDialogueEditor_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Apply_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.DialoguePreview_PictureBox)
        Me.Controls.Add(Me.Dialogue_List)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "BattleDialogueEditor_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Battle Dialogue Editor"
        Me.ClientSize = New System.Drawing.Size(438, 324)
        Me.ResumeLayout(False)

    End Sub

End Class
