<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocationMapViewer_Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Map_Pic As System.Windows.Forms.PictureBox
	Friend WithEvents Quit_Button As System.Windows.Forms.Button
	Friend WithEvents MapTile_Pic As System.Windows.Forms.PictureBox
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents TileAnim_Timer As System.Windows.Forms.Timer
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents LocNo_Text As System.Windows.Forms.TextBox
	Friend WithEvents Button3 As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Map_Pic = New System.Windows.Forms.PictureBox
		Me.Quit_Button = New System.Windows.Forms.Button
		Me.MapTile_Pic = New System.Windows.Forms.PictureBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.TileAnim_Timer = New System.Windows.Forms.Timer(Me.components)
		Me.CheckBox1 = New System.Windows.Forms.CheckBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.LocNo_Text = New System.Windows.Forms.TextBox
		Me.Button3 = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Map_Pic
		'
		Me.Map_Pic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Map_Pic.Location = New System.Drawing.Point(8, 8)
		Me.Map_Pic.Name = "Map_Pic"
		Me.Map_Pic.Size = New System.Drawing.Size(548, 548)
		Me.Map_Pic.TabIndex = 0
		Me.Map_Pic.TabStop = False
		'
		'Quit_Button
		'
		Me.Quit_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Quit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Quit_Button.Location = New System.Drawing.Point(632, 536)
		Me.Quit_Button.Name = "Quit_Button"
		Me.Quit_Button.Size = New System.Drawing.Size(64, 24)
		Me.Quit_Button.TabIndex = 1
		Me.Quit_Button.Text = "Cancel"
		'
		'MapTile_Pic
		'
		Me.MapTile_Pic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.MapTile_Pic.Location = New System.Drawing.Point(568, 8)
		Me.MapTile_Pic.Name = "MapTile_Pic"
		Me.MapTile_Pic.Size = New System.Drawing.Size(128, 256)
		Me.MapTile_Pic.TabIndex = 2
		Me.MapTile_Pic.TabStop = False
		'
		'Button1
		'
		Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button1.Location = New System.Drawing.Point(568, 272)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(32, 22)
		Me.Button1.TabIndex = 3
		Me.Button1.Text = "<"
		'
		'Button2
		'
		Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button2.Location = New System.Drawing.Point(664, 272)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(32, 22)
		Me.Button2.TabIndex = 4
		Me.Button2.Text = ">"
		'
		'TileAnim_Timer
		'
		Me.TileAnim_Timer.Interval = 150
		'
		'CheckBox1
		'
		Me.CheckBox1.Location = New System.Drawing.Point(568, 448)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(128, 16)
		Me.CheckBox1.TabIndex = 6
		Me.CheckBox1.Text = "Enable Animations"
		'
		'PictureBox1
		'
		Me.PictureBox1.Location = New System.Drawing.Point(568, 344)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(128, 80)
		Me.PictureBox1.TabIndex = 7
		Me.PictureBox1.TabStop = False
		'
		'LocNo_Text
		'
		Me.LocNo_Text.Location = New System.Drawing.Point(600, 272)
		Me.LocNo_Text.Name = "LocNo_Text"
		Me.LocNo_Text.Size = New System.Drawing.Size(32, 20)
		Me.LocNo_Text.TabIndex = 8
		Me.LocNo_Text.Text = "0"
		Me.LocNo_Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Button3
		'
		Me.Button3.Location = New System.Drawing.Point(632, 272)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(32, 22)
		Me.Button3.TabIndex = 9
		Me.Button3.Text = "Go"
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(568, 304)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(128, 23)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = "106+ will bug :S"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LocationMapViewer_Form
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(704, 566)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.LocNo_Text)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.CheckBox1)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.MapTile_Pic)
		Me.Controls.Add(Me.Quit_Button)
		Me.Controls.Add(Me.Map_Pic)
		Me.Name = "LocationMapViewer_Form"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
