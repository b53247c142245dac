' Declares the main window as a designer-generated partial Form, with its controls and the fields
' it works with. Every control is WithEvents, so handlers in this class can attach to it with
' Handles clauses. The controls fall into test settings, a compensation tab and a communications
' tab. The Shared fields keep one copy for the whole program, reachable as Main.Name without a
' form reference; the others belong to each form instance.
Imports NationalInstruments.VisaNS
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblHiNode As System.Windows.Forms.Label
    Friend WithEvents nudFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudHiNode As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents cmbUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblTestVoltage As System.Windows.Forms.Label
    Friend WithEvents nudVoltage As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Open-circuit and short-circuit compensation each have their own group box with R and X text
    ''' boxes, a run button and a help button.
    ''' </summary>
    Friend WithEvents TpComp As System.Windows.Forms.TabPage
    Friend WithEvents btnClearCompensation As System.Windows.Forms.Button
    Friend WithEvents grbxOCcomp As System.Windows.Forms.GroupBox
    Friend WithEvents btnOCcomp_Help As System.Windows.Forms.Button
    Friend WithEvents lblOCCompR As System.Windows.Forms.Label
    Friend WithEvents txbxOCCompX As System.Windows.Forms.TextBox
    Friend WithEvents lblOCCompX As System.Windows.Forms.Label
    Friend WithEvents txbxOCCompR As System.Windows.Forms.TextBox
    Friend WithEvents btnOCcomp As System.Windows.Forms.Button
    Friend WithEvents grbxSCcomp As System.Windows.Forms.GroupBox
    Friend WithEvents btnSCcomp_Help As System.Windows.Forms.Button
    Friend WithEvents lblSCCompR As System.Windows.Forms.Label
    Friend WithEvents txbxSCCompX As System.Windows.Forms.TextBox
    Friend WithEvents lblSCCompX As System.Windows.Forms.Label
    Friend WithEvents txbxSCCompR As System.Windows.Forms.TextBox
    Friend WithEvents btnSCcomp As System.Windows.Forms.Button
    Friend WithEvents TpComms As System.Windows.Forms.TabPage
    Friend WithEvents grpbxLCRcom As System.Windows.Forms.GroupBox
    Friend WithEvents btnLCR_IEEE_Help As System.Windows.Forms.Button
    Friend WithEvents btnTestLCRCommHelp As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons that share a container clear one another automatically, so at most one of
    ''' optUSB and optGPIB is checked when they sit together.
    ''' </summary>
    Friend WithEvents optUSB As System.Windows.Forms.RadioButton
    Friend WithEvents btnTestLCRComm As System.Windows.Forms.Button
    Friend WithEvents nudGPIBAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents optGPIB As System.Windows.Forms.RadioButton
    Friend WithEvents lblLCR2 As System.Windows.Forms.Label
    Friend WithEvents grpbxDC1000comms As System.Windows.Forms.GroupBox
    Friend WithEvents cmboboxPortSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblCOMM2 As System.Windows.Forms.Label
    Friend WithEvents btnTestCommHelp As System.Windows.Forms.Button
    Friend WithEvents btnDC_RS232_Help As System.Windows.Forms.Button
    Friend WithEvents btnTestComm As System.Windows.Forms.Button
    ''' <summary>
    ''' The DoWork handler runs on a thread-pool thread and must not touch controls directly.
    ''' ProgressChanged and RunWorkerCompleted run on the UI thread when the worker is started from
    ''' it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnDemo_Help As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tlpLanguage As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgramName As System.Windows.Forms.Label
    ''' <summary>
    ''' The order these columns are declared in does not set their display order in a grid.
    ''' </summary>
    Friend WithEvents HeightDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SizeTypeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GbSCComp As System.Windows.Forms.GroupBox
    Friend WithEvents PSCComp As System.Windows.Forms.Panel

    ''' <summary>
    ''' Shared, so ReportOK and StartTime keep their values across instances of the form.
    ''' </summary>
    Public Shared ReportOK As Boolean
    Public Shared StartTime As DateTime
    ''' <summary>
    ''' Subtracting two DateTime values gives a TimeSpan. For example, 10:00:05 minus a StartTime of
    ''' 10:00:00 gives 00:00:05.
    ''' </summary>
    Public EndTime As TimeSpan
    ''' <summary>
    ''' A class-level Dim is Private to this form.
    ''' </summary>
    Dim Aborting As Boolean
    ''' <summary>
    ''' Double fields start at 0.0 until they are assigned, so a zero can also mean "not yet
    ''' measured".
    ''' </summary>
    Dim Rvalue As Double
    Dim Xvalue As Double
    Dim Inductance As Double
    Dim Qvalue As Double
    Dim ErrorCode As Integer
    Dim intDC1000 As Integer  ' DC1000 integer value.
    Dim intHelp As Integer  '   Integer value for the selected help button.
    Dim ProgramLoad As Boolean  '   Program is loaded or not.

    ''' <summary>
    ''' The GPIB primary address that GPIBCom talks to: the one picked in nudGPIBAddr.
    ''' </summary>
    Public Shared GPIBaddr As String
    ''' <summary>
    ''' GPIBCom's last reply, with its line feeds removed, or "RX Timeout".
    ''' </summary>
    Public Shared IncomingMsg As String
    Public _strFreq As String  ' Frequency for the report.
    Public _strVolt As String  ' Voltage for the report.
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is assigned or ReDim'd, so reading
    ''' its Length before then throws.
    ''' </summary>
    Public dblVERVAL() As Double
    Private _Until As Boolean 'Until Vo<Target


    ''' <summary>
    ''' With no As clause this field is typed Object and starts as Nothing.
    ''' </summary>
    Private bCompensationMode
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string.
    ''' </summary>
    Dim _strActivity As String
    Dim _strSelectedItem As String

End Class
