' Declares the state of a Windows Forms form: its child controls, held as Friend WithEvents fields
' so that Handles clauses in the class can bind to their events, and a block of private variables
' shared by the form's code. The controls mix standard WinForms types with tab pages, group boxes,
' a tab control and track bars from the imported Controlli library. The variables hold a culture
' string and an ini file path, an array of tab pages with an integer state, the ricaut and ra_
' counters, configuration key name strings, an integer array with a separate size field, a byte
' mask, a working directory, and the offline and fw values. No field is given an initial value.
' Every string, array and control therefore starts as Nothing, every number as 0 and every Boolean
' as False until some code assigns it.
Imports Controlli
Imports Controlli.clsModbus
Imports Controlli.clsSeriale
Imports System.Threading
Imports Controlli.Utility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents turns each of these fields into a property. Assigning a new control detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one. Setting a
    ''' field to Nothing leaves that control's events unhandled by this form.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal bounded by Minimum and Maximum, and setting it outside that
    ''' range throws ArgumentOutOfRangeException. Reading it into an Integer needs a conversion, and
    ''' CInt rounds halves to even, so CInt(2.5D) gives 2 and CInt(3.5D) gives 4.
    ''' </summary>
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox with nothing chosen reports SelectedIndex -1 and SelectedItem Nothing. Code that
    ''' uses the index to look up a list, or calls a method on the selected item, must handle that
    ''' case first.
    ''' </summary>
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' On a RichTextBox, Text and Rtf are two views of the same content. Assigning plain Text
    ''' replaces the content and drops any formatting that Rtf carried.
    ''' </summary>
    Friend WithEvents RichTextBox38 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it replaces. Code that
    ''' loads images into these boxes keeps ownership of the old ones.
    ''' </summary>
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox39 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox40 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox41 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox42 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox43 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox44 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox45 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox46 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox47 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox48 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox49 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox50 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox51 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox52 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox53 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox54 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox55 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox56 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox57 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox58 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox59 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox60 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox61 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox62 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox63 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox64 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox65 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox66 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox67 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox68 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox69 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox70 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox71 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox72 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox73 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox74 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox25 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    ''' <summary>
    ''' Written as System.Windows.Forms.Timer so it cannot be confused with System.Threading.Timer,
    ''' which the Imports at the top also bring into scope. This timer raises Tick on the UI thread,
    ''' so its handlers can touch controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The ToolStripMenuItem fields that follow are separate objects from the ones with a 1 suffix
    ''' further down. A Handles clause naming one of them does not respond to clicks on its
    ''' counterpart.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Dratefen controls come from the Controlli library, which this form imports, and are used
    ''' here as they stand.
    ''' </summary>
    Friend WithEvents TabPage13 As Controlli.DratefenTabPage
    Friend WithEvents TabPage14 As Controlli.DratefenTabPage
    Friend WithEvents TabPage15 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox17 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox18 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage16 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox19 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage17 As Controlli.DratefenTabPage
    Friend WithEvents TrackBar1 As Controlli.DratefenTrackBar
    Friend WithEvents TabPage18 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox20 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox21 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage19 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox22 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage20 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox23 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox24 As Controlli.DratefenGroupBox
    Friend WithEvents TrackBar2 As Controlli.DratefenTrackBar
    Friend WithEvents TabPage21 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox25 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox26 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage22 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox27 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox28 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage23 As Controlli.DratefenTabPage
    Friend WithEvents GroupBox29 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox30 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox31 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox32 As Controlli.DratefenGroupBox
    Friend WithEvents GroupBox33 As Controlli.DratefenGroupBox
    ''' <summary>
    ''' Timer2, Timer3 and Timer4 raise Tick only while Enabled is True. Interval must be at least 1
    ''' millisecond, and setting 0 or less throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage33 As Controlli.DratefenTabPage
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' ProgressBar.Value must lie between Minimum and Maximum. With the defaults of 0 and 100,
    ''' assigning 101 or -1 throws ArgumentOutOfRangeException, so progress values computed from
    ''' counts need clamping.
    ''' </summary>
    Friend WithEvents pBarReading As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox46 As Controlli.DratefenGroupBox
    Friend WithEvents TabPage36 As Controlli.DratefenTabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike direct assignment to Value, Increment and PerformStep clamp at Maximum and Minimum.
    ''' For example, Increment(30) from 90 on a 0 to 100 bar stops at 100 without an error.
    ''' </summary>
    Friend WithEvents pBarMult As System.Windows.Forms.ProgressBar
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents btn_sendClone As System.Windows.Forms.Button
    ''' <summary>
    ''' The address read from this box arrives as a Decimal inside the box's Minimum to Maximum
    ''' range. That range is the only bound the control itself enforces on what the user can pick.
    ''' </summary>
    Friend WithEvents numAddrSendMult As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage29 As Controlli.DratefenTabPage
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents btnSendMultipleStrum As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As Controlli.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As Controlli.DratefenTabPage
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage26 As Controlli.DratefenTabPage
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As Controlli.DratefenTabPage
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As Controlli.DratefenGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As Controlli.DratefenTabPage
    Friend WithEvents TabPage32 As Controlli.DratefenTabPage
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' Until an item is chosen, cmbModbusCom.SelectedIndex is -1 and its Text may not match any
    ''' listed item. Code opening a port from this box must check both before use.
    ''' </summary>
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox45 As Controlli.DratefenGroupBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Like numAddrSendMult, this box limits the address only to its own Minimum and Maximum. Any
    ''' protocol limit tighter than that must be checked by the code that reads it.
    ''' </summary>
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage31 As Controlli.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage30 As Controlli.DratefenTabPage
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaMan As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As Controlli.DratefenTabPage
    Friend WithEvents TabPage35 As Controlli.DratefenTabPage
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label_versione As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As Controlli.DratefenTabControl
    Friend WithEvents Label_SW1 As System.Windows.Forms.Label
    Friend WithEvents Picture1_SW1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture1_SW2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label_addr_sw1 As System.Windows.Forms.Label
    Friend WithEvents Label_baud_sw1 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' The PictureOUT fields here are numbered 1 to 17 and 24, and the ButtonOut fields carry only
    ''' the odd numbers 1 to 15. Field numbers therefore do not pair one to one between the two
    ''' groups.
    ''' </summary>
    Friend WithEvents PictureOUT17 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This second set of menu items, with the 1 suffix, consists of distinct fields from the
    ''' earlier set. Each set needs its own handlers or its own Handles entries.
    ''' </summary>
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxProtType As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBoxCANProt As Controlli.DratefenGroupBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxModbusNewParity As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' ModbusNewDelay, ModbusNewAddr and CANAddr each return a Decimal Value. Each needs an
    ''' explicit conversion, with CInt rounding halves to even, before it is stored in an Integer
    ''' setting.
    ''' </summary>
    Friend WithEvents ModbusNewDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxParamFrom As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxModbusNewBaud As System.Windows.Forms.ComboBox
    Friend WithEvents ModbusNewAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBoxModbusProt As Controlli.DratefenGroupBox
    Friend WithEvents CANAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCANBaud As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents ButtonTornaMenuCfg As System.Windows.Forms.Button
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Picture1_SW4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxClonaSW4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxClonaSW1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxClonaSW2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT24 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOut7 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut15 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut3 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut11 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut5 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut13 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut1 As System.Windows.Forms.Button
    Friend WithEvents ButtonOut9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Sixteen ComboBoxError fields are declared, numbered 24 down to 9. Each keeps its own
    ''' SelectedIndex, which stays -1 until an item is chosen or set in code.
    ''' </summary>
    Friend WithEvents ComboBoxError24 As System.Windows.Forms.ComboBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError23 As System.Windows.Forms.ComboBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError19 As System.Windows.Forms.ComboBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError18 As System.Windows.Forms.ComboBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxError16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxError9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

#Region "Variabili"
    ''' <summary>
    ''' Starts as Nothing. Calling an instance member such as cult.Length before it is assigned
    ''' throws NullReferenceException.
    ''' </summary>
    Dim cult As String
    ''' <summary>
    ''' The only member of this variables region declared Public. Every other field here uses
    ''' class-level Dim, which in Visual Basic means Private, so only inifile can be set from
    ''' outside the class.
    ''' </summary>
    Public inifile As String

    ''' <summary>
    ''' Nothing until an array is assigned, and indexing it before then throws
    ''' NullReferenceException. Once assigned, valid indexes run from 0 to Length - 1, so five pages
    ''' give tabs(0) through tabs(4).
    ''' </summary>
    Dim tabs() As TabPage
    ''' <summary>
    ''' An Integer that starts at 0, so any state numbered 0 is the one in force before code first
    ''' assigns stato.
    ''' </summary>
    Dim stato As Integer

    ''' <summary>
    ''' Nothing until an array is assigned. Reading ricautComs(ricautIndCom) earlier throws
    ''' NullReferenceException, and afterwards ricautIndCom must stay below ricautComs.Length, e.g.
    ''' 0 to 2 for three entries, or IndexOutOfRangeException follows.
    ''' </summary>
    Dim ricautComs() As String              'stringa per ricerca automatica
    Dim ricautIndCom As Integer             'indice ricerca automatica
    ''' <summary>
    ''' ricautBaud and ricautParity are Integers, not strings, so any textual value must be
    ''' converted before it is stored. Like ricautAddr, both start at 0.
    ''' </summary>
    Dim ricautBaud As Integer               'baud ricerca automatica
    Dim ricautParity As Integer             'parita ricerca automatica
    Dim ricautAddr As Integer               'indir. ric. aut.

    'costanti names
    Dim sezMain As String

    ''' <summary>
    ''' The key fields below are ordinary variables, not Const. Each starts as Nothing and holds a
    ''' name only once it is assigned at run time, so reading a key before that yields Nothing
    ''' rather than a fixed string.
    ''' </summary>
    Dim KeyProtType As String

    Dim KeyProtParFrom As String

    ''' <summary>
    ''' The four keyNewMB fields, the two keyCAN fields and the two keyModbusOutFail fields are
    ''' independent strings. None is derived from another, so changing one key name leaves the
    ''' others untouched.
    ''' </summary>
    Dim keyNewMBaddr As String
    Dim keyNewMBbaud As String
    Dim keyNewMBparity As String
    Dim keyNewMBdelay As String

    Dim keyCANAddr As String
    Dim keyCANBaud As String

    Dim keyModbusOutFailMode As String
    Dim keyModbusOutFailTimeout As String

    ''' <summary>
    ''' A single keyErrorModeOut field sits beside twenty-four keySafeValue fields numbered 1 to 24.
    ''' The safe-value keys are separate variables rather than an array, so they cannot be reached
    ''' by index, and code covering all of them must name each one.
    ''' </summary>
    Dim keyErrorModeOut As String
    Dim keySafeValue1Out As String
    Dim keySafeValue2Out As String
    Dim keySafeValue3Out As String
    Dim keySafeValue4Out As String
    Dim keySafeValue5Out As String
    Dim keySafeValue6Out As String
    Dim keySafeValue7Out As String
    Dim keySafeValue8Out As String
    Dim keySafeValue9Out As String
    Dim keySafeValue10Out As String
    Dim keySafeValue11Out As String
    Dim keySafeValue12Out As String
    Dim keySafeValue13Out As String
    Dim keySafeValue14Out As String
    Dim keySafeValue15Out As String
    Dim keySafeValue16Out As String
    Dim keySafeValue17Out As String
    Dim keySafeValue18Out As String
    Dim keySafeValue19Out As String
    Dim keySafeValue20Out As String
    Dim keySafeValue21Out As String
    Dim keySafeValue22Out As String
    Dim keySafeValue23Out As String
    Dim keySafeValue24Out As String
    '------------ var per lettura mascheraturre e creazione filtri
    Dim VALIs() As Integer
    ''' <summary>
    ''' Starts at 0 while VALIs starts as Nothing. Nothing in these declarations ties dimVALIS to
    ''' VALIs.Length, so any code that relies on the two agreeing must set both together.
    ''' </summary>
    Dim dimVALIS As Integer

    ''' <summary>
    ''' A Byte holds only 0 to 255. Storing a larger result, such as CByte(255 + 1), throws
    ''' OverflowException, so mask arithmetic done in Integer must stay within that range before it
    ''' is assigned back.
    ''' </summary>
    Dim FiltMask18 As Byte

    ''' <summary>
    ''' Starts as Nothing. System.IO.Path.Combine throws ArgumentNullException when given Nothing,
    ''' so wkdir must be assigned before any path is built from it.
    ''' </summary>
    Dim wkdir As String

    ''' <summary>
    ''' Nothing until an array is assigned. ra_index starts at 0, so ra_values(ra_index) needs both
    ''' the array and at least one element before it can be read.
    ''' </summary>
    Dim ra_values() As String
    Dim ra_index As Integer
    ''' <summary>
    ''' ra_addr and ra_addr_max both start at 0. Any comparison between them made before either is
    ''' assigned sees them as equal.
    ''' </summary>
    Dim ra_addr As Integer
    Dim ra_addr_max As Integer
    ''' <summary>
    ''' Starts at 0. Dividing by it with / yields a Double Infinity or NaN rather than an error,
    ''' while integer division with \ throws DivideByZeroException.
    ''' </summary>
    Dim ra_total As Integer
    ''' <summary>
    ''' An Integer starting at 0, so a count kept here begins from zero unless code resets it to
    ''' another value.
    ''' </summary>
    Dim ra_tent As Integer
    ''' <summary>
    ''' Starts False, like offline below. Neither Boolean holds True until some code sets it.
    ''' </summary>
    Dim ra_newAddr As Boolean

    Dim offline As Boolean

    ''' <summary>
    ''' An Integer starting at 0, so reading fw before it is assigned gives 0 rather than an error.
    ''' </summary>
    Dim fw As Integer
#End Region

End Class
