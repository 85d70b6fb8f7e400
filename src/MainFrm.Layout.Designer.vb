Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTestRoutineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmdStop = New System.Windows.Forms.Button()
        Me.TxtRepeats = New System.Windows.Forms.TextBox()
        Me.CmdPrev = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtNoRepeats = New System.Windows.Forms.TextBox()
        Me.TxtStep = New System.Windows.Forms.TextBox()
        Me.TxtIn = New System.Windows.Forms.TextBox()
        Me.TxtOut = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChkLimit4 = New System.Windows.Forms.CheckBox()
        Me.ChkLimit3 = New System.Windows.Forms.CheckBox()
        Me.ChkLimit2 = New System.Windows.Forms.CheckBox()
        Me.ChkLimit1 = New System.Windows.Forms.CheckBox()
        Me.ChkMove3 = New System.Windows.Forms.CheckBox()
        Me.ChkMove2 = New System.Windows.Forms.CheckBox()
        Me.ChkMove4 = New System.Windows.Forms.CheckBox()
        Me.ChkMove1 = New System.Windows.Forms.CheckBox()
        Me.ChkDirn4 = New System.Windows.Forms.CheckBox()
        Me.ChkDirn3 = New System.Windows.Forms.CheckBox()
        Me.ChkDirn2 = New System.Windows.Forms.CheckBox()
        Me.ChkDirn1 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CmdStatus = New System.Windows.Forms.Button()
        Me.CmdRun = New System.Windows.Forms.Button()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.CmdDelete = New System.Windows.Forms.Button()
        Me.TxtPosition4 = New System.Windows.Forms.TextBox()
        Me.TxtPosition3 = New System.Windows.Forms.TextBox()
        Me.TxtPosition2 = New System.Windows.Forms.TextBox()
        Me.TxtPosition1 = New System.Windows.Forms.TextBox()
        Me.CmdInsert = New System.Windows.Forms.Button()
        Me.CMDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CMDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.CMDialog1Font = New System.Windows.Forms.FontDialog()
        Me.CMDialog1Color = New System.Windows.Forms.ColorDialog()
        Me.CMDialog1Print = New System.Windows.Forms.PrintDialog()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.GetPosition = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Comm1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ProgramBox = New System.Windows.Forms.GroupBox()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.CboMotor10 = New System.Windows.Forms.ComboBox()
        Me.TxtParam10 = New System.Windows.Forms.TextBox()
        Me.CboCmd10 = New System.Windows.Forms.ComboBox()
        Me.CboMotor9 = New System.Windows.Forms.ComboBox()
        Me.TxtParam9 = New System.Windows.Forms.TextBox()
        Me.CboCmd9 = New System.Windows.Forms.ComboBox()
        Me.CboMotor8 = New System.Windows.Forms.ComboBox()
        Me.TxtParam8 = New System.Windows.Forms.TextBox()
        Me.CboCmd8 = New System.Windows.Forms.ComboBox()
        Me.CboMotor7 = New System.Windows.Forms.ComboBox()
        Me.TxtParam7 = New System.Windows.Forms.TextBox()
        Me.CboCmd7 = New System.Windows.Forms.ComboBox()
        Me.CboMotor6 = New System.Windows.Forms.ComboBox()
        Me.TxtParam6 = New System.Windows.Forms.TextBox()
        Me.CboCmd6 = New System.Windows.Forms.ComboBox()
        Me.CboMotor5 = New System.Windows.Forms.ComboBox()
        Me.TxtParam5 = New System.Windows.Forms.TextBox()
        Me.CboCmd5 = New System.Windows.Forms.ComboBox()
        Me.CboMotor4 = New System.Windows.Forms.ComboBox()
        Me.CboMotor3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboMotor2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CboMotor1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboCmd4 = New System.Windows.Forms.ComboBox()
        Me.CboCmd3 = New System.Windows.Forms.ComboBox()
        Me.CboCmd2 = New System.Windows.Forms.ComboBox()
        Me.CboCmd1 = New System.Windows.Forms.ComboBox()
        Me.TxtParam4 = New System.Windows.Forms.TextBox()
        Me.TxtParam3 = New System.Windows.Forms.TextBox()
        Me.TxtParam2 = New System.Windows.Forms.TextBox()
        Me.TxtParam1 = New System.Windows.Forms.TextBox()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.ProgramBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CommPort})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(806, 24)
        Me.MainMenu1.TabIndex = 84
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'CommPort
        '
        Me.CommPort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPort, Me.LoadTestRoutineToolStripMenuItem})
        Me.CommPort.Name = "CommPort"
        Me.CommPort.Size = New System.Drawing.Size(49, 20)
        Me.CommPort.Text = "&Setup"
        '
        'mnuPort
        '
        Me.mnuPort.Name = "mnuPort"
        Me.mnuPort.Size = New System.Drawing.Size(169, 22)
        Me.mnuPort.Text = "&Comm Port"
        '
        'LoadTestRoutineToolStripMenuItem
        '
        Me.LoadTestRoutineToolStripMenuItem.Name = "LoadTestRoutineToolStripMenuItem"
        Me.LoadTestRoutineToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.LoadTestRoutineToolStripMenuItem.Text = "Load &Test Routine"
        '
        'CmdStop
        '
        Me.CmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStop.Location = New System.Drawing.Point(652, 212)
        Me.CmdStop.Name = "CmdStop"
        Me.CmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdStop.Size = New System.Drawing.Size(57, 25)
        Me.CmdStop.TabIndex = 82
        Me.CmdStop.Text = "Stop"
        Me.CmdStop.UseVisualStyleBackColor = False
        '
        'TxtRepeats
        '
        Me.TxtRepeats.AcceptsReturn = True
        Me.TxtRepeats.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRepeats.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRepeats.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRepeats.Location = New System.Drawing.Point(498, 215)
        Me.TxtRepeats.MaxLength = 0
        Me.TxtRepeats.Name = "TxtRepeats"
        Me.TxtRepeats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRepeats.Size = New System.Drawing.Size(49, 20)
        Me.TxtRepeats.TabIndex = 71
        Me.TxtRepeats.Text = "1"
        '
        'CmdPrev
        '
        Me.CmdPrev.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPrev.Location = New System.Drawing.Point(363, 164)
        Me.CmdPrev.Name = "CmdPrev"
        Me.CmdPrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPrev.Size = New System.Drawing.Size(57, 25)
        Me.CmdPrev.TabIndex = 46
        Me.CmdPrev.Text = "Previous"
        Me.CmdPrev.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.TxtNoRepeats)
        Me.Frame1.Controls.Add(Me.TxtStep)
        Me.Frame1.Controls.Add(Me.TxtIn)
        Me.Frame1.Controls.Add(Me.TxtOut)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Frame1.Location = New System.Drawing.Point(355, 259)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(441, 121)
        Me.Frame1.TabIndex = 32
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Serial Comms"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(241, -12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "Label8"
        '
        'TxtNoRepeats
        '
        Me.TxtNoRepeats.AcceptsReturn = True
        Me.TxtNoRepeats.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNoRepeats.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNoRepeats.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNoRepeats.Location = New System.Drawing.Point(324, 23)
        Me.TxtNoRepeats.MaxLength = 0
        Me.TxtNoRepeats.Name = "TxtNoRepeats"
        Me.TxtNoRepeats.ReadOnly = True
        Me.TxtNoRepeats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNoRepeats.Size = New System.Drawing.Size(41, 20)
        Me.TxtNoRepeats.TabIndex = 81
        '
        'TxtStep
        '
        Me.TxtStep.AcceptsReturn = True
        Me.TxtStep.BackColor = System.Drawing.SystemColors.Window
        Me.TxtStep.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtStep.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtStep.Location = New System.Drawing.Point(176, 23)
        Me.TxtStep.MaxLength = 0
        Me.TxtStep.Name = "TxtStep"
        Me.TxtStep.ReadOnly = True
        Me.TxtStep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtStep.Size = New System.Drawing.Size(41, 20)
        Me.TxtStep.TabIndex = 79
        '
        'TxtIn
        '
        Me.TxtIn.AcceptsReturn = True
        Me.TxtIn.BackColor = System.Drawing.SystemColors.Window
        Me.TxtIn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtIn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtIn.Location = New System.Drawing.Point(89, 87)
        Me.TxtIn.MaxLength = 0
        Me.TxtIn.Name = "TxtIn"
        Me.TxtIn.ReadOnly = True
        Me.TxtIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtIn.Size = New System.Drawing.Size(345, 20)
        Me.TxtIn.TabIndex = 36
        '
        'TxtOut
        '
        Me.TxtOut.AcceptsReturn = True
        Me.TxtOut.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtOut.Location = New System.Drawing.Point(89, 55)
        Me.TxtOut.MaxLength = 0
        Me.TxtOut.Name = "TxtOut"
        Me.TxtOut.ReadOnly = True
        Me.TxtOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOut.Size = New System.Drawing.Size(345, 20)
        Me.TxtOut.TabIndex = 33
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(269, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(49, 29)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Repeat Status"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(114, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(56, 29)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Command Status"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(17, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Serial Reply"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(17, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Serial Output"
        '
        'ChkLimit4
        '
        Me.ChkLimit4.BackColor = System.Drawing.SystemColors.Control
        Me.ChkLimit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkLimit4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkLimit4.Location = New System.Drawing.Point(283, 118)
        Me.ChkLimit4.Name = "ChkLimit4"
        Me.ChkLimit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkLimit4.Size = New System.Drawing.Size(25, 17)
        Me.ChkLimit4.TabIndex = 26
        Me.ChkLimit4.UseVisualStyleBackColor = False
        '
        'ChkLimit3
        '
        Me.ChkLimit3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkLimit3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkLimit3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkLimit3.Location = New System.Drawing.Point(283, 93)
        Me.ChkLimit3.Name = "ChkLimit3"
        Me.ChkLimit3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkLimit3.Size = New System.Drawing.Size(25, 17)
        Me.ChkLimit3.TabIndex = 25
        Me.ChkLimit3.UseVisualStyleBackColor = False
        '
        'ChkLimit2
        '
        Me.ChkLimit2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkLimit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkLimit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkLimit2.Location = New System.Drawing.Point(283, 68)
        Me.ChkLimit2.Name = "ChkLimit2"
        Me.ChkLimit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkLimit2.Size = New System.Drawing.Size(25, 17)
        Me.ChkLimit2.TabIndex = 24
        Me.ChkLimit2.UseVisualStyleBackColor = False
        '
        'ChkLimit1
        '
        Me.ChkLimit1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkLimit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkLimit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkLimit1.Location = New System.Drawing.Point(283, 41)
        Me.ChkLimit1.Name = "ChkLimit1"
        Me.ChkLimit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkLimit1.Size = New System.Drawing.Size(25, 17)
        Me.ChkLimit1.TabIndex = 23
        Me.ChkLimit1.UseVisualStyleBackColor = False
        '
        'ChkMove3
        '
        Me.ChkMove3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkMove3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkMove3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkMove3.Location = New System.Drawing.Point(231, 93)
        Me.ChkMove3.Name = "ChkMove3"
        Me.ChkMove3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkMove3.Size = New System.Drawing.Size(25, 17)
        Me.ChkMove3.TabIndex = 22
        Me.ChkMove3.UseVisualStyleBackColor = False
        '
        'ChkMove2
        '
        Me.ChkMove2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkMove2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkMove2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkMove2.Location = New System.Drawing.Point(231, 68)
        Me.ChkMove2.Name = "ChkMove2"
        Me.ChkMove2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkMove2.Size = New System.Drawing.Size(25, 17)
        Me.ChkMove2.TabIndex = 21
        Me.ChkMove2.UseVisualStyleBackColor = False
        '
        'ChkMove4
        '
        Me.ChkMove4.BackColor = System.Drawing.SystemColors.Control
        Me.ChkMove4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkMove4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkMove4.Location = New System.Drawing.Point(231, 118)
        Me.ChkMove4.Name = "ChkMove4"
        Me.ChkMove4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkMove4.Size = New System.Drawing.Size(25, 17)
        Me.ChkMove4.TabIndex = 20
        Me.ChkMove4.UseVisualStyleBackColor = False
        '
        'ChkMove1
        '
        Me.ChkMove1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkMove1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkMove1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkMove1.Location = New System.Drawing.Point(231, 41)
        Me.ChkMove1.Name = "ChkMove1"
        Me.ChkMove1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkMove1.Size = New System.Drawing.Size(25, 17)
        Me.ChkMove1.TabIndex = 19
        Me.ChkMove1.UseVisualStyleBackColor = False
        '
        'ChkDirn4
        '
        Me.ChkDirn4.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDirn4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDirn4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDirn4.Location = New System.Drawing.Point(180, 118)
        Me.ChkDirn4.Name = "ChkDirn4"
        Me.ChkDirn4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDirn4.Size = New System.Drawing.Size(33, 17)
        Me.ChkDirn4.TabIndex = 18
        Me.ChkDirn4.UseVisualStyleBackColor = False
        '
        'ChkDirn3
        '
        Me.ChkDirn3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDirn3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDirn3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDirn3.Location = New System.Drawing.Point(180, 93)
        Me.ChkDirn3.Name = "ChkDirn3"
        Me.ChkDirn3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDirn3.Size = New System.Drawing.Size(33, 17)
        Me.ChkDirn3.TabIndex = 17
        Me.ChkDirn3.UseVisualStyleBackColor = False
        '
        'ChkDirn2
        '
        Me.ChkDirn2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDirn2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDirn2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDirn2.Location = New System.Drawing.Point(180, 68)
        Me.ChkDirn2.Name = "ChkDirn2"
        Me.ChkDirn2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDirn2.Size = New System.Drawing.Size(33, 17)
        Me.ChkDirn2.TabIndex = 16
        Me.ChkDirn2.UseVisualStyleBackColor = False
        '
        'ChkDirn1
        '
        Me.ChkDirn1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDirn1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDirn1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDirn1.Location = New System.Drawing.Point(180, 42)
        Me.ChkDirn1.Name = "ChkDirn1"
        Me.ChkDirn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDirn1.Size = New System.Drawing.Size(20, 17)
        Me.ChkDirn1.TabIndex = 15
        Me.ChkDirn1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'CmdStatus
        '
        Me.CmdStatus.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStatus.Location = New System.Drawing.Point(8, 37)
        Me.CmdStatus.Name = "CmdStatus"
        Me.CmdStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdStatus.Size = New System.Drawing.Size(55, 46)
        Me.CmdStatus.TabIndex = 14
        Me.CmdStatus.Text = "Get Status"
        Me.CmdStatus.UseVisualStyleBackColor = False
        '
        'CmdRun
        '
        Me.CmdRun.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRun.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdRun.Location = New System.Drawing.Point(589, 212)
        Me.CmdRun.Name = "CmdRun"
        Me.CmdRun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdRun.Size = New System.Drawing.Size(57, 25)
        Me.CmdRun.TabIndex = 13
        Me.CmdRun.Text = "Run"
        Me.CmdRun.UseVisualStyleBackColor = False
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNext.Location = New System.Drawing.Point(363, 132)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNext.Size = New System.Drawing.Size(57, 25)
        Me.CmdNext.TabIndex = 12
        Me.CmdNext.Text = "Next"
        Me.CmdNext.UseVisualStyleBackColor = False
        '
        'CmdDelete
        '
        Me.CmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDelete.Location = New System.Drawing.Point(363, 100)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDelete.Size = New System.Drawing.Size(57, 25)
        Me.CmdDelete.TabIndex = 11
        Me.CmdDelete.Text = "Delete"
        Me.CmdDelete.UseVisualStyleBackColor = False
        '
        'TxtPosition4
        '
        Me.TxtPosition4.AcceptsReturn = True
        Me.TxtPosition4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition4.Location = New System.Drawing.Point(85, 115)
        Me.TxtPosition4.MaxLength = 0
        Me.TxtPosition4.Multiline = True
        Me.TxtPosition4.Name = "TxtPosition4"
        Me.TxtPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition4.Size = New System.Drawing.Size(65, 19)
        Me.TxtPosition4.TabIndex = 10
        '
        'TxtPosition3
        '
        Me.TxtPosition3.AcceptsReturn = True
        Me.TxtPosition3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition3.Location = New System.Drawing.Point(85, 90)
        Me.TxtPosition3.MaxLength = 0
        Me.TxtPosition3.Multiline = True
        Me.TxtPosition3.Name = "TxtPosition3"
        Me.TxtPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition3.Size = New System.Drawing.Size(65, 19)
        Me.TxtPosition3.TabIndex = 9
        '
        'TxtPosition2
        '
        Me.TxtPosition2.AcceptsReturn = True
        Me.TxtPosition2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition2.Location = New System.Drawing.Point(85, 65)
        Me.TxtPosition2.MaxLength = 0
        Me.TxtPosition2.Multiline = True
        Me.TxtPosition2.Name = "TxtPosition2"
        Me.TxtPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition2.Size = New System.Drawing.Size(65, 19)
        Me.TxtPosition2.TabIndex = 8
        '
        'TxtPosition1
        '
        Me.TxtPosition1.AcceptsReturn = True
        Me.TxtPosition1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition1.Location = New System.Drawing.Point(85, 39)
        Me.TxtPosition1.MaxLength = 0
        Me.TxtPosition1.Multiline = True
        Me.TxtPosition1.Name = "TxtPosition1"
        Me.TxtPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition1.Size = New System.Drawing.Size(65, 19)
        Me.TxtPosition1.TabIndex = 3
        '
        'CmdInsert
        '
        Me.CmdInsert.BackColor = System.Drawing.SystemColors.Control
        Me.CmdInsert.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdInsert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdInsert.Location = New System.Drawing.Point(363, 68)
        Me.CmdInsert.Name = "CmdInsert"
        Me.CmdInsert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdInsert.Size = New System.Drawing.Size(57, 25)
        Me.CmdInsert.TabIndex = 0
        Me.CmdInsert.Text = "Insert"
        Me.CmdInsert.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.GetPosition)
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Controls.Add(Me.Label23)
        Me.Frame2.Controls.Add(Me.Label22)
        Me.Frame2.Controls.Add(Me.Label21)
        Me.Frame2.Controls.Add(Me.ChkDirn4)
        Me.Frame2.Controls.Add(Me.ChkLimit1)
        Me.Frame2.Controls.Add(Me.ChkDirn3)
        Me.Frame2.Controls.Add(Me.TxtPosition4)
        Me.Frame2.Controls.Add(Me.ChkLimit2)
        Me.Frame2.Controls.Add(Me.ChkDirn2)
        Me.Frame2.Controls.Add(Me.ChkLimit3)
        Me.Frame2.Controls.Add(Me.ChkDirn1)
        Me.Frame2.Controls.Add(Me.ChkLimit4)
        Me.Frame2.Controls.Add(Me.ChkMove4)
        Me.Frame2.Controls.Add(Me.ChkMove3)
        Me.Frame2.Controls.Add(Me.TxtPosition3)
        Me.Frame2.Controls.Add(Me.ChkMove2)
        Me.Frame2.Controls.Add(Me.TxtPosition2)
        Me.Frame2.Controls.Add(Me.ChkMove1)
        Me.Frame2.Controls.Add(Me.CmdStatus)
        Me.Frame2.Controls.Add(Me.TxtPosition1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Frame2.Location = New System.Drawing.Point(435, 27)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(343, 153)
        Me.Frame2.TabIndex = 73
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Status"
        '
        'GetPosition
        '
        Me.GetPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetPosition.Location = New System.Drawing.Point(8, 88)
        Me.GetPosition.Name = "GetPosition"
        Me.GetPosition.Size = New System.Drawing.Size(56, 45)
        Me.GetPosition.TabIndex = 78
        Me.GetPosition.Text = "Get Position"
        Me.GetPosition.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(269, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(71, 24)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Limit Switch"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(217, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(49, 17)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "Moving"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(162, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(49, 17)
        Me.Label22.TabIndex = 75
        Me.Label22.Text = "Direction"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(93, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(73, 17)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "Position"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(440, 212)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(56, 31)
        Me.Label20.TabIndex = 72
        Me.Label20.Text = "Repeat Sequence"
        '
        'ProgramBox
        '
        Me.ProgramBox.Controls.Add(Me.Line1)
        Me.ProgramBox.Controls.Add(Me.CboMotor10)
        Me.ProgramBox.Controls.Add(Me.TxtParam10)
        Me.ProgramBox.Controls.Add(Me.CboCmd10)
        Me.ProgramBox.Controls.Add(Me.CboMotor9)
        Me.ProgramBox.Controls.Add(Me.TxtParam9)
        Me.ProgramBox.Controls.Add(Me.CboCmd9)
        Me.ProgramBox.Controls.Add(Me.CboMotor8)
        Me.ProgramBox.Controls.Add(Me.TxtParam8)
        Me.ProgramBox.Controls.Add(Me.CboCmd8)
        Me.ProgramBox.Controls.Add(Me.CboMotor7)
        Me.ProgramBox.Controls.Add(Me.TxtParam7)
        Me.ProgramBox.Controls.Add(Me.CboCmd7)
        Me.ProgramBox.Controls.Add(Me.CboMotor6)
        Me.ProgramBox.Controls.Add(Me.TxtParam6)
        Me.ProgramBox.Controls.Add(Me.CboCmd6)
        Me.ProgramBox.Controls.Add(Me.CboMotor5)
        Me.ProgramBox.Controls.Add(Me.TxtParam5)
        Me.ProgramBox.Controls.Add(Me.CboCmd5)
        Me.ProgramBox.Controls.Add(Me.CboMotor4)
        Me.ProgramBox.Controls.Add(Me.CboMotor3)
        Me.ProgramBox.Controls.Add(Me.Label1)
        Me.ProgramBox.Controls.Add(Me.CboMotor2)
        Me.ProgramBox.Controls.Add(Me.Label7)
        Me.ProgramBox.Controls.Add(Me.CboMotor1)
        Me.ProgramBox.Controls.Add(Me.Label4)
        Me.ProgramBox.Controls.Add(Me.CboCmd4)
        Me.ProgramBox.Controls.Add(Me.CboCmd3)
        Me.ProgramBox.Controls.Add(Me.CboCmd2)
        Me.ProgramBox.Controls.Add(Me.CboCmd1)
        Me.ProgramBox.Controls.Add(Me.TxtParam4)
        Me.ProgramBox.Controls.Add(Me.TxtParam3)
        Me.ProgramBox.Controls.Add(Me.TxtParam2)
        Me.ProgramBox.Controls.Add(Me.TxtParam1)
        Me.ProgramBox.Controls.Add(Me.Line10)
        Me.ProgramBox.Controls.Add(Me.Line9)
        Me.ProgramBox.Controls.Add(Me.Line8)
        Me.ProgramBox.Controls.Add(Me.Line7)
        Me.ProgramBox.Controls.Add(Me.Line6)
        Me.ProgramBox.Controls.Add(Me.Line5)
        Me.ProgramBox.Controls.Add(Me.Line4)
        Me.ProgramBox.Controls.Add(Me.Line3)
        Me.ProgramBox.Controls.Add(Me.Line2)
        Me.ProgramBox.Location = New System.Drawing.Point(6, 27)
        Me.ProgramBox.Name = "ProgramBox"
        Me.ProgramBox.Size = New System.Drawing.Size(343, 353)
        Me.ProgramBox.TabIndex = 85
        Me.ProgramBox.TabStop = False
        Me.ProgramBox.Text = "Program"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.Control
        Me.Line1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line1.Location = New System.Drawing.Point(5, 37)
        Me.Line1.Name = "Line1"
        Me.Line1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line1.Size = New System.Drawing.Size(18, 25)
        Me.Line1.TabIndex = 143
        Me.Line1.Text = "1"
        '
        'CboMotor10
        '
        Me.CboMotor10.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor10.Location = New System.Drawing.Point(29, 325)
        Me.CboMotor10.Name = "CboMotor10"
        Me.CboMotor10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor10.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor10.TabIndex = 169
        '
        'TxtParam10
        '
        Me.TxtParam10.AcceptsReturn = True
        Me.TxtParam10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam10.Location = New System.Drawing.Point(181, 325)
        Me.TxtParam10.MaxLength = 0
        Me.TxtParam10.Name = "TxtParam10"
        Me.TxtParam10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam10.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam10.TabIndex = 168
        '
        'CboCmd10
        '
        Me.CboCmd10.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd10.Location = New System.Drawing.Point(101, 325)
        Me.CboCmd10.Name = "CboCmd10"
        Me.CboCmd10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd10.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd10.TabIndex = 167
        '
        'CboMotor9
        '
        Me.CboMotor9.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor9.Location = New System.Drawing.Point(29, 293)
        Me.CboMotor9.Name = "CboMotor9"
        Me.CboMotor9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor9.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor9.TabIndex = 165
        '
        'TxtParam9
        '
        Me.TxtParam9.AcceptsReturn = True
        Me.TxtParam9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam9.Location = New System.Drawing.Point(181, 293)
        Me.TxtParam9.MaxLength = 0
        Me.TxtParam9.Name = "TxtParam9"
        Me.TxtParam9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam9.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam9.TabIndex = 164
        '
        'CboCmd9
        '
        Me.CboCmd9.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd9.Location = New System.Drawing.Point(101, 293)
        Me.CboCmd9.Name = "CboCmd9"
        Me.CboCmd9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd9.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd9.TabIndex = 163
        '
        'CboMotor8
        '
        Me.CboMotor8.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor8.Location = New System.Drawing.Point(29, 261)
        Me.CboMotor8.Name = "CboMotor8"
        Me.CboMotor8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor8.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor8.TabIndex = 161
        '
        'TxtParam8
        '
        Me.TxtParam8.AcceptsReturn = True
        Me.TxtParam8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam8.Location = New System.Drawing.Point(181, 261)
        Me.TxtParam8.MaxLength = 0
        Me.TxtParam8.Name = "TxtParam8"
        Me.TxtParam8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam8.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam8.TabIndex = 160
        '
        'CboCmd8
        '
        Me.CboCmd8.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd8.Location = New System.Drawing.Point(101, 261)
        Me.CboCmd8.Name = "CboCmd8"
        Me.CboCmd8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd8.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd8.TabIndex = 159
        '
        'CboMotor7
        '
        Me.CboMotor7.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor7.Location = New System.Drawing.Point(29, 229)
        Me.CboMotor7.Name = "CboMotor7"
        Me.CboMotor7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor7.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor7.TabIndex = 157
        '
        'TxtParam7
        '
        Me.TxtParam7.AcceptsReturn = True
        Me.TxtParam7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam7.Location = New System.Drawing.Point(181, 229)
        Me.TxtParam7.MaxLength = 0
        Me.TxtParam7.Name = "TxtParam7"
        Me.TxtParam7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam7.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam7.TabIndex = 156
        '
        'CboCmd7
        '
        Me.CboCmd7.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd7.Location = New System.Drawing.Point(101, 229)
        Me.CboCmd7.Name = "CboCmd7"
        Me.CboCmd7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd7.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd7.TabIndex = 155
        '
        'CboMotor6
        '
        Me.CboMotor6.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor6.Location = New System.Drawing.Point(29, 197)
        Me.CboMotor6.Name = "CboMotor6"
        Me.CboMotor6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor6.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor6.TabIndex = 153
        '
        'TxtParam6
        '
        Me.TxtParam6.AcceptsReturn = True
        Me.TxtParam6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam6.Location = New System.Drawing.Point(181, 197)
        Me.TxtParam6.MaxLength = 0
        Me.TxtParam6.Name = "TxtParam6"
        Me.TxtParam6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam6.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam6.TabIndex = 152
        '
        'CboCmd6
        '
        Me.CboCmd6.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd6.Location = New System.Drawing.Point(101, 197)
        Me.CboCmd6.Name = "CboCmd6"
        Me.CboCmd6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd6.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd6.TabIndex = 151
        '
        'CboMotor5
        '
        Me.CboMotor5.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor5.Location = New System.Drawing.Point(29, 165)
        Me.CboMotor5.Name = "CboMotor5"
        Me.CboMotor5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor5.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor5.TabIndex = 149
        '
        'TxtParam5
        '
        Me.TxtParam5.AcceptsReturn = True
        Me.TxtParam5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam5.Location = New System.Drawing.Point(181, 165)
        Me.TxtParam5.MaxLength = 0
        Me.TxtParam5.Name = "TxtParam5"
        Me.TxtParam5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam5.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam5.TabIndex = 148
        '
        'CboCmd5
        '
        Me.CboCmd5.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd5.Location = New System.Drawing.Point(101, 165)
        Me.CboCmd5.Name = "CboCmd5"
        Me.CboCmd5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd5.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd5.TabIndex = 147
        '
        'CboMotor4
        '
        Me.CboMotor4.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor4.Location = New System.Drawing.Point(29, 133)
        Me.CboMotor4.Name = "CboMotor4"
        Me.CboMotor4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor4.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor4.TabIndex = 142
        '
        'CboMotor3
        '
        Me.CboMotor3.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor3.Location = New System.Drawing.Point(29, 101)
        Me.CboMotor3.Name = "CboMotor3"
        Me.CboMotor3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor3.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor3.TabIndex = 141
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(27, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 138
        Me.Label1.Text = "Motor"
        '
        'CboMotor2
        '
        Me.CboMotor2.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor2.Location = New System.Drawing.Point(29, 69)
        Me.CboMotor2.Name = "CboMotor2"
        Me.CboMotor2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor2.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor2.TabIndex = 140
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(180, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(68, 14)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Parameter"
        '
        'CboMotor1
        '
        Me.CboMotor1.BackColor = System.Drawing.SystemColors.Window
        Me.CboMotor1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboMotor1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboMotor1.Location = New System.Drawing.Point(30, 36)
        Me.CboMotor1.Name = "CboMotor1"
        Me.CboMotor1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboMotor1.Size = New System.Drawing.Size(65, 21)
        Me.CboMotor1.TabIndex = 139
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(98, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(66, 15)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "Command"
        '
        'CboCmd4
        '
        Me.CboCmd4.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd4.Location = New System.Drawing.Point(101, 133)
        Me.CboCmd4.Name = "CboCmd4"
        Me.CboCmd4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd4.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd4.TabIndex = 136
        '
        'CboCmd3
        '
        Me.CboCmd3.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd3.Location = New System.Drawing.Point(101, 101)
        Me.CboCmd3.Name = "CboCmd3"
        Me.CboCmd3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd3.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd3.TabIndex = 135
        '
        'CboCmd2
        '
        Me.CboCmd2.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd2.Location = New System.Drawing.Point(101, 69)
        Me.CboCmd2.Name = "CboCmd2"
        Me.CboCmd2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd2.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd2.TabIndex = 134
        '
        'CboCmd1
        '
        Me.CboCmd1.BackColor = System.Drawing.SystemColors.Window
        Me.CboCmd1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCmd1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboCmd1.Location = New System.Drawing.Point(101, 37)
        Me.CboCmd1.Name = "CboCmd1"
        Me.CboCmd1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCmd1.Size = New System.Drawing.Size(73, 21)
        Me.CboCmd1.TabIndex = 133
        '
        'TxtParam4
        '
        Me.TxtParam4.AcceptsReturn = True
        Me.TxtParam4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam4.Location = New System.Drawing.Point(181, 133)
        Me.TxtParam4.MaxLength = 0
        Me.TxtParam4.Name = "TxtParam4"
        Me.TxtParam4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam4.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam4.TabIndex = 132
        '
        'TxtParam3
        '
        Me.TxtParam3.AcceptsReturn = True
        Me.TxtParam3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam3.Location = New System.Drawing.Point(181, 101)
        Me.TxtParam3.MaxLength = 0
        Me.TxtParam3.Name = "TxtParam3"
        Me.TxtParam3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam3.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam3.TabIndex = 131
        '
        'TxtParam2
        '
        Me.TxtParam2.AcceptsReturn = True
        Me.TxtParam2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam2.Location = New System.Drawing.Point(181, 69)
        Me.TxtParam2.MaxLength = 0
        Me.TxtParam2.Name = "TxtParam2"
        Me.TxtParam2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam2.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam2.TabIndex = 130
        '
        'TxtParam1
        '
        Me.TxtParam1.AcceptsReturn = True
        Me.TxtParam1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam1.Location = New System.Drawing.Point(181, 37)
        Me.TxtParam1.MaxLength = 0
        Me.TxtParam1.Name = "TxtParam1"
        Me.TxtParam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam1.Size = New System.Drawing.Size(153, 20)
        Me.TxtParam1.TabIndex = 128
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.Control
        Me.Line10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line10.Location = New System.Drawing.Point(5, 325)
        Me.Line10.Name = "Line10"
        Me.Line10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line10.Size = New System.Drawing.Size(25, 18)
        Me.Line10.TabIndex = 170
        Me.Line10.Text = "10"
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.Control
        Me.Line9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line9.Location = New System.Drawing.Point(5, 293)
        Me.Line9.Name = "Line9"
        Me.Line9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line9.Size = New System.Drawing.Size(25, 25)
        Me.Line9.TabIndex = 166
        Me.Line9.Text = "9"
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.Control
        Me.Line8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line8.Location = New System.Drawing.Point(5, 261)
        Me.Line8.Name = "Line8"
        Me.Line8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line8.Size = New System.Drawing.Size(25, 25)
        Me.Line8.TabIndex = 162
        Me.Line8.Text = "8"
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.Control
        Me.Line7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line7.Location = New System.Drawing.Point(5, 229)
        Me.Line7.Name = "Line7"
        Me.Line7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line7.Size = New System.Drawing.Size(25, 25)
        Me.Line7.TabIndex = 158
        Me.Line7.Text = "7"
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.Control
        Me.Line6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line6.Location = New System.Drawing.Point(5, 197)
        Me.Line6.Name = "Line6"
        Me.Line6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line6.Size = New System.Drawing.Size(25, 25)
        Me.Line6.TabIndex = 154
        Me.Line6.Text = "6"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.Control
        Me.Line5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line5.Location = New System.Drawing.Point(5, 165)
        Me.Line5.Name = "Line5"
        Me.Line5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line5.Size = New System.Drawing.Size(25, 25)
        Me.Line5.TabIndex = 150
        Me.Line5.Text = "5"
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.Control
        Me.Line4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line4.Location = New System.Drawing.Point(5, 133)
        Me.Line4.Name = "Line4"
        Me.Line4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line4.Size = New System.Drawing.Size(25, 25)
        Me.Line4.TabIndex = 146
        Me.Line4.Text = "4"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.Control
        Me.Line3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line3.Location = New System.Drawing.Point(5, 101)
        Me.Line3.Name = "Line3"
        Me.Line3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line3.Size = New System.Drawing.Size(25, 25)
        Me.Line3.TabIndex = 145
        Me.Line3.Text = "3"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.Control
        Me.Line2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Line2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Line2.Location = New System.Drawing.Point(5, 69)
        Me.Line2.Name = "Line2"
        Me.Line2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Line2.Size = New System.Drawing.Size(25, 25)
        Me.Line2.TabIndex = 144
        Me.Line2.Text = "2"
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(806, 388)
        Me.Controls.Add(Me.ProgramBox)
        Me.Controls.Add(Me.CmdStop)
        Me.Controls.Add(Me.TxtRepeats)
        Me.Controls.Add(Me.CmdPrev)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdRun)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.CmdInsert)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(16, 110)
        Me.MaximizeBox = False
        Me.Name = "MainFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "CYLELIX-290 Test Utility"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ProgramBox.ResumeLayout(False)
        Me.ProgramBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
