<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuPort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents CommPort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents CmdStop As System.Windows.Forms.Button
    Public WithEvents TxtRepeats As System.Windows.Forms.TextBox
    Public WithEvents CmdPrev As System.Windows.Forms.Button
    Public WithEvents TxtNoRepeats As System.Windows.Forms.TextBox
    Public WithEvents TxtStep As System.Windows.Forms.TextBox
    Public WithEvents TxtIn As System.Windows.Forms.TextBox
    Public WithEvents TxtOut As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents ChkLimit4 As System.Windows.Forms.CheckBox
    Public WithEvents ChkLimit3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkLimit2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkLimit1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkMove3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkMove2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkMove4 As System.Windows.Forms.CheckBox
    Public WithEvents ChkMove1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkDirn4 As System.Windows.Forms.CheckBox
    Public WithEvents ChkDirn3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkDirn2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkDirn1 As System.Windows.Forms.CheckBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents CmdStatus As System.Windows.Forms.Button
    Public WithEvents CmdRun As System.Windows.Forms.Button
    Public WithEvents CmdNext As System.Windows.Forms.Button
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents TxtPosition4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosition3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosition2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPosition1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdInsert As System.Windows.Forms.Button
    Public CMDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CMDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CMDialog1Font As System.Windows.Forms.FontDialog
    Public CMDialog1Color As System.Windows.Forms.ColorDialog
    Public CMDialog1Print As System.Windows.Forms.PrintDialog
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Comm1 As System.IO.Ports.SerialPort
    Friend WithEvents GetPosition As System.Windows.Forms.Button
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadTestRoutineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramBox As System.Windows.Forms.GroupBox
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label

    Private Cnt As Object
    Private NewInterval As Object
    Private Interval As Object
    Private Repeats As Object
    Private CommandNo As Short
    Private bRun As Object
    Private bCmdGiven As Boolean
    Private NumRepeats As Short
    Private sCmd As String
    Private sS2 As Object
    Private sS1 As Object
    Private sS3 As Object
    Private sS4 As String
    Private Const MAX_COMMANDS As Short = 30
    Private UIstore(31, 4) As Object
    Private ctrl As System.Windows.Forms.Control
    Private sourcefile As String
    Private pageOffset As Integer
    Private pageguard As Boolean = False
    Private sResponse As Object
    Private sFirstResponse As Object
    Private sLastResponse As String
    Private sAddr As String
    Private CmdStage As Short
    Private bFlag As Boolean
    Private StepperNo As Short
    Private Const BADARG As Short = 4
    Private Const BAD_COMMAND As Short = 5
    Private Const MOTOR_NAME As Short = 6
    Private Const STEP_VALUE As Short = 7
    Private Const DIRECTION As Short = 8
    Private Const STEPRATE As Short = 9
    Private Const Delay As Short = 10
    Private Const INPUT1 As Short = 11
    Private Const INPUT2 As Short = 12
    Private Const ON_OFF As Short = 13

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
