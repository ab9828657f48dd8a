Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class exmaple_analog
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
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Shape1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Text5 = New System.Windows.Forms.TextBox
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Shape1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'exmaple_analog
        '
        Me.Text = "Příklad využití analogové části modulu"
        Me.ClientSize = New System.Drawing.Size(258, 177)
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
        Me.Name = "exmaple_analog"
        '
        'Text5
        '
        Me.Text5.AutoSize = False
        Me.Text5.Size = New System.Drawing.Size(65, 19)
        Me.Text5.Location = New System.Drawing.Point(80, 144)
        Me.Text5.TabIndex = 10
        Me.Text5.Text = "0"
        Me.Text5.AcceptsReturn = True
        Me.Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Text5.BackColor = System.Drawing.SystemColors.Window
        Me.Text5.CausesValidation = True
        Me.Text5.Enabled = True
        Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text5.HideSelection = True
        Me.Text5.ReadOnly = False
        Me.Text5.MaxLength = 0
        Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text5.MultiLine = False
        Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Text5.TabStop = True
        Me.Text5.Visible = True
        Me.Text5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text5.Name = "Text5"
        '
        'Text4
        '
        Me.Text4.AutoSize = False
        Me.Text4.Size = New System.Drawing.Size(65, 19)
        Me.Text4.Location = New System.Drawing.Point(80, 120)
        Me.Text4.TabIndex = 8
        Me.Text4.Text = "0"
        Me.Text4.AcceptsReturn = True
        Me.Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.CausesValidation = True
        Me.Text4.Enabled = True
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.HideSelection = True
        Me.Text4.ReadOnly = False
        Me.Text4.MaxLength = 0
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.MultiLine = False
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Text4.TabStop = True
        Me.Text4.Visible = True
        Me.Text4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Text4.Name = "Text4"
        '
        'Text3
        '
        Me.Text3.AutoSize = False
        Me.Text3.Size = New System.Drawing.Size(65, 19)
        Me.Text3.Location = New System.Drawing.Point(80, 96)
        Me.Text3.TabIndex = 6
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
        '
        'Text2
        '
        Me.Text2.AutoSize = False
        Me.Text2.Size = New System.Drawing.Size(65, 19)
        Me.Text2.Location = New System.Drawing.Point(80, 72)
        Me.Text2.TabIndex = 4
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
        '
        'Text1
        '
        Me.Text1.AutoSize = False
        Me.Text1.Size = New System.Drawing.Size(65, 19)
        Me.Text1.Location = New System.Drawing.Point(80, 48)
        Me.Text1.TabIndex = 2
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
        '
        'Command2
        '
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command2.Text = "Stop měření"
        Me.Command2.Enabled = False
        Me.Command2.Size = New System.Drawing.Size(73, 25)
        Me.Command2.Location = New System.Drawing.Point(112, 8)
        Me.Command2.TabIndex = 1
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.CausesValidation = True
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.TabStop = True
        Me.Command2.Name = "Command2"
        '
        'Command1
        '
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Command1.Text = "Start měření"
        Me.Command1.Size = New System.Drawing.Size(81, 25)
        Me.Command1.Location = New System.Drawing.Point(8, 8)
        Me.Command1.TabIndex = 0
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.CausesValidation = True
        Me.Command1.Enabled = True
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.TabStop = True
        Me.Command1.Name = "Command1"
        '
        'Label5
        '
        Me.Label5.Text = "Čítač 0"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.Location = New System.Drawing.Point(32, 147)
        Me.Label5.TabIndex = 11
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.Text = "Kanál 3"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.Location = New System.Drawing.Point(32, 123)
        Me.Label4.TabIndex = 9
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.Text = "Kanál 2"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.Location = New System.Drawing.Point(32, 99)
        Me.Label3.TabIndex = 7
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
        '
        'Label2
        '
        Me.Label2.Text = "Kanál 1"
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.Location = New System.Drawing.Point(32, 75)
        Me.Label2.TabIndex = 5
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
        '
        'Label1
        '
        Me.Label1.Text = "Kanál 0"
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.Location = New System.Drawing.Point(32, 51)
        Me.Label1.TabIndex = 3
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
        '
        'Shape1
        '
        Me.Shape1.Size = New System.Drawing.Size(241, 129)
        Me.Shape1.Location = New System.Drawing.Point(8, 40)
        Me.Shape1.BackColor = System.Drawing.Color.Transparent
        Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.Visible = True
        Me.Shape1.Name = "Shape1"
        Me.Controls.Add(Text5)
        Me.Controls.Add(Text4)
        Me.Controls.Add(Text3)
        Me.Controls.Add(Text2)
        Me.Controls.Add(Text1)
        Me.Controls.Add(Command2)
        Me.Controls.Add(Command1)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Shape1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
