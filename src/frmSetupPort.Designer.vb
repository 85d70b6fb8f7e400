<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetupPort
	Inherits System.Windows.Forms.Form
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents CmdExit As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetupPort))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CmdExit = New System.Windows.Forms.Button
		Me.CboPort = New System.Windows.Forms.ComboBox
		Me.SuspendLayout()
		Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
		Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdExit.Location = New System.Drawing.Point(135, 26)
		Me.CmdExit.Name = "CmdExit"
		Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdExit.Size = New System.Drawing.Size(57, 25)
		Me.CmdExit.TabIndex = 1
		Me.CmdExit.Text = "OK"
		Me.CmdExit.UseVisualStyleBackColor = False
		Me.CboPort.BackColor = System.Drawing.SystemColors.Window
		Me.CboPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboPort.Location = New System.Drawing.Point(12, 30)
		Me.CboPort.Name = "CboPort"
		Me.CboPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboPort.Size = New System.Drawing.Size(89, 21)
		Me.CboPort.TabIndex = 2
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(204, 84)
		Me.Controls.Add(CboPort)
		Me.Controls.Add(CmdExit)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "frmSetupPort"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Setup Comm Port"
		Me.ResumeLayout(False)
	End Sub
	Public WithEvents CboPort As System.Windows.Forms.ComboBox
#End Region 
End Class
