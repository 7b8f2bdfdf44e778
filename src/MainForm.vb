Imports System.IO.Ports
Imports System

Imports System.Threading
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.FileIO
Imports System.data

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "--- Variables ---"

    ''' <summary>
    ''' An IContainer disposes every component added to it when its own Dispose runs; this field
    ''' stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Renaming or removing one of these
    ''' control fields means updating every Handles clause that names it.
    ''' </summary>
    Friend WithEvents UserCommandTextbox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SendUserCommandButton and UserCommandTextbox form a pair: the button's handler reads the
    ''' textbox's Text. That Text may be empty, so code reading it has to handle an empty string.
    ''' </summary>
    Friend WithEvents SendUserCommandButton As System.Windows.Forms.Button
    Friend WithEvents SelectedModemTextbox As System.Windows.Forms.TextBox
    Friend WithEvents CheckModemsButton As System.Windows.Forms.Button
    Friend WithEvents StatusTextbox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Most of these buttons sit beside a NumericUpDown with the same name plus Val, such as DitAmp
    ''' and DitAmpVal. NumericUpDown.Value is a Decimal kept between the control's Minimum and
    ''' Maximum, so code that sends it as an Integer must convert it.
    ''' </summary>
    Friend WithEvents DitAmp As System.Windows.Forms.Button
    Friend WithEvents DitFreq As System.Windows.Forms.Button
    Friend WithEvents DitAmpVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents DitFreqVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents PdGainVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents PdGain As System.Windows.Forms.Button
    Friend WithEvents BiasAlVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents BiasAl As System.Windows.Forms.Button
    Friend WithEvents RstBa As System.Windows.Forms.Button
    Friend WithEvents Rescan As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler may update controls
    ''' directly without Invoke. A long handler also blocks the interface while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' ComboBox.SelectedItem is Nothing and SelectedIndex is -1 while nothing is selected, so code
    ''' reading this box needs to check before use.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents RunModGB As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons with the same parent uncheck each other automatically while AutoCheck is on.
    ''' If RmMan and RmAuto share RunModGB, checking one clears the other.
    ''' </summary>
    Friend WithEvents RmMan As System.Windows.Forms.RadioButton
    Friend WithEvents RmAuto As System.Windows.Forms.RadioButton
    Friend WithEvents PPGB As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' PdNot and PdInv follow the same rule. CheckedChanged fires on both the button being checked
    ''' and the one being cleared, so a handler should test Checked before acting.
    ''' </summary>
    Friend WithEvents PdNot As System.Windows.Forms.RadioButton
    Friend WithEvents PdInv As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' There are two parallel sets of File, Load, Save, Exit and About items, one set with a 1
    ''' suffix. A Handles clause reacts only to the fields it names, so each set needs its own
    ''' listing.
    ''' </summary>
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaudRateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopBitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Clear As System.Windows.Forms.Button
    ''' <summary>
    ''' Points added to a chart series stay until they are removed. Plotting that keeps appending
    ''' grows memory and slows redraws unless Points.Clear or similar runs.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Clear_graph As System.Windows.Forms.Button
    Friend WithEvents Graphic_GB As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblDB As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A file dialog's FileName holds a chosen path only when ShowDialog returns DialogResult.OK.
    ''' Read it after checking that result.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TimeVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents DcBiasGB As System.Windows.Forms.GroupBox
    Friend WithEvents TLGB As System.Windows.Forms.GroupBox
    Friend WithEvents DAGB As System.Windows.Forms.GroupBox
    Friend WithEvents DFGB As System.Windows.Forms.GroupBox
    Friend WithEvents BAGB As System.Windows.Forms.GroupBox
    Friend WithEvents PGGB As System.Windows.Forms.GroupBox
    Friend WithEvents ScanRestart As System.Windows.Forms.Button
    Friend WithEvents ReloadCOMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Records As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip component can serve many controls. SetToolTip sets the text for each control
    ''' separately.
    ''' </summary>
    Friend WithEvents ToolTip_Main As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Same UI-thread Tick as Timer1. The two timers never run their handlers at the same time.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TransLvlVal As System.Windows.Forms.NumericUpDown
    Friend WithEvents TransLvl As System.Windows.Forms.Button
    ''' <summary>
    ''' TotalTime and TimeVal are NumericUpDown controls, so their values are Decimals. A Timer's
    ''' Interval is an Integer in milliseconds and must be greater than zero, so any conversion from
    ''' these values has to respect that range.
    ''' </summary>
    Friend WithEvents TotalTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents SaveParam As System.Windows.Forms.Button
    ''' <summary>
    ''' Controls on a TabPage exist whether or not their page is selected. Code can read or set
    ''' their values while another tab is showing.
    ''' </summary>
    Friend WithEvents TabMBC As System.Windows.Forms.TabControl
    Friend WithEvents TabSettings As System.Windows.Forms.TabPage
    Friend WithEvents TabMonitor As System.Windows.Forms.TabPage
    Friend WithEvents ExpertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabExpert As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Chart2 and Chart3 keep their own series and points apart from Chart1. Clearing one chart
    ''' leaves the others unchanged.
    ''' </summary>
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' Step_Bias here and StepBias further down are different controls, a NumericUpDown and a
    ''' ComboBox. Code using either has to name the right one.
    ''' </summary>
    Friend WithEvents Step_Bias As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartH As System.Windows.Forms.Button
    ''' <summary>
    ''' Ticks on the UI thread like the other timers, so it never overlaps their handlers.
    ''' </summary>
    Friend WithEvents TimerH As System.Windows.Forms.Timer
    Friend WithEvents ACbox As System.Windows.Forms.GroupBox
    Friend WithEvents AC_MAX As System.Windows.Forms.Button
    Friend WithEvents AC_MIN As System.Windows.Forms.Button
    Friend WithEvents AC_QUAD As System.Windows.Forms.Button
    Friend WithEvents LD_conf As System.Windows.Forms.Button
    Friend WithEvents TabUsine As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Sn_txt.Text is a String that may be empty or have surrounding spaces. A handler that sends
    ''' it should check it first.
    ''' </summary>
    Friend WithEvents Sn_txt As System.Windows.Forms.TextBox
    Friend WithEvents Send_SN As System.Windows.Forms.Button
    Friend WithEvents Gb_Kp As System.Windows.Forms.GroupBox
    Friend WithEvents Send_Kp As System.Windows.Forms.Button
    Friend WithEvents Kp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Phase_GB As System.Windows.Forms.GroupBox
    Friend WithEvents SendW As System.Windows.Forms.Button
    Friend WithEvents Omega As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Num_config has SelectedIndex -1 until an item is chosen. Indexing a list with it unchecked
    ''' would throw.
    ''' </summary>
    Friend WithEvents Num_config As System.Windows.Forms.ComboBox
    Friend WithEvents GlobalBox As System.Windows.Forms.GroupBox
    Friend WithEvents Dith_setGB As System.Windows.Forms.GroupBox
    Friend WithEvents PD_SetGB As System.Windows.Forms.GroupBox
    Friend WithEvents DC_lbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents save_Graph As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveGraphDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SaveDialogH1H2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DE2 As System.Windows.Forms.Button
    Friend WithEvents DE1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StepBias As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both Integer fields start at 0 and keep that value until code assigns them. Elapsed-time
    ''' arithmetic using them would give 0 before that.
    ''' </summary>
    Private TimeSec As Integer
    Private starttime As Integer
    ''' <summary>
    ''' Stays Nothing until assigned, so check it before using it as a file path.
    ''' </summary>
    Private cheminfichier As String
    ''' <summary>
    ''' These ReadOnly values can be set only during construction; code that changes settings at run
    ''' time has to keep the new values elsewhere.
    ''' </summary>
    Private ReadOnly RMdef As Boolean
    ''' <summary>
    ''' If no constructor assigns them, these Integer fields stay 0 and RMdef stays False, the
    ''' types' default values.
    ''' </summary>
    Private ReadOnly DAdef As Integer
    Private ReadOnly DFdef As Integer
    Private ReadOnly BVdef As Integer
    Private ReadOnly BAdef As Integer
    Private ReadOnly PGdef As Integer
    Private ReadOnly TLdef As Integer
    ''' <summary>
    ''' Also Nothing until a path is assigned.
    ''' </summary>
    Private FichierH1H2 As String
#End Region
End Class
