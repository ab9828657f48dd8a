<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class example_counter
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ExecuteTimer As System.Windows.Forms.Timer
	Public WithEvents ZeroCNT2 As System.Windows.Forms.Button
	Public WithEvents ZeroCNT1 As System.Windows.Forms.Button
	Public WithEvents ZeroCNT0 As System.Windows.Forms.Button
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ExecuteTimer = New System.Windows.Forms.Timer(components)
		Me.ZeroCNT2 = New System.Windows.Forms.Button
		Me.ZeroCNT1 = New System.Windows.Forms.Button
		Me.ZeroCNT0 = New System.Windows.Forms.Button
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.Text = "Příklad využití PCT7303"
		Me.ClientSize = New System.Drawing.Size(220, 86)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "example_counter"
		Me.ExecuteTimer.Enabled = False
		Me.ExecuteTimer.Interval = 100
		Me.ZeroCNT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ZeroCNT2.Text = "Nuluj"
		Me.ZeroCNT2.Size = New System.Drawing.Size(65, 17)
		Me.ZeroCNT2.Location = New System.Drawing.Point(128, 56)
		Me.ZeroCNT2.TabIndex = 8
		Me.ZeroCNT2.BackColor = System.Drawing.SystemColors.Control
		Me.ZeroCNT2.CausesValidation = True
		Me.ZeroCNT2.Enabled = True
		Me.ZeroCNT2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ZeroCNT2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ZeroCNT2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZeroCNT2.TabStop = True
		Me.ZeroCNT2.Name = "ZeroCNT2"
		Me.ZeroCNT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ZeroCNT1.Text = "Nuluj"
		Me.ZeroCNT1.Size = New System.Drawing.Size(65, 17)
		Me.ZeroCNT1.Location = New System.Drawing.Point(128, 32)
		Me.ZeroCNT1.TabIndex = 7
		Me.ZeroCNT1.BackColor = System.Drawing.SystemColors.Control
		Me.ZeroCNT1.CausesValidation = True
		Me.ZeroCNT1.Enabled = True
		Me.ZeroCNT1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ZeroCNT1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ZeroCNT1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZeroCNT1.TabStop = True
		Me.ZeroCNT1.Name = "ZeroCNT1"
		Me.ZeroCNT0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ZeroCNT0.Text = "Nuluj"
		Me.ZeroCNT0.Size = New System.Drawing.Size(65, 17)
		Me.ZeroCNT0.Location = New System.Drawing.Point(128, 8)
		Me.ZeroCNT0.TabIndex = 6
		Me.ZeroCNT0.BackColor = System.Drawing.SystemColors.Control
		Me.ZeroCNT0.CausesValidation = True
		Me.ZeroCNT0.Enabled = True
		Me.ZeroCNT0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ZeroCNT0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ZeroCNT0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ZeroCNT0.TabStop = True
		Me.ZeroCNT0.Name = "ZeroCNT0"
		Me.Text3.AutoSize = False
		Me.Text3.Size = New System.Drawing.Size(65, 19)
		Me.Text3.Location = New System.Drawing.Point(56, 56)
		Me.Text3.TabIndex = 4
		Me.Text3.Text = "0"
		Me.Text3.AcceptsReturn = True
		Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.CausesValidation = True
		Me.Text3.Enabled = True
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.HideSelection = True
		Me.Text3.ReadOnly = False
		Me.Text3.MaxLength = 0
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.MultiLine = False
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.Text3.TabStop = True
		Me.Text3.Visible = True
		Me.Text3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Text3.Name = "Text3"
		Me.Text2.AutoSize = False
		Me.Text2.Size = New System.Drawing.Size(65, 19)
		Me.Text2.Location = New System.Drawing.Point(56, 32)
		Me.Text2.TabIndex = 2
		Me.Text2.Text = "0"
		Me.Text2.AcceptsReturn = True
		Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.CausesValidation = True
		Me.Text2.Enabled = True
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.HideSelection = True
		Me.Text2.ReadOnly = False
		Me.Text2.MaxLength = 0
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.MultiLine = False
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.Text2.TabStop = True
		Me.Text2.Visible = True
		Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Text2.Name = "Text2"
		Me.Text1.AutoSize = False
		Me.Text1.Size = New System.Drawing.Size(65, 19)
		Me.Text1.Location = New System.Drawing.Point(56, 8)
		Me.Text1.TabIndex = 0
		Me.Text1.Text = "0"
		Me.Text1.AcceptsReturn = True
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.CausesValidation = True
		Me.Text1.Enabled = True
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.HideSelection = True
		Me.Text1.ReadOnly = False
		Me.Text1.MaxLength = 0
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.MultiLine = False
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.Text1.TabStop = True
		Me.Text1.Visible = True
		Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Text1.Name = "Text1"
		Me.Label3.Text = "Čítač 2"
		Me.Label3.Size = New System.Drawing.Size(57, 17)
		Me.Label3.Location = New System.Drawing.Point(8, 59)
		Me.Label3.TabIndex = 5
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Enabled = True
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.UseMnemonic = True
		Me.Label3.Visible = True
		Me.Label3.AutoSize = False
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label3.Name = "Label3"
		Me.Label2.Text = "Čítač 1"
		Me.Label2.Size = New System.Drawing.Size(57, 17)
		Me.Label2.Location = New System.Drawing.Point(8, 35)
		Me.Label2.TabIndex = 3
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Enabled = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = False
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.Label1.Text = "Čítač 0"
		Me.Label1.Size = New System.Drawing.Size(57, 17)
		Me.Label1.Location = New System.Drawing.Point(8, 11)
		Me.Label1.TabIndex = 1
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Enabled = True
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = False
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(ZeroCNT2)
		Me.Controls.Add(ZeroCNT1)
		Me.Controls.Add(ZeroCNT0)
		Me.Controls.Add(Text3)
		Me.Controls.Add(Text2)
		Me.Controls.Add(Text1)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
