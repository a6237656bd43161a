Partial Class Practice
#Region "Windows Form Designer generated code "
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
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents AxAgent1 As AxAgentObjects.AxAgent
	Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Practice))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Button2 = New System.Windows.Forms.Button
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.Button1 = New System.Windows.Forms.Button
		Me.AxAgent1 = New AxAgentObjects.AxAgent
		Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.BackColor = System.Drawing.Color.FromARGB(CType(255, Byte), CType(255, Byte), CType(192, Byte))
		Me.ClientSize = New System.Drawing.Size(382, 478)
		Me.Location = New System.Drawing.Point(58, 105)
		Me.Icon = CType(resources.GetObject("Practice.Icon"), System.Drawing.Icon)
		Me.Name = "Practice"
		Me.PictureBox2.Size = New System.Drawing.Size(16, 30)
		Me.PictureBox2.Location = New System.Drawing.Point(280, 352)
		Me.PictureBox2.TabIndex = 10
		Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.None
		Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
		Me.PictureBox2.CausesValidation = True
		Me.PictureBox2.Enabled = True
		Me.PictureBox2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PictureBox2.Visible = True
		Me.PictureBox2.AllowDrop = True
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.Name = "PictureBox2"
		Me.Label2.Text = "Label2"
		Me.Label2.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Label2.Size = New System.Drawing.Size(374, 54)
		Me.Label2.Location = New System.Drawing.Point(2, 121)
		Me.Label2.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(255, Byte))
		Me.Label2.TabIndex = 8
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label2.Dock = System.Windows.Forms.DockStyle.None
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Enabled = True
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = False
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.Timer1.Enabled = False
		Me.Timer1.Interval = 1000
		Me.Button2.Text = "Results & Close Activity"
		Me.Button2.Size = New System.Drawing.Size(353, 33)
		Me.Button2.Location = New System.Drawing.Point(9, 343)
		Me.Button2.TabIndex = 9
		Me.Button2.BackColor = System.Drawing.SystemColors.Control
		Me.Button2.CausesValidation = True
		Me.Button2.Enabled = True
		Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button2.TabStop = True
		Me.Button2.Visible = True
		Me.Button2.Name = "Button2"
		Me.ListBox1.Size = New System.Drawing.Size(353, 100)
		Me.ListBox1.Items.AddRange(New Object(){"Levels 2-3 (Very Easy)", "Levels 3-4 (Easy)", "Levels 4-5", "Level 6-7 (Medium)", "Levels 7-9 (Hard)", "Levels 8-18 (Very hard)", "Levels 2-18 (Super level)"})
		Me.ListBox1.Location = New System.Drawing.Point(10, 9)
		Me.ListBox1.TabIndex = 4
		Me.ListBox1.BackColor = System.Drawing.SystemColors.Window
		Me.ListBox1.CausesValidation = True
		Me.ListBox1.Enabled = True
		Me.ListBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListBox1.IntegralHeight = True
		Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.ListBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListBox1.Visible = True
		Me.ListBox1.MultiColumn = False
		Me.ListBox1.Name = "ListBox1"
		Me.Button1.Text = "Start Practicing"
		Me.Button1.Size = New System.Drawing.Size(200, 25)
		Me.Button1.Location = New System.Drawing.Point(11, 115)
		Me.Button1.TabIndex = 6
		Me.Button1.Font = New System.Drawing.Font("MS Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.CausesValidation = True
		Me.Button1.Enabled = True
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.TabStop = True
		Me.Button1.Visible = True
		Me.Button1.Name = "Button1"
		Me.AxAgent1.Size = New System.Drawing.Size(48, 48)
		Me.AxAgent1.Location = New System.Drawing.Point(315, 8)
		Me.AxAgent1.Name = "AxAgent1"
		Me.RichTextBox1.Size = New System.Drawing.Size(353, 121)
		Me.RichTextBox1.Location = New System.Drawing.Point(8, 204)
		Me.RichTextBox1.TabIndex = 5
		Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.RichTextBox1.CausesValidation = True
		Me.RichTextBox1.Enabled = True
		Me.RichTextBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RichTextBox1.ReadOnly = False
		Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RichTextBox1.MultiLine = True
		Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.RichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RichTextBox1.HideSelection = True
		Me.RichTextBox1.Visible = True
		Me.RichTextBox1.MaxLength = 0
		Me.RichTextBox1.Name = "RichTextBox1"
		Me.TextBox1.AutoSize = False
		Me.TextBox1.Size = New System.Drawing.Size(232, 17)
		Me.TextBox1.Location = New System.Drawing.Point(9, 179)
		Me.TextBox1.TabIndex = 1
		Me.TextBox1.AcceptsReturn = True
		Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox1.CausesValidation = True
		Me.TextBox1.Enabled = True
		Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox1.HideSelection = True
		Me.TextBox1.ReadOnly = False
		Me.TextBox1.Maxlength = 0
		Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox1.MultiLine = False
		Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.TextBox1.TabStop = True
		Me.TextBox1.Visible = True
		Me.TextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.TextBox1.Name = "TextBox1"
		Me.Label1.Text = "Words and Corrections are shown below :"
		Me.Label1.ForeColor = System.Drawing.Color.FromARGB(CType(0, Byte), CType(0, Byte), CType(255, Byte))
		Me.Label1.Size = New System.Drawing.Size(367, 17)
		Me.Label1.Location = New System.Drawing.Point(2, 184)
		Me.Label1.TabIndex = 7
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Enabled = True
		Me.Label1.Font = New System.Drawing.Font("MS Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = False
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(PictureBox2)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Button2)
		Me.Controls.Add(ListBox1)
		Me.Controls.Add(Button1)
		Me.Controls.Add(AxAgent1)
		Me.Controls.Add(RichTextBox1)
		Me.Controls.Add(TextBox1)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
