<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebug
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata using Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDebug))
        Me.txtAsc0 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnConnetti = New System.Windows.Forms.Button()
        Me.btnDisconnetti = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCmd = New System.Windows.Forms.TextBox()
        Me.tvCmds = New System.Windows.Forms.TreeView()
        Me.btnSendCmd = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbCombaud = New System.Windows.Forms.ComboBox()
        Me.cmbCom = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCmdEnd = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAsc0
        '
        Me.txtAsc0.BackColor = System.Drawing.Color.White
        Me.txtAsc0.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtAsc0.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtAsc0, "txtAsc0")
        Me.txtAsc0.Name = "txtAsc0"
        Me.txtAsc0.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.LightGray
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemClear})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'ToolStripMenuItemClear
        '
        Me.ToolStripMenuItemClear.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripMenuItemClear.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemClear.Name = "ToolStripMenuItemClear"
        resources.ApplyResources(Me.ToolStripMenuItemClear, "ToolStripMenuItemClear")
        '
        'Timer1
        '
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'btnConnetti
        '
        Me.btnConnetti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnConnetti.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnConnetti, "btnConnetti")
        Me.btnConnetti.Image = My.Resources.Resources.ok_trasp
        Me.btnConnetti.Name = "btnConnetti"
        Me.btnConnetti.UseVisualStyleBackColor = False
        '
        'btnDisconnetti
        '
        Me.btnDisconnetti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnDisconnetti.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnDisconnetti, "btnDisconnetti")
        Me.btnDisconnetti.Image = My.Resources.Resources.annulla_trasp
        Me.btnDisconnetti.Name = "btnDisconnetti"
        Me.btnDisconnetti.UseVisualStyleBackColor = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'txtCmd
        '
        Me.txtCmd.BackColor = System.Drawing.Color.LightSalmon
        resources.ApplyResources(Me.txtCmd, "txtCmd")
        Me.txtCmd.ForeColor = System.Drawing.Color.Black
        Me.txtCmd.Name = "txtCmd"
        '
        'tvCmds
        '
        Me.tvCmds.BackColor = System.Drawing.Color.White
        Me.tvCmds.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tvCmds, "tvCmds")
        Me.tvCmds.Name = "tvCmds"
        Me.tvCmds.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Z-GPRS", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Read file", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("error.txt"), New System.Windows.Forms.TreeNode("modem.ini"), New System.Windows.Forms.TreeNode("users.ini"), New System.Windows.Forms.TreeNode("zcmd.ini"), New System.Windows.Forms.TreeNode("gpio.ini"), New System.Windows.Forms.TreeNode("dam.ini"), New System.Windows.Forms.TreeNode("cnt.txt"), New System.Windows.Forms.TreeNode("log.txt"), New System.Windows.Forms.TreeNode("logs.txt")}), New System.Windows.Forms.TreeNode("Telit commands"), New System.Windows.Forms.TreeNode("Keys", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Ctrl-Z"), New System.Windows.Forms.TreeNode("ESC"), New System.Windows.Forms.TreeNode("+++")}), New System.Windows.Forms.TreeNode("Typed commands")})})
        '
        'btnSendCmd
        '
        Me.btnSendCmd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSendCmd.BackgroundImage = My.Resources.Resources.indietro3_trasp_ok
        resources.ApplyResources(Me.btnSendCmd, "btnSendCmd")
        Me.btnSendCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendCmd.Name = "btnSendCmd"
        Me.btnSendCmd.UseVisualStyleBackColor = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'cmbCombaud
        '
        Me.cmbCombaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbCombaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCombaud, "cmbCombaud")
        Me.cmbCombaud.ForeColor = System.Drawing.Color.Black
        Me.cmbCombaud.FormattingEnabled = True
        Me.cmbCombaud.Items.AddRange(New Object() {resources.GetString("cmbCombaud.Items"), resources.GetString("cmbCombaud.Items1"), resources.GetString("cmbCombaud.Items2"), resources.GetString("cmbCombaud.Items3"), resources.GetString("cmbCombaud.Items4"), resources.GetString("cmbCombaud.Items5"), resources.GetString("cmbCombaud.Items6"), resources.GetString("cmbCombaud.Items7"), resources.GetString("cmbCombaud.Items8")})
        Me.cmbCombaud.Name = "cmbCombaud"
        '
        'cmbCom
        '
        Me.cmbCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCom, "cmbCom")
        Me.cmbCom.ForeColor = System.Drawing.Color.Black
        Me.cmbCom.FormattingEnabled = True
        Me.cmbCom.Name = "cmbCom"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'cmbCmdEnd
        '
        Me.cmbCmdEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCmdEnd.FormattingEnabled = True
        Me.cmbCmdEnd.Items.AddRange(New Object() {resources.GetString("cmbCmdEnd.Items"), resources.GetString("cmbCmdEnd.Items1"), resources.GetString("cmbCmdEnd.Items2")})
        resources.ApplyResources(Me.cmbCmdEnd, "cmbCmdEnd")
        Me.cmbCmdEnd.Name = "cmbCmdEnd"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'frmDebug
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbCmdEnd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbCombaud)
        Me.Controls.Add(Me.cmbCom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSendCmd)
        Me.Controls.Add(Me.tvCmds)
        Me.Controls.Add(Me.txtCmd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDisconnetti)
        Me.Controls.Add(Me.btnConnetti)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.txtAsc0)
        Me.MaximizeBox = False
        Me.Name = "frmDebug"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAsc0 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnConnetti As System.Windows.Forms.Button
    Friend WithEvents btnDisconnetti As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCmd As System.Windows.Forms.TextBox
    Friend WithEvents tvCmds As System.Windows.Forms.TreeView
    Friend WithEvents btnSendCmd As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCombaud As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCmdEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemClear As System.Windows.Forms.ToolStripMenuItem
End Class
