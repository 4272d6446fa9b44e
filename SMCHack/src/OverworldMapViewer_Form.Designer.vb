Partial Class OverworldMapViewer_Form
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents Overworld_Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Underworld_Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Moon_Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Map_OptionBox As OptionBox.OptionBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.Overworld_Radio = New System.Windows.Forms.RadioButton()
        Me.Underworld_Radio = New System.Windows.Forms.RadioButton()
        Me.Moon_Radio = New System.Windows.Forms.RadioButton()
        Me.Map_OptionBox = New OptionBox.OptionBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Map_OptionBox.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(56, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(512, 512)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(48, 528)
        Me.HScrollBar1.Maximum = 255
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(520, 17)
        Me.HScrollBar1.TabIndex = 0
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(568, 8)
        Me.VScrollBar1.Maximum = 255
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(17, 520)
        Me.VScrollBar1.TabIndex = 1
        '
        'Overworld_Radio
        '
        Me.Overworld_Radio.Checked = True
        Me.Overworld_Radio.Location = New System.Drawing.Point(8, 16)
        Me.Overworld_Radio.Name = "Overworld_Radio"
        Me.Overworld_Radio.Size = New System.Drawing.Size(96, 24)
        Me.Overworld_Radio.TabIndex = 0
        Me.Overworld_Radio.TabStop = True
        Me.Overworld_Radio.Tag = "0"
        Me.Overworld_Radio.Text = "Overworld"
        '
        'Underworld_Radio
        '
        Me.Underworld_Radio.Location = New System.Drawing.Point(8, 40)
        Me.Underworld_Radio.Name = "Underworld_Radio"
        Me.Underworld_Radio.Size = New System.Drawing.Size(96, 24)
        Me.Underworld_Radio.TabIndex = 1
        Me.Underworld_Radio.Tag = "1"
        Me.Underworld_Radio.Text = "Underworld"
        '
        'Moon_Radio
        '
        Me.Moon_Radio.Location = New System.Drawing.Point(8, 64)
        Me.Moon_Radio.Name = "Moon_Radio"
        Me.Moon_Radio.Size = New System.Drawing.Size(96, 24)
        Me.Moon_Radio.TabIndex = 2
        Me.Moon_Radio.Tag = "2"
        Me.Moon_Radio.Text = "Moon"
        '
        'Map_OptionBox
        '
        Me.Map_OptionBox.Controls.Add(Me.Underworld_Radio)
        Me.Map_OptionBox.Controls.Add(Me.Overworld_Radio)
        Me.Map_OptionBox.Controls.Add(Me.Moon_Radio)
        Me.Map_OptionBox.Location = New System.Drawing.Point(608, 24)
        Me.Map_OptionBox.Name = "Map_OptionBox"
        Me.Map_OptionBox.Size = New System.Drawing.Size(112, 96)
        Me.Map_OptionBox.TabIndex = 2
        Me.Map_OptionBox.TabStop = False
        Me.Map_OptionBox.Text = "Displayed Map"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(640, 208)
        Me.TrackBar1.Maximum = 64
        Me.TrackBar1.Minimum = 2
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(45, 280)
        Me.TrackBar1.TabIndex = 3
        Me.TrackBar1.TickFrequency = 2
        Me.TrackBar1.Value = 16
        '
        'OverworldMapViewer_Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(774, 552)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Map_OptionBox)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "OverworldMapViewer_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OverworldMapViewer"
        Me.Map_OptionBox.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
