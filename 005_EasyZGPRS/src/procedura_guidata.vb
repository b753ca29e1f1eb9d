' Declares the controls of a tabbed form, procedura_guidata, and the fields that hold its
' serial-port, modem, script-file and configuration state for the other parts of this partial
' class. Every control is a Friend WithEvents field. Code elsewhere in the class can therefore
' attach handlers with Handles clauses, and any code in the assembly can reach the control.
' Assigning a new instance to one of these fields moves its handlers to that instance. The tab
' pages and one group box use the DratefenTabPage and DratefenGroupBox types from the Easy_Z_GPRS
' namespace, and TabControl1 is the only plain TabControl. Public fields expose values to other
' classes, while the private ones hold indexes, progress figures and flags used inside the form.
Imports System.Drawing.Font
Imports System.Data.OleDb
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class procedura_guidata
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    ''' <summary>
    ''' TabPage1 to TabPage8 are declared out of sequence. Their order on screen follows the order
    ''' in which they are added to TabControl1, not the order of these fields.
    ''' </summary>
    Friend WithEvents TabPage8 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnReport1 As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' pBar2, pBar3, pbRicAut and pbRicMan are distinct bars. The pBarDwn field below has the same
    ''' ProgressBar type, so it can be set to any one of them and one routine can then update
    ''' whichever bar is assigned.
    ''' </summary>
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendS311A As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadS311A As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents TabPage4 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents TabPage3 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pbRicAut As System.Windows.Forms.ProgressBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A combo box keeps its own items and selection. Reading it before items are loaded or chosen
    ''' gives a SelectedIndex of -1 and a SelectedItem of Nothing, so callers must check for that
    ''' before converting the text to a number.
    ''' </summary>
    Friend WithEvents cmbAsc0Baud As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbCMux As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbStartPython As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal kept between Minimum and Maximum. Copying it into an Integer field such
    ''' as stpAsc0_startdelay needs a conversion, and CInt rounds halves to even, so 2.5 becomes 2
    ''' and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents numDelayStartPython As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tvPythonFiles As System.Windows.Forms.TreeView
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnPythonDel As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnPythonAdd As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnPythonDelAll As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnPythonSetStart As System.Windows.Forms.Button
    Friend WithEvents chkPythonProtezione As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnRicercaMan As System.Windows.Forms.Button
    ''' <summary>
    ''' The five ToolStripMenuItem fields below belong to this strip. It only appears when it is
    ''' assigned to some control's ContextMenuStrip property.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Checked is a plain Boolean here. ThreeState is needed before CheckState can report an
    ''' indeterminate value.
    ''' </summary>
    Friend WithEvents checkSyncBoot As System.Windows.Forms.CheckBox
    Friend WithEvents LabelStartSync As System.Windows.Forms.Label
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents comboUserList As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelUser As System.Windows.Forms.Button
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents btnFwbDratefen As System.Windows.Forms.Button
    Friend WithEvents btnUpdateConf As System.Windows.Forms.Button
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As Easy_Z_GPRS.DratefenTabPage
    Friend WithEvents pbRicMan As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As Easy_Z_GPRS.DratefenGroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCom485baud As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCom485 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents Btn_InviaCfgRidotta As System.Windows.Forms.Button
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents labelMinF As System.Windows.Forms.Label
    Friend WithEvents labelOraF As System.Windows.Forms.Label
    Friend WithEvents numMinutiF As System.Windows.Forms.NumericUpDown
    Friend WithEvents numOraF As System.Windows.Forms.NumericUpDown
    Friend WithEvents FileToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerminaleToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerificaAggiornamentoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each menu entry is its own WithEvents field so that it can carry a separate Click handler.
    ''' The strip shows only the items added to its Items collection or to a parent item's
    ''' DropDownItems.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip

#Region " Variabili "
    ''' <summary>
    ''' String fields start as Nothing on every new form instance. Code that reads inifile, p, TYPE
    ''' or daLeggere before another class or method sets them gets Nothing, not an empty string.
    ''' </summary>
    Public inifile As String
    Public p As String
    Public ZC16DI As Boolean
    ''' <summary>
    ''' alarmNo and outNo start at 0 until assigned, so 0 is the value any loop bound or index built
    ''' from them sees first.
    ''' </summary>
    Public alarmNo As Integer
    Public outNo As Integer
    Public TYPE As String
    ''' <summary>
    ''' Both flags are public and start False for each new form instance. Other classes can set or
    ''' read them directly, with no notification to the form when they change.
    ''' </summary>
    Public confCaricata As Boolean
    Public aggiornaConf As Boolean
    Public daLeggere As String
#Region "Seriale e Modem"
    Private mSelSerials As Integer 'numero della seriale scelta
    ''' <summary>
    ''' All six CMUX strings start as Nothing, so they must be assigned before use in a path or a
    ''' port name.
    ''' </summary>
    Private mPathTelitCMUX As String
    Private mComCMUX As String
    Private mComNameCMUX1 As String
    Private mComNameCMUX2 As String
    Private mComNameCMUX3 As String
    Private mComNameCMUX4 As String
#End Region
    ''' <summary>
    ''' Until a ReDim or an assignment, this array is Nothing, not empty. A For Each over it throws
    ''' NullReferenceException and UBound on it throws, so a length check must test for Nothing
    ''' first.
    ''' </summary>
    Private ricautComs() As String 'numero delle seriali corrette rilevate dalla ricerca automatica
    Private cult As String 'stringa indicante le impostazioni locali della lingua
    Private fw As Integer
    ''' <summary>
    ''' These three Integer state fields start at 0, so any logic that branches on them treats 0 as
    ''' the starting state until they are set.
    ''' </summary>
    Private stFSM_ric As Integer
    Private stFSM_dwn As Integer
    Private stFSM_get As Integer
    ''' <summary>
    ''' This is a reference, not a separate control. Setting it does not create a bar, and updating
    ''' it before it is assigned throws NullReferenceException.
    ''' </summary>
    Private pBarDwn As ProgressBar
    Private baudRicAut As Integer
    ''' <summary>
    ''' These public fields hold the values read by other classes. They are separate from the
    ''' controls, so editing a combo box does not change them until code copies the value across.
    ''' </summary>
    Public stpAsc0_com As String
    Public stpAsc0_baud As Integer
    Public stpAsc0_cmuxon As Boolean
    Public stpAsc0_cmuxbaud As Integer
    Public stpAsc0_startmode As Integer
    Public stpAsc0_startdelay As Integer
    Public stp485_com As String
    Public stp485_baud As Integer
    ''' <summary>
    ''' These indexes and the protection value default to 0. If 0 is also a valid position, an unset
    ''' index cannot be told apart from the first entry.
    ''' </summary>
    Private pyo_startInd As Integer
    Private delFSind As Integer
    Private dwnInd As Integer
    Private pyo_protezione As Integer
    ''' <summary>
    ''' Double division by zero gives Infinity or NaN instead of an exception. If totalFileDwnBar is
    ''' 0, any step derived from it cannot be converted to an Integer, and a ProgressBar.Value
    ''' outside Minimum to Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Private stepDwnBar As Double
    Private totalFileDwnBar As Double
    ''' <summary>
    ''' mLog starts as Nothing, so an instance must be assigned before any call through it.
    ''' </summary>
    Private mLog As Controlli.clsLog
    ''' <summary>
    ''' Both Booleans start False for every new form instance.
    ''' </summary>
    Private advUser As Boolean
    Private checkUpdate As Boolean
#End Region

End Class
