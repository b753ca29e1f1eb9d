' Declares the state fields and the WithEvents control references of a designer-generated Windows
' Forms form. The controls group into serial-link settings (address, baud, parity, stop bits,
' timeout), two analog input channels with raw and engineering scale ranges and test readout
' labels, digital input filters, and two timers. Because every control field is declared
' WithEvents, any handler bound to it with a Handles clause is attached when the field is assigned
' and detached when it is reassigned.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports Controlli

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Dim cult As String
    Dim mode As Integer
    ''' <summary>
    ''' Public, unlike the other fields, so code outside the form can set or read it directly.
    ''' </summary>
    Public inifile As String

#Region "variabili"
    ''' <summary>
    ''' Not initialized here, so the array is Nothing until assigned, and the Integer fields start
    ''' at zero.
    ''' </summary>
    Dim ricautComs() As String
    Dim ricautIndCom As Integer
    Dim fw As Integer
    ''' <summary>
    ''' Both flags start as False until code sets them.
    ''' </summary>
    Dim uploadFirmware As Boolean
    Dim testMode As Boolean
    ''' <summary>
    ''' Nothing until assigned, so reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Dim firmwareUpdate() As Byte
    Dim firmwareUpdateIndex As Integer
    Dim moduloTipo As Integer
#End Region

    ''' <summary>
    ''' Disposing a Container also disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers can update these labels
    ''' and controls without Invoke.
    ''' </summary>
    Friend WithEvents TimerDwn As System.Windows.Forms.Timer
    Friend WithEvents TimerTest As System.Windows.Forms.Timer
    Friend WithEvents DratefenGroupBox3 As DratefenGroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal that must lie within Minimum and Maximum; assigning a value
    ''' outside that range throws an ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents num485addr2 As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents Label79 As Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 while no item is selected.
    ''' </summary>
    Friend WithEvents cmb485stopBits2 As ComboBox
    Friend WithEvents Label80 As Label
    Friend WithEvents cmb485parity2 As ComboBox
    Friend WithEvents Label82 As Label
    Friend WithEvents cmb485baud2 As ComboBox
    Friend WithEvents num485tmo2 As NumericUpDown
    Friend WithEvents Label83 As Label
    Friend WithEvents num485addr1 As NumericUpDown
    Friend WithEvents Label69 As Label
    Friend WithEvents DratefenTabPage1 As DratefenTabPage
    Friend WithEvents Label86 As Label
    Friend WithEvents DratefenTabPage2 As DratefenTabPage
    Friend WithEvents Label139 As Label
    Friend WithEvents gbAna1 As DratefenGroupBox
    Friend WithEvents cmbAna1Tipo As ComboBox
    ''' <summary>
    ''' Each analog channel has four NumericUpDowns: start and end of the input scale, and start and
    ''' end of the engineering scale.
    ''' </summary>
    Friend WithEvents numAna1scalaEngFine As NumericUpDown
    Friend WithEvents Label93 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents numAna1scalaFine As NumericUpDown
    Friend WithEvents numAna1scalaEngInizio As NumericUpDown
    Friend WithEvents Label112 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents numAna1scalaInizio As NumericUpDown
    Friend WithEvents lblAna1ScalaFine As Label
    Friend WithEvents lblAna1ScalaInizio As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents numAnaTc As NumericUpDown
    Friend WithEvents Label88 As Label
    Friend WithEvents DratefenTabPage3 As DratefenTabPage
    Friend WithEvents Label59 As Label
    Friend WithEvents DratefenTabPage4 As DratefenTabPage
    Friend WithEvents Label85 As Label
    Friend WithEvents btnSelZ4DI2AI2DO As Button
    Friend WithEvents btnSelZE4DI2AI2DO As Button
    Friend WithEvents btnSelZE2AI As Button
    Friend WithEvents Label66 As Label
    Friend WithEvents gbAna2 As DratefenGroupBox
    Friend WithEvents cmbAna2Tipo As ComboBox
    Friend WithEvents numAna2scalaEngFine As NumericUpDown
    Friend WithEvents Label109 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents numAna2scalaFine As NumericUpDown
    Friend WithEvents numAna2scalaEngInizio As NumericUpDown
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents numAna2scalaInizio As NumericUpDown
    Friend WithEvents lblAna2ScalaFine As Label
    Friend WithEvents lblAna2ScalaInizio As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents lblTestAin2 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents lblTestAin1 As Label
    Friend WithEvents cmbDigTipo As ComboBox
    ''' <summary>
    ''' Each digital group box declared here holds one filter NumericUpDown.
    ''' </summary>
    Friend WithEvents gbDig4 As DratefenGroupBox
    Friend WithEvents numDig4filter As NumericUpDown
    Friend WithEvents Label123 As Label
    Friend WithEvents gbDig3 As DratefenGroupBox
    Friend WithEvents numDig3filter As NumericUpDown
    Friend WithEvents Label121 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents gbDig2 As DratefenGroupBox
    Friend WithEvents numDig2filter As NumericUpDown
    Friend WithEvents Label118 As Label

End Class
