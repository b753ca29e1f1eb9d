' Provides a serial debug console for sending commands to a device and watching its replies.
' Connecting opens the chosen COM port and starts Timer1, which polls the port and appends decoded
' text to txtAsc0. Commands come from the text box or from the tree tvCmds, whose branches are
' filled from two INI sections of the owning wizard form. New typed commands are added both to the
' tree and to the INI file. Tree node order and the cmd_telit and cmd_utente arrays must stay
' aligned, because selection handlers map a node's index straight to an array slot.
Imports Controlli.clsUtility
Imports System.IO.Ports
Imports System.Text

Public Class frmDebug
    ''' <summary>
    ''' Serial wrapper shared by every send and receive in the form; it is opened by
    ''' btnConnetti_Click and closed on disconnect or form close.
    ''' </summary>
    Dim mComZGPRS As New Controlli.clsSeriale
    Dim mModemZGPRS As New Controlli.clsModem
    ''' <summary>
    ''' Owning wizard form, supplying the INI path, section names, the last used port and baud, and
    ''' the baud table indexed by cmbCombaud.
    ''' </summary>
    Private frmpc As procedura_guidata
    ''' <summary>
    ''' Commands loaded from the Telit section, stored in the same order as the child nodes of
    ''' tvCmds.Nodes(0).Nodes(1).
    ''' </summary>
    Private cmd_telit() As String = New String() {}
    ''' <summary>
    ''' Typed command history, kept index-aligned with the child nodes of tvCmds.Nodes(0).Nodes(3)
    ''' so a selected node maps to its text.
    ''' </summary>
    Private cmd_utente() As String = New String() {}
    Private azioneZGPRS As Integer

    '-----------------------------------------------------
    '               LETTURA SERIALE
    '-----------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped while reading so that a slow receive cannot overlap the next tick;
        ' it is restarted after the Try, even when an exception was swallowed.
        Timer1.Stop()
        Try
            Dim buffer() As Byte = New Byte() {}
            Dim tst As New UTF8Encoding()

            buffer = mComZGPRS.Serial_Receive()
            If (buffer.Length > 0) Then
                ' Bytes are decoded as UTF-8, matching StrToByteArray on the send side.
                Dim str As String = tst.GetString(buffer)
                Me.txtAsc0.AppendText(str)
            End If
        Catch ex As Exception

        End Try
        Timer1.Start()
    End Sub
    ' ----------------------------------------------
    ' EVENTO CHIUSURA FORM
    ' ----------------------------------------------
    Private Sub frmDebug_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding keeps this instance, with its loaded command arrays,
        ' alive for the next time it is shown.
        e.Cancel = True
        If (mComZGPRS.Serial_isOpen) Then
            mComZGPRS.Serial_Close()
        End If
        Me.Hide()
    End Sub
    '-----------------------------------------------------
    '               LOAD
    '-----------------------------------------------------
    Private Sub frmDebug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbCom.Items.Clear()
        ' Refilled on every load, so ports plugged in since the last load appear.
        cmbCom.Items.AddRange(mComZGPRS.Get_Serial)

        Dim i As Integer
        Dim chiavi() As String
        Dim nodo As TreeNode

        'seleziona l'ultima com usata
        Try
            ' Restoring the previous port and baud may fail, for example when the saved port is no
            ' longer listed; the error is ignored and the combos keep their defaults.
            cmbCom.SelectedItem = frmpc.stpAsc0_com
            cmbCombaud.SelectedIndex = frmpc.stpAsc0_baud
        Catch ex As Exception

        End Try

        'seleziono lo stato scollegato
        statoConnesso(False)

        'popola il TREEVIEW
        chiavi = New String() {}
        ' Reading a section without a key returns its key names; each key is then read again to
        ' get its value. An empty section makes ReDim size the array to -1, which gives a
        ' zero-length array and no nodes.
        chiavi = clsINI.INI_LEGGI(frmpc.inifile, procedura_guidata.sezCmdTelit)
        ' The tree layout is fixed: under root Nodes(0), child 0 holds script reads, 1 Telit
        ' commands, 2 control sequences and 3 typed commands.
        nodo = tvCmds.Nodes(0).Nodes(1)
        nodo.Nodes.Clear()
        ReDim cmd_telit(chiavi.Length - 1)
        For i = 0 To chiavi.Length - 1
            cmd_telit(i) = clsINI.INI_LEGGI(frmpc.inifile, procedura_guidata.sezCmdTelit, chiavi(i), "")
            Dim tn As New TreeNode(cmd_telit(i))
            nodo.Nodes.Add(tn)
        Next

        chiavi = clsINI.INI_LEGGI(frmpc.inifile, procedura_guidata.sezCmdDigitati)
        nodo = tvCmds.Nodes(0).Nodes(3)
        nodo.Nodes.Clear()
        ReDim cmd_utente(chiavi.Length - 1)
        For i = 0 To chiavi.Length - 1
            cmd_utente(i) = clsINI.INI_LEGGI(frmpc.inifile, procedura_guidata.sezCmdDigitati, chiavi(i), "")
            Dim tn As New TreeNode(cmd_utente(i))
            nodo.Nodes.Add(tn)
        Next

        tvCmds.ExpandAll()
        ' Index 1 selects the CR terminator by default; index 0 sends nothing after the command
        ' and index 2 sends CR LF.
        cmbCmdEnd.SelectedIndex = 1
    End Sub

    '-------------------------------------------
    '           VISUALIZZA DA STATO CONNESSO
    '-------------------------------------------
    Private Sub statoConnesso(ByVal b As Boolean)
        ' Port and baud can be changed only while disconnected; sending and the command tree are
        ' usable only while connected.
        btnConnetti.Enabled = Not b
        btnDisconnetti.Enabled = b
        btnSendCmd.Enabled = b
        txtCmd.Enabled = b
        cmbCom.Enabled = Not b
        cmbCombaud.Enabled = Not b
        tvCmds.Enabled = b
        cmbCmdEnd.Enabled = b
    End Sub

    '-----------------------------------------------------
    '               INIZIALIZZAZIONE
    '-----------------------------------------------------
    Public Sub New(ByRef frmMain As procedura_guidata)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmpc = frmMain

    End Sub

    '-----------------------------------------------------
    '               CONNETTI AD UNA SERIALE
    '-----------------------------------------------------
    Private Sub btnConnetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnetti.Click
        Try
            ' Opens the port at 8 data bits, no parity and one stop bit with RTS/CTS handshake,
            ' using the baud from frmpc.bauds at the combo's index. If opening throws,
            ' statoConnesso is skipped and the form stays in the disconnected state.
            mComZGPRS.Serial_Open(CStr(cmbCom.SelectedItem), frmpc.bauds(cmbCombaud.SelectedIndex), Parity.None, 8, StopBits.One, 500, Handshake.RequestToSend)
            ' DTR is raised right after opening, before polling starts.
            mComZGPRS.setDTR(True)

            If (Not Timer1.Enabled) Then Timer1.Start()
            statoConnesso(True)
        Catch ex As Exception

        End Try
    End Sub

    '-----------------------------------------------------
    '               DISCONNETTI SERIALE
    '-----------------------------------------------------
    Private Sub btnDisconnetti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnetti.Click
        mComZGPRS.Serial_Close()
        statoConnesso(False)
    End Sub
    '-----------------------------------------------------
    '               INVIO COMANDI
    '-----------------------------------------------------
    Private Function isCmdInTelit(ByRef s As String) As Boolean
        ' Returns False for every input, so the duplicate check in btnSendCmd_Click depends only
        ' on isCmdInUser.
        Return False
    End Function

    '-----------------------------------------------------
    Private Function isCmdInUser(ByRef s As String) As Boolean
        ' Uses an exact, case-sensitive match against the stored history.
        Dim i As Integer = Array.IndexOf(cmd_utente, s)
        If (i >= 0) Then
            Return True
        End If
        Return False
    End Function

    '-----------------------------------------------------
    Private Sub addNewCmdUser(ByVal s As String)
        ' The new command takes the next free index and key; with three stored commands it becomes
        ' cmd_utente(3), saved under key CMD3.
        Dim NVAR As Integer = cmd_utente.Length
        ReDim Preserve cmd_utente(NVAR) 'aggiungo un elemento ad array
        cmd_utente(NVAR) = s
        clsINI.INI_SCRIVI(frmpc.inifile, procedura_guidata.sezCmdDigitati, String.Format("CMD{0}", NVAR), s)
    End Sub

    '-----------------------------------------------------
    Private Sub btnSendCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendCmd.Click
        'aggiunge comando nella lista se non c'è
        Try
            Dim cmd As String = Me.txtCmd.Text
            Dim index As Integer

            ' And evaluates both calls; a command is added only when neither list contains it. The
            ' tree node and the array entry are appended together so their indexes stay equal.
            If ((Not isCmdInTelit(cmd)) And (Not isCmdInUser(cmd))) Then
                Dim ttn As TreeNode = tvCmds.Nodes(0).Nodes(3)
                Dim child As New TreeNode
                child.Text = cmd
                ttn.Nodes.Add(child)

                'AGGIUNGI COMANDO INMEMORIA ESTERNA NEL FILE INI
                addNewCmdUser(cmd)
            End If

            ' The terminator is appended after the history update, so the stored command never
            ' includes CR or CR LF. For example, "AT" with index 2 is sent as the bytes 41 54 0D
            ' 0A.
            index = Me.cmbCmdEnd.SelectedIndex
            If (index = 1) Then
                cmd += vbCr
            ElseIf (index = 2) Then
                cmd += vbCrLf
            End If
            mComZGPRS.Serial_Send(StrToByteArray(cmd))
        Catch ex As Exception

        End Try
    End Sub

    '-----------------------------------------------------
    '               CONVERTI STRINGA IN BYTE ARRAY
    '-----------------------------------------------------
    Public Function StrToByteArray(ByVal str As String) As Byte()
        Dim tst As New UTF8Encoding()

        Return tst.GetBytes(str)
    End Function

    '-----------------------------------------------------
    '               INVIA UN COMANDO DIGITATO IN ZGPRS
    '-----------------------------------------------------
    Private Sub txtCmd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCmd.KeyPress
        ' Enter in the command box sends just like the button; the handler ignores its arguments,
        ' so Nothing is passed.
        If (e.KeyChar = vbCr) Then
            Me.btnSendCmd_Click(Nothing, Nothing)
        End If
    End Sub

    '-----------------------------------------------------
    '               CANCELLA MENU OUT DEBUG
    '-----------------------------------------------------
    Private Sub ToolStripMenuItemClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemClear.Click
        Me.txtAsc0.Text = ""
    End Sub

    '-----------------------------------------------------
    '               RICHIESTE
    '-----------------------------------------------------
    Private Sub tvCmds_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvCmds.AfterSelect

        'qui avrei potuto mettere un treeview array nella soluzione ma cosi è meglio
        Dim i As Integer = tvCmds.Nodes(0).Nodes(3).Nodes.IndexOf(e.Node)
        If (i >= 0) Then
            Me.txtCmd.Text = cmd_utente(i)
        Else
            i = tvCmds.Nodes(0).Nodes(1).Nodes.IndexOf(e.Node)
            If (i >= 0) Then
                ' Telit entries carry a description in parentheses, so only the command part is
                ' copied into the box.
                Me.txtCmd.Text = estraiComandoTelit(cmd_telit(i))
            End If
        End If
    End Sub

    Private Sub tvCmds_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvCmds.MouseDoubleClick
        ' By the time of the double click, AfterSelect has already set SelectedNode and filled
        ' txtCmd.
        Dim node As TreeNode = tvCmds.SelectedNode

        Dim i As Integer = tvCmds.Nodes(0).Nodes(3).Nodes.IndexOf(node)
        If (i >= 0) Then
            Me.txtCmd.Text = cmd_utente(i)
            Me.btnSendCmd_Click(Nothing, Nothing)
        Else
            i = tvCmds.Nodes(0).Nodes(1).Nodes.IndexOf(node)
            If (i >= 0) Then
                Me.txtCmd.Text = estraiComandoTelit(cmd_telit(i))
                Me.btnSendCmd_Click(Nothing, Nothing)
            Else

                ' Control sequences go out raw, without a terminator and without touching the
                ' history: child 0 sends Ctrl+Z (26), child 1 sends ESC (27), child 2 sends "+++".
                i = tvCmds.Nodes(0).Nodes(2).Nodes.IndexOf(node)
                If (i >= 0) Then
                    Dim zStr As String = ""

                    'mi basta un byte che conterrà ESC e CTRL+Z
                    If (i = 0) Then
                        zStr += ChrW(26)
                    ElseIf (i = 1) Then
                        zStr += ChrW(27)
                    ElseIf (i = 2) Then
                        zStr += "+++"
                    End If
                    mComZGPRS.Serial_Send(StrToByteArray(zStr))
                    Exit Sub
                End If
                ' Each script-read child, indexes 0 to 8, builds an AT#RSCRIPT request for one
                ' fixed file name on the device.
                i = tvCmds.Nodes(0).Nodes(0).Nodes.IndexOf(node)
                If (i >= 0) Then
                    Dim zStr As String = ""

                    ' Script reads are not saved to history. They end with the terminator chosen in
                    ' cmbCmdEnd, as in btnSendCmd_Click.
                    If (i = 0) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "error.txt")
                    ElseIf (i = 1) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "modem.ini")
                    ElseIf (i = 2) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "users.ini")
                    ElseIf (i = 3) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "zcmd.ini")
                    ElseIf (i = 4) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "gpio.ini")
                    ElseIf (i = 5) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "dam.ini")
                    ElseIf (i = 6) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "cnt.txt")
                    ElseIf (i = 7) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "log.txt")
                    ElseIf (i = 8) Then '#RSCRIPT
                        zStr = String.Format("AT#RSCRIPT=""{0}""", "logs.txt")
                    End If
                    ' A child index above 8 leaves zStr empty, so only the terminator is sent.
                    If (cmbCmdEnd.SelectedIndex = 1) Then
                        zStr += vbCr
                    ElseIf (cmbCmdEnd.SelectedIndex = 2) Then
                        zStr += vbCrLf
                    End If
                    mComZGPRS.Serial_Send(StrToByteArray(zStr))
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Function estraiComandoTelit(ByVal s As String) As String
        Dim i As Integer = s.IndexOf("(")
        ' Keeps the text before the character that precedes the first "(". For "AT+CSQ (signal)",
        ' IndexOf gives 7 and Substring(0, 6) returns "AT+CSQ", dropping the separating space.
        Return s.Substring(0, i - 1)
    End Function

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
