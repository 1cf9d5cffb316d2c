<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHtmlToBB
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
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command56 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHtmlToBB))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Command8 = New System.Windows.Forms.Button
Me.Command7 = New System.Windows.Forms.Button
Me.Command6 = New System.Windows.Forms.Button
Me.Command56 = New System.Windows.Forms.Button
Me.Command4 = New System.Windows.Forms.Button
Me.Command3 = New System.Windows.Forms.Button
Me.Command2 = New System.Windows.Forms.Button
Me.Text5 = New System.Windows.Forms.TextBox
Me.Command1 = New System.Windows.Forms.Button
Me.SuspendLayout()
Me.Command8.BackColor = System.Drawing.SystemColors.Control
Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command8.Location = New System.Drawing.Point(152, 320)
Me.Command8.Name = "Command8"
Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command8.Size = New System.Drawing.Size(41, 25)
Me.Command8.TabIndex = 8
Me.Command8.Text = ">"
Me.Command8.UseVisualStyleBackColor = False
Me.Command7.BackColor = System.Drawing.SystemColors.Control
Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command7.Location = New System.Drawing.Point(152, 280)
Me.Command7.Name = "Command7"
Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command7.Size = New System.Drawing.Size(41, 33)
Me.Command7.TabIndex = 7
Me.Command7.Text = "<"
Me.Command7.UseVisualStyleBackColor = False
Me.Command6.BackColor = System.Drawing.SystemColors.Control
Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command6.Location = New System.Drawing.Point(104, 320)
Me.Command6.Name = "Command6"
Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command6.Size = New System.Drawing.Size(41, 25)
Me.Command6.TabIndex = 6
Me.Command6.Text = "<img"
Me.Command6.UseVisualStyleBackColor = False
Me.Command56.BackColor = System.Drawing.SystemColors.Control
Me.Command56.Cursor = System.Windows.Forms.Cursors.Default
Me.Command56.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command56.Location = New System.Drawing.Point(440, 264)
Me.Command56.Name = "Command56"
Me.Command56.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command56.Size = New System.Drawing.Size(89, 129)
Me.Command56.TabIndex = 5
Me.Command56.Text = "HTML -> BB (all)"
Me.Command56.UseVisualStyleBackColor = False
Me.Command4.BackColor = System.Drawing.SystemColors.Control
Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command4.Location = New System.Drawing.Point(48, 352)
Me.Command4.Name = "Command4"
Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command4.Size = New System.Drawing.Size(49, 25)
Me.Command4.TabIndex = 4
Me.Command4.Text = "<u>"
Me.Command4.UseVisualStyleBackColor = False
Me.Command3.BackColor = System.Drawing.SystemColors.Control
Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command3.Location = New System.Drawing.Point(48, 320)
Me.Command3.Name = "Command3"
Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command3.Size = New System.Drawing.Size(49, 25)
Me.Command3.TabIndex = 3
Me.Command3.Text = "<i>"
Me.Command3.UseVisualStyleBackColor = False
Me.Command2.BackColor = System.Drawing.SystemColors.Control
Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command2.Location = New System.Drawing.Point(104, 280)
Me.Command2.Name = "Command2"
Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command2.Size = New System.Drawing.Size(41, 33)
Me.Command2.TabIndex = 2
Me.Command2.Text = "<a href"
Me.Command2.UseVisualStyleBackColor = False
Me.Text5.AcceptsReturn = True
Me.Text5.BackColor = System.Drawing.SystemColors.Window
Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text5.Location = New System.Drawing.Point(40, 40)
Me.Text5.MaxLength = 0
Me.Text5.Multiline = True
Me.Text5.Name = "Text5"
Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text5.Size = New System.Drawing.Size(489, 217)
Me.Text5.TabIndex = 1
Me.Command1.BackColor = System.Drawing.SystemColors.Control
Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Command1.Location = New System.Drawing.Point(48, 280)
Me.Command1.Name = "Command1"
Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Command1.Size = New System.Drawing.Size(49, 33)
Me.Command1.TabIndex = 0
Me.Command1.Text = "<b>"
Me.Command1.UseVisualStyleBackColor = False
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(580, 403)
Me.Controls.Add(Command8)
Me.Controls.Add(Command7)
Me.Controls.Add(Command6)
Me.Controls.Add(Command56)
Me.Controls.Add(Command4)
Me.Controls.Add(Command3)
Me.Controls.Add(Command2)
Me.Controls.Add(Text5)
Me.Controls.Add(Command1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 29)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmHtmlToBB"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "HTML -> BB"
Me.ResumeLayout(False)
End Sub
#End Region 
End Class
