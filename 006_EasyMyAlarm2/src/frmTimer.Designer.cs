// Layout di frmTimer, condiviso con 007 (Easy AlriVan, che lo compila con EASY_ALRIVAN: i suoi campi,
// components e Dispose stanno in 007_EasyAlriVan/src/frmTimer.cs e frmTimer_eventi.cs).
#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    partial class frmTimer
    {
#if !EASY_ALRIVAN
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
#endif

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmTimer));
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle4 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle5 = new System.Windows.Forms.DataGridViewCellStyle();
            this.Tab = new System.Windows.Forms.TabControl();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.label41 = new System.Windows.Forms.Label();
            this.label40 = new System.Windows.Forms.Label();
            this.btnCancel = new System.Windows.Forms.Button();
            this.groupBoxTimer2 = new System.Windows.Forms.GroupBox();
            this.textGruppo2Act3 = new System.Windows.Forms.TextBox();
            this.textGruppo2Act2 = new System.Windows.Forms.TextBox();
            this.textGruppo2Act1 = new System.Windows.Forms.TextBox();
            this.label22 = new System.Windows.Forms.Label();
            this.numericUpDownSlotTime = new System.Windows.Forms.NumericUpDown();
            this.label46 = new System.Windows.Forms.Label();
            this.label45 = new System.Windows.Forms.Label();
            this.btnOK = new System.Windows.Forms.Button();
            this.label47 = new System.Windows.Forms.Label();
            this.GroupBoxTimer1 = new System.Windows.Forms.GroupBox();
            this.label23 = new System.Windows.Forms.Label();
            this.textGruppo1Act3 = new System.Windows.Forms.TextBox();
            this.GroupBoxTimerGiornaliero = new System.Windows.Forms.GroupBox();
            this.NumericUpDownMinutiTimerGiornaliero = new System.Windows.Forms.NumericUpDown();
            this.NumericUpDownOreTimerGiornaliero = new System.Windows.Forms.NumericUpDown();
            this.label56 = new System.Windows.Forms.Label();
            this.label44 = new System.Windows.Forms.Label();
            this.ComboBoxTipoTimer = new System.Windows.Forms.ComboBox();
            this.textGruppo1Act2 = new System.Windows.Forms.TextBox();
            this.Label385 = new System.Windows.Forms.Label();
            this.textGruppo1Act1 = new System.Windows.Forms.TextBox();
            this.GroupBoxTimerSettimanale = new System.Windows.Forms.GroupBox();
            this.NumericUpDownMinutiTimerSettimanale = new System.Windows.Forms.NumericUpDown();
            this.NumericUpDownOreTimerSettimanale = new System.Windows.Forms.NumericUpDown();
            this.Label387 = new System.Windows.Forms.Label();
            this.Label388 = new System.Windows.Forms.Label();
            this.CheckBoxLunTimer = new System.Windows.Forms.CheckBox();
            this.CheckBoxDomTimer = new System.Windows.Forms.CheckBox();
            this.Label370 = new System.Windows.Forms.Label();
            this.CheckBoxSabTimer = new System.Windows.Forms.CheckBox();
            this.Label371 = new System.Windows.Forms.Label();
            this.CheckBoxVenTimer = new System.Windows.Forms.CheckBox();
            this.Label373 = new System.Windows.Forms.Label();
            this.CheckBoxGioTimer = new System.Windows.Forms.CheckBox();
            this.Label381 = new System.Windows.Forms.Label();
            this.CheckBoxMerTimer = new System.Windows.Forms.CheckBox();
            this.Label379 = new System.Windows.Forms.Label();
            this.CheckBoxMarTimer = new System.Windows.Forms.CheckBox();
            this.Label378 = new System.Windows.Forms.Label();
            this.Label377 = new System.Windows.Forms.Label();
            this.Label350 = new System.Windows.Forms.Label();
            this.GroupBoxTimerMensile = new System.Windows.Forms.GroupBox();
            this.label59 = new System.Windows.Forms.Label();
            this.label50 = new System.Windows.Forms.Label();
            this.NumericUpDownMinutiTimerMensile = new System.Windows.Forms.NumericUpDown();
            this.NumericUpDownOreTimerMensile = new System.Windows.Forms.NumericUpDown();
            this.Label351 = new System.Windows.Forms.Label();
            this.NumericUpDownGiornoTimerMensile = new System.Windows.Forms.NumericUpDown();
            this.Label391 = new System.Windows.Forms.Label();
            this.GroupBoxTimerMinuti = new System.Windows.Forms.GroupBox();
            this.NumericUpDownTimerMinuti = new System.Windows.Forms.NumericUpDown();
            this.label48 = new System.Windows.Forms.Label();
            this.label49 = new System.Windows.Forms.Label();
            this.tabPage4 = new System.Windows.Forms.TabPage();
            this.groupBox7 = new System.Windows.Forms.GroupBox();
            this.groupBox6 = new System.Windows.Forms.GroupBox();
            this.textBoxOff1 = new System.Windows.Forms.TextBox();
            this.textBoxOff3 = new System.Windows.Forms.TextBox();
            this.textBoxOff2 = new System.Windows.Forms.TextBox();
            this.label64 = new System.Windows.Forms.Label();
            this.numericUpDownOreOFF = new System.Windows.Forms.NumericUpDown();
            this.numericUpDownMinutiOFF = new System.Windows.Forms.NumericUpDown();
            this.label65 = new System.Windows.Forms.Label();
            this.groupBox5 = new System.Windows.Forms.GroupBox();
            this.textBoxOn1 = new System.Windows.Forms.TextBox();
            this.textBoxOn3 = new System.Windows.Forms.TextBox();
            this.textBoxOn2 = new System.Windows.Forms.TextBox();
            this.label60 = new System.Windows.Forms.Label();
            this.numericUpDownOreON = new System.Windows.Forms.NumericUpDown();
            this.label61 = new System.Windows.Forms.Label();
            this.numericUpDownMinutiON = new System.Windows.Forms.NumericUpDown();
            this.label62 = new System.Windows.Forms.Label();
            this.comboBoxGiornoVariabile = new System.Windows.Forms.ComboBox();
            this.label57 = new System.Windows.Forms.Label();
            this.label58 = new System.Windows.Forms.Label();
            this.button7 = new System.Windows.Forms.Button();
            this.button8 = new System.Windows.Forms.Button();
            this.label43 = new System.Windows.Forms.Label();
            this.label42 = new System.Windows.Forms.Label();
            this.buttonAddTimerVar = new System.Windows.Forms.Button();
            this.dataGridViewAzioniTimerVar = new System.Windows.Forms.DataGridView();
            this.giorno = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.orario = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.gruppo = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.buttonRemoveTimerVar = new System.Windows.Forms.Button();
            this.label63 = new System.Windows.Forms.Label();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.groupBox4 = new System.Windows.Forms.GroupBox();
            this.label15 = new System.Windows.Forms.Label();
            this.label16 = new System.Windows.Forms.Label();
            this.label17 = new System.Windows.Forms.Label();
            this.label18 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.comboBoxAzione1OtherTime = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione1Other = new System.Windows.Forms.ComboBox();
            this.comboBoxAzione1Out2Time = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione1Out2 = new System.Windows.Forms.ComboBox();
            this.comboBoxAzione1Out1Time = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione1Out1 = new System.Windows.Forms.ComboBox();
            this.label21 = new System.Windows.Forms.Label();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.label12 = new System.Windows.Forms.Label();
            this.label13 = new System.Windows.Forms.Label();
            this.comboBoxAzione2OtherTime = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione2Other = new System.Windows.Forms.ComboBox();
            this.comboBoxAzione2Out2Time = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione2Out2 = new System.Windows.Forms.ComboBox();
            this.comboBoxAzione2Out1Time = new System.Windows.Forms.NumericUpDown();
            this.comboBoxAzione2Out1 = new System.Windows.Forms.ComboBox();
            this.label14 = new System.Windows.Forms.Label();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.NumUpDownStopSecond = new System.Windows.Forms.NumericUpDown();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.NumUpDownStopMinute = new System.Windows.Forms.NumericUpDown();
            this.label6 = new System.Windows.Forms.Label();
            this.NumUpDownStopHour = new System.Windows.Forms.NumericUpDown();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.NumUpDownStopDay = new System.Windows.Forms.NumericUpDown();
            this.label9 = new System.Windows.Forms.Label();
            this.NumUpDownStopMonth = new System.Windows.Forms.NumericUpDown();
            this.NumUpDownStopYear = new System.Windows.Forms.NumericUpDown();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.NumUpDownStartSecond = new System.Windows.Forms.NumericUpDown();
            this.Label362 = new System.Windows.Forms.Label();
            this.Label355 = new System.Windows.Forms.Label();
            this.NumUpDownStartMinute = new System.Windows.Forms.NumericUpDown();
            this.Label357 = new System.Windows.Forms.Label();
            this.NumUpDownStartHour = new System.Windows.Forms.NumericUpDown();
            this.Label358 = new System.Windows.Forms.Label();
            this.Label360 = new System.Windows.Forms.Label();
            this.NumUpDownStartDay = new System.Windows.Forms.NumericUpDown();
            this.Label361 = new System.Windows.Forms.Label();
            this.NumUpDownStartMonth = new System.Windows.Forms.NumericUpDown();
            this.NumUpDownStartYear = new System.Windows.Forms.NumericUpDown();
            this.comboBoxTipologiaTimer = new System.Windows.Forms.ComboBox();
            this.label1 = new System.Windows.Forms.Label();
            this.Label366 = new System.Windows.Forms.Label();
            this.menuStrip1 = new System.Windows.Forms.MenuStrip();
            this.btnAvanti = new System.Windows.Forms.Button();
            this.btnIndietro = new System.Windows.Forms.Button();
            this.Label39 = new System.Windows.Forms.Label();
            this.Label38 = new System.Windows.Forms.Label();
            this.Tab.SuspendLayout();
            this.tabPage2.SuspendLayout();
            this.groupBoxTimer2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSlotTime)).BeginInit();
            this.GroupBoxTimer1.SuspendLayout();
            this.GroupBoxTimerGiornaliero.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerGiornaliero)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerGiornaliero)).BeginInit();
            this.GroupBoxTimerSettimanale.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerSettimanale)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerSettimanale)).BeginInit();
            this.GroupBoxTimerMensile.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerMensile)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerMensile)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownGiornoTimerMensile)).BeginInit();
            this.GroupBoxTimerMinuti.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownTimerMinuti)).BeginInit();
            this.tabPage4.SuspendLayout();
            this.groupBox7.SuspendLayout();
            this.groupBox6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreOFF)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiOFF)).BeginInit();
            this.groupBox5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreON)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiON)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewAzioniTimerVar)).BeginInit();
            this.tabPage1.SuspendLayout();
            this.groupBox4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1OtherTime)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1Out2Time)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1Out1Time)).BeginInit();
            this.groupBox3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2OtherTime)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2Out2Time)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2Out1Time)).BeginInit();
            this.groupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopSecond)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopMinute)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopHour)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopDay)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopMonth)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopYear)).BeginInit();
            this.groupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartSecond)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartMinute)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartHour)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartDay)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartMonth)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartYear)).BeginInit();
            this.SuspendLayout();
            // 
            // Tab
            // 
            this.Tab.Controls.Add(this.tabPage1);
            this.Tab.Controls.Add(this.tabPage2);
            this.Tab.Controls.Add(this.tabPage4);
            resources.ApplyResources(this.Tab, "Tab");
            this.Tab.Name = "Tab";
            this.Tab.SelectedIndex = 0;
            // 
            // tabPage2
            // 
            this.tabPage2.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage2.Controls.Add(this.label41);
            this.tabPage2.Controls.Add(this.label40);
            this.tabPage2.Controls.Add(this.btnCancel);
            this.tabPage2.Controls.Add(this.groupBoxTimer2);
            this.tabPage2.Controls.Add(this.btnOK);
            this.tabPage2.Controls.Add(this.label47);
            this.tabPage2.Controls.Add(this.GroupBoxTimer1);
            resources.ApplyResources(this.tabPage2, "tabPage2");
            this.tabPage2.Name = "tabPage2";
            // 
            // label41
            // 
            resources.ApplyResources(this.label41, "label41");
            this.label41.ForeColor = System.Drawing.Color.White;
            this.label41.Name = "label41";
            // 
            // label40
            // 
            resources.ApplyResources(this.label40, "label40");
            this.label40.ForeColor = System.Drawing.Color.White;
            this.label40.Name = "label40";
            // 
            // btnCancel
            // 
            this.btnCancel.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnCancel.BackgroundImage = Properties.Resources.annulla;
            resources.ApplyResources(this.btnCancel, "btnCancel");
            this.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.UseVisualStyleBackColor = false;
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // groupBoxTimer2
            // 
            this.groupBoxTimer2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTimer2.Controls.Add(this.textGruppo2Act3);
            this.groupBoxTimer2.Controls.Add(this.textGruppo2Act2);
            this.groupBoxTimer2.Controls.Add(this.textGruppo2Act1);
            this.groupBoxTimer2.Controls.Add(this.label22);
            this.groupBoxTimer2.Controls.Add(this.numericUpDownSlotTime);
            this.groupBoxTimer2.Controls.Add(this.label46);
            this.groupBoxTimer2.Controls.Add(this.label45);
            resources.ApplyResources(this.groupBoxTimer2, "groupBoxTimer2");
            this.groupBoxTimer2.ForeColor = System.Drawing.Color.White;
            this.groupBoxTimer2.Name = "groupBoxTimer2";
            this.groupBoxTimer2.TabStop = false;
            // 
            // textGruppo2Act3
            // 
            this.textGruppo2Act3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo2Act3, "textGruppo2Act3");
            this.textGruppo2Act3.Name = "textGruppo2Act3";
            this.textGruppo2Act3.ReadOnly = true;
            // 
            // textGruppo2Act2
            // 
            this.textGruppo2Act2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo2Act2, "textGruppo2Act2");
            this.textGruppo2Act2.Name = "textGruppo2Act2";
            this.textGruppo2Act2.ReadOnly = true;
            // 
            // textGruppo2Act1
            // 
            this.textGruppo2Act1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo2Act1, "textGruppo2Act1");
            this.textGruppo2Act1.Name = "textGruppo2Act1";
            this.textGruppo2Act1.ReadOnly = true;
            // 
            // label22
            // 
            resources.ApplyResources(this.label22, "label22");
            this.label22.ForeColor = System.Drawing.Color.White;
            this.label22.Name = "label22";
            // 
            // numericUpDownSlotTime
            // 
            this.numericUpDownSlotTime.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownSlotTime, "numericUpDownSlotTime");
            this.numericUpDownSlotTime.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownSlotTime.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.numericUpDownSlotTime.Name = "numericUpDownSlotTime";
            this.numericUpDownSlotTime.Value = new decimal(new int[] { 60, 0, 0, 0 });
            this.numericUpDownSlotTime.ValueChanged += new System.EventHandler(this.numericUpDownSlotTime_ValueChanged);
            this.numericUpDownSlotTime.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // label46
            // 
            resources.ApplyResources(this.label46, "label46");
            this.label46.ForeColor = System.Drawing.Color.White;
            this.label46.Name = "label46";
            // 
            // label45
            // 
            resources.ApplyResources(this.label45, "label45");
            this.label45.ForeColor = System.Drawing.Color.White;
            this.label45.Name = "label45";
            // 
            // btnOK
            // 
            this.btnOK.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnOK.BackgroundImage = Properties.Resources.ok;
            resources.ApplyResources(this.btnOK, "btnOK");
            this.btnOK.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnOK.Name = "btnOK";
            this.btnOK.UseVisualStyleBackColor = false;
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // label47
            // 
            resources.ApplyResources(this.label47, "label47");
            this.label47.ForeColor = System.Drawing.Color.White;
            this.label47.Name = "label47";
            // 
            // GroupBoxTimer1
            // 
            this.GroupBoxTimer1.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimer1.Controls.Add(this.label23);
            this.GroupBoxTimer1.Controls.Add(this.textGruppo1Act3);
            this.GroupBoxTimer1.Controls.Add(this.GroupBoxTimerGiornaliero);
            this.GroupBoxTimer1.Controls.Add(this.ComboBoxTipoTimer);
            this.GroupBoxTimer1.Controls.Add(this.textGruppo1Act2);
            this.GroupBoxTimer1.Controls.Add(this.Label385);
            this.GroupBoxTimer1.Controls.Add(this.textGruppo1Act1);
            this.GroupBoxTimer1.Controls.Add(this.GroupBoxTimerSettimanale);
            this.GroupBoxTimer1.Controls.Add(this.GroupBoxTimerMensile);
            this.GroupBoxTimer1.Controls.Add(this.GroupBoxTimerMinuti);
            resources.ApplyResources(this.GroupBoxTimer1, "GroupBoxTimer1");
            this.GroupBoxTimer1.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimer1.Name = "GroupBoxTimer1";
            this.GroupBoxTimer1.TabStop = false;
            // 
            // label23
            // 
            resources.ApplyResources(this.label23, "label23");
            this.label23.ForeColor = System.Drawing.Color.White;
            this.label23.Name = "label23";
            // 
            // textGruppo1Act3
            // 
            this.textGruppo1Act3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo1Act3, "textGruppo1Act3");
            this.textGruppo1Act3.Name = "textGruppo1Act3";
            this.textGruppo1Act3.ReadOnly = true;
            // 
            // GroupBoxTimerGiornaliero
            // 
            this.GroupBoxTimerGiornaliero.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerGiornaliero.Controls.Add(this.NumericUpDownMinutiTimerGiornaliero);
            this.GroupBoxTimerGiornaliero.Controls.Add(this.NumericUpDownOreTimerGiornaliero);
            this.GroupBoxTimerGiornaliero.Controls.Add(this.label56);
            this.GroupBoxTimerGiornaliero.Controls.Add(this.label44);
            resources.ApplyResources(this.GroupBoxTimerGiornaliero, "GroupBoxTimerGiornaliero");
            this.GroupBoxTimerGiornaliero.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerGiornaliero.Name = "GroupBoxTimerGiornaliero";
            this.GroupBoxTimerGiornaliero.TabStop = false;
            // 
            // NumericUpDownMinutiTimerGiornaliero
            // 
            this.NumericUpDownMinutiTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownMinutiTimerGiornaliero, "NumericUpDownMinutiTimerGiornaliero");
            this.NumericUpDownMinutiTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownMinutiTimerGiornaliero.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumericUpDownMinutiTimerGiornaliero.Name = "NumericUpDownMinutiTimerGiornaliero";
            this.NumericUpDownMinutiTimerGiornaliero.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // NumericUpDownOreTimerGiornaliero
            // 
            this.NumericUpDownOreTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownOreTimerGiornaliero, "NumericUpDownOreTimerGiornaliero");
            this.NumericUpDownOreTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownOreTimerGiornaliero.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.NumericUpDownOreTimerGiornaliero.Name = "NumericUpDownOreTimerGiornaliero";
            this.NumericUpDownOreTimerGiornaliero.Value = new decimal(new int[] { 12, 0, 0, 0 });
            this.NumericUpDownOreTimerGiornaliero.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // label56
            // 
            resources.ApplyResources(this.label56, "label56");
            this.label56.ForeColor = System.Drawing.Color.White;
            this.label56.Name = "label56";
            // 
            // label44
            // 
            resources.ApplyResources(this.label44, "label44");
            this.label44.ForeColor = System.Drawing.Color.White;
            this.label44.Name = "label44";
            // 
            // ComboBoxTipoTimer
            // 
            this.ComboBoxTipoTimer.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxTipoTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxTipoTimer, "ComboBoxTipoTimer");
            this.ComboBoxTipoTimer.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxTipoTimer.FormattingEnabled = true;
            this.ComboBoxTipoTimer.Items.AddRange(new object[] {
            resources.GetString("ComboBoxTipoTimer.Items"),
            resources.GetString("ComboBoxTipoTimer.Items1"),
            resources.GetString("ComboBoxTipoTimer.Items2"),
            resources.GetString("ComboBoxTipoTimer.Items3")});
            this.ComboBoxTipoTimer.Name = "ComboBoxTipoTimer";
            this.ComboBoxTipoTimer.SelectedIndexChanged += new System.EventHandler(this.ComboBoxTipoTimer_SelectedIndexChanged);
            // 
            // textGruppo1Act2
            // 
            this.textGruppo1Act2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo1Act2, "textGruppo1Act2");
            this.textGruppo1Act2.Name = "textGruppo1Act2";
            this.textGruppo1Act2.ReadOnly = true;
            // 
            // Label385
            // 
            resources.ApplyResources(this.Label385, "Label385");
            this.Label385.ForeColor = System.Drawing.Color.White;
            this.Label385.Name = "Label385";
            // 
            // textGruppo1Act1
            // 
            this.textGruppo1Act1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textGruppo1Act1, "textGruppo1Act1");
            this.textGruppo1Act1.Name = "textGruppo1Act1";
            this.textGruppo1Act1.ReadOnly = true;
            // 
            // GroupBoxTimerSettimanale
            // 
            this.GroupBoxTimerSettimanale.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownMinutiTimerSettimanale);
            this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownOreTimerSettimanale);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label387);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label388);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxLunTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxDomTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label370);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxSabTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label371);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxVenTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label373);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxGioTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label381);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxMerTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label379);
            this.GroupBoxTimerSettimanale.Controls.Add(this.CheckBoxMarTimer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label378);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label377);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label350);
            resources.ApplyResources(this.GroupBoxTimerSettimanale, "GroupBoxTimerSettimanale");
            this.GroupBoxTimerSettimanale.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerSettimanale.Name = "GroupBoxTimerSettimanale";
            this.GroupBoxTimerSettimanale.TabStop = false;
            // 
            // NumericUpDownMinutiTimerSettimanale
            // 
            this.NumericUpDownMinutiTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownMinutiTimerSettimanale, "NumericUpDownMinutiTimerSettimanale");
            this.NumericUpDownMinutiTimerSettimanale.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownMinutiTimerSettimanale.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumericUpDownMinutiTimerSettimanale.Name = "NumericUpDownMinutiTimerSettimanale";
            this.NumericUpDownMinutiTimerSettimanale.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // NumericUpDownOreTimerSettimanale
            // 
            this.NumericUpDownOreTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownOreTimerSettimanale, "NumericUpDownOreTimerSettimanale");
            this.NumericUpDownOreTimerSettimanale.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownOreTimerSettimanale.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.NumericUpDownOreTimerSettimanale.Name = "NumericUpDownOreTimerSettimanale";
            this.NumericUpDownOreTimerSettimanale.Value = new decimal(new int[] { 12, 0, 0, 0 });
            this.NumericUpDownOreTimerSettimanale.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // Label387
            // 
            resources.ApplyResources(this.Label387, "Label387");
            this.Label387.ForeColor = System.Drawing.Color.White;
            this.Label387.Name = "Label387";
            // 
            // Label388
            // 
            resources.ApplyResources(this.Label388, "Label388");
            this.Label388.ForeColor = System.Drawing.Color.White;
            this.Label388.Name = "Label388";
            // 
            // CheckBoxLunTimer
            // 
            resources.ApplyResources(this.CheckBoxLunTimer, "CheckBoxLunTimer");
            this.CheckBoxLunTimer.Name = "CheckBoxLunTimer";
            this.CheckBoxLunTimer.UseVisualStyleBackColor = true;
            // 
            // CheckBoxDomTimer
            // 
            resources.ApplyResources(this.CheckBoxDomTimer, "CheckBoxDomTimer");
            this.CheckBoxDomTimer.Name = "CheckBoxDomTimer";
            this.CheckBoxDomTimer.UseVisualStyleBackColor = true;
            // 
            // Label370
            // 
            resources.ApplyResources(this.Label370, "Label370");
            this.Label370.ForeColor = System.Drawing.Color.White;
            this.Label370.Name = "Label370";
            // 
            // CheckBoxSabTimer
            // 
            resources.ApplyResources(this.CheckBoxSabTimer, "CheckBoxSabTimer");
            this.CheckBoxSabTimer.Name = "CheckBoxSabTimer";
            this.CheckBoxSabTimer.UseVisualStyleBackColor = true;
            // 
            // Label371
            // 
            resources.ApplyResources(this.Label371, "Label371");
            this.Label371.ForeColor = System.Drawing.Color.White;
            this.Label371.Name = "Label371";
            // 
            // CheckBoxVenTimer
            // 
            resources.ApplyResources(this.CheckBoxVenTimer, "CheckBoxVenTimer");
            this.CheckBoxVenTimer.Name = "CheckBoxVenTimer";
            this.CheckBoxVenTimer.UseVisualStyleBackColor = true;
            // 
            // Label373
            // 
            resources.ApplyResources(this.Label373, "Label373");
            this.Label373.ForeColor = System.Drawing.Color.White;
            this.Label373.Name = "Label373";
            // 
            // CheckBoxGioTimer
            // 
            resources.ApplyResources(this.CheckBoxGioTimer, "CheckBoxGioTimer");
            this.CheckBoxGioTimer.Name = "CheckBoxGioTimer";
            this.CheckBoxGioTimer.UseVisualStyleBackColor = true;
            // 
            // Label381
            // 
            resources.ApplyResources(this.Label381, "Label381");
            this.Label381.ForeColor = System.Drawing.Color.White;
            this.Label381.Name = "Label381";
            // 
            // CheckBoxMerTimer
            // 
            resources.ApplyResources(this.CheckBoxMerTimer, "CheckBoxMerTimer");
            this.CheckBoxMerTimer.Name = "CheckBoxMerTimer";
            this.CheckBoxMerTimer.UseVisualStyleBackColor = true;
            // 
            // Label379
            // 
            resources.ApplyResources(this.Label379, "Label379");
            this.Label379.ForeColor = System.Drawing.Color.White;
            this.Label379.Name = "Label379";
            // 
            // CheckBoxMarTimer
            // 
            resources.ApplyResources(this.CheckBoxMarTimer, "CheckBoxMarTimer");
            this.CheckBoxMarTimer.Name = "CheckBoxMarTimer";
            this.CheckBoxMarTimer.UseVisualStyleBackColor = true;
            // 
            // Label378
            // 
            resources.ApplyResources(this.Label378, "Label378");
            this.Label378.ForeColor = System.Drawing.Color.White;
            this.Label378.Name = "Label378";
            // 
            // Label377
            // 
            resources.ApplyResources(this.Label377, "Label377");
            this.Label377.ForeColor = System.Drawing.Color.White;
            this.Label377.Name = "Label377";
            // 
            // Label350
            // 
            resources.ApplyResources(this.Label350, "Label350");
            this.Label350.ForeColor = System.Drawing.Color.White;
            this.Label350.Name = "Label350";
            // 
            // GroupBoxTimerMensile
            // 
            this.GroupBoxTimerMensile.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerMensile.Controls.Add(this.label59);
            this.GroupBoxTimerMensile.Controls.Add(this.label50);
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownMinutiTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownOreTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.Label351);
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownGiornoTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.Label391);
            resources.ApplyResources(this.GroupBoxTimerMensile, "GroupBoxTimerMensile");
            this.GroupBoxTimerMensile.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerMensile.Name = "GroupBoxTimerMensile";
            this.GroupBoxTimerMensile.TabStop = false;
            // 
            // label59
            // 
            resources.ApplyResources(this.label59, "label59");
            this.label59.ForeColor = System.Drawing.Color.White;
            this.label59.Name = "label59";
            // 
            // label50
            // 
            resources.ApplyResources(this.label50, "label50");
            this.label50.ForeColor = System.Drawing.Color.White;
            this.label50.Name = "label50";
            // 
            // NumericUpDownMinutiTimerMensile
            // 
            this.NumericUpDownMinutiTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownMinutiTimerMensile, "NumericUpDownMinutiTimerMensile");
            this.NumericUpDownMinutiTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownMinutiTimerMensile.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumericUpDownMinutiTimerMensile.Name = "NumericUpDownMinutiTimerMensile";
            this.NumericUpDownMinutiTimerMensile.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // NumericUpDownOreTimerMensile
            // 
            this.NumericUpDownOreTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownOreTimerMensile, "NumericUpDownOreTimerMensile");
            this.NumericUpDownOreTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownOreTimerMensile.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.NumericUpDownOreTimerMensile.Name = "NumericUpDownOreTimerMensile";
            this.NumericUpDownOreTimerMensile.Value = new decimal(new int[] { 12, 0, 0, 0 });
            this.NumericUpDownOreTimerMensile.Leave += new System.EventHandler(this.NumericUpDownOreTimerSettimanale_Leave);
            // 
            // Label351
            // 
            resources.ApplyResources(this.Label351, "Label351");
            this.Label351.ForeColor = System.Drawing.Color.White;
            this.Label351.Name = "Label351";
            // 
            // NumericUpDownGiornoTimerMensile
            // 
            this.NumericUpDownGiornoTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownGiornoTimerMensile, "NumericUpDownGiornoTimerMensile");
            this.NumericUpDownGiornoTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownGiornoTimerMensile.Maximum = new decimal(new int[] { 31, 0, 0, 0 });
            this.NumericUpDownGiornoTimerMensile.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumericUpDownGiornoTimerMensile.Name = "NumericUpDownGiornoTimerMensile";
            this.NumericUpDownGiornoTimerMensile.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // Label391
            // 
            resources.ApplyResources(this.Label391, "Label391");
            this.Label391.ForeColor = System.Drawing.Color.White;
            this.Label391.Name = "Label391";
            // 
            // GroupBoxTimerMinuti
            // 
            this.GroupBoxTimerMinuti.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerMinuti.Controls.Add(this.NumericUpDownTimerMinuti);
            this.GroupBoxTimerMinuti.Controls.Add(this.label48);
            this.GroupBoxTimerMinuti.Controls.Add(this.label49);
            resources.ApplyResources(this.GroupBoxTimerMinuti, "GroupBoxTimerMinuti");
            this.GroupBoxTimerMinuti.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerMinuti.Name = "GroupBoxTimerMinuti";
            this.GroupBoxTimerMinuti.TabStop = false;
            // 
            // NumericUpDownTimerMinuti
            // 
            this.NumericUpDownTimerMinuti.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownTimerMinuti, "NumericUpDownTimerMinuti");
            this.NumericUpDownTimerMinuti.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownTimerMinuti.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.NumericUpDownTimerMinuti.Name = "NumericUpDownTimerMinuti";
            this.NumericUpDownTimerMinuti.Value = new decimal(new int[] { 60, 0, 0, 0 });
            // 
            // label48
            // 
            resources.ApplyResources(this.label48, "label48");
            this.label48.ForeColor = System.Drawing.Color.White;
            this.label48.Name = "label48";
            // 
            // label49
            // 
            resources.ApplyResources(this.label49, "label49");
            this.label49.ForeColor = System.Drawing.Color.White;
            this.label49.Name = "label49";
            // 
            // tabPage4
            // 
            this.tabPage4.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage4.Controls.Add(this.groupBox7);
            this.tabPage4.Controls.Add(this.label57);
            this.tabPage4.Controls.Add(this.label58);
            this.tabPage4.Controls.Add(this.button7);
            this.tabPage4.Controls.Add(this.button8);
            this.tabPage4.Controls.Add(this.label43);
            this.tabPage4.Controls.Add(this.label42);
            this.tabPage4.Controls.Add(this.buttonAddTimerVar);
            this.tabPage4.Controls.Add(this.dataGridViewAzioniTimerVar);
            this.tabPage4.Controls.Add(this.buttonRemoveTimerVar);
            this.tabPage4.Controls.Add(this.label63);
            resources.ApplyResources(this.tabPage4, "tabPage4");
            this.tabPage4.Name = "tabPage4";
            // 
            // groupBox7
            // 
            this.groupBox7.BackColor = System.Drawing.Color.Transparent;
            this.groupBox7.Controls.Add(this.groupBox6);
            this.groupBox7.Controls.Add(this.groupBox5);
            this.groupBox7.Controls.Add(this.label62);
            this.groupBox7.Controls.Add(this.comboBoxGiornoVariabile);
            resources.ApplyResources(this.groupBox7, "groupBox7");
            this.groupBox7.ForeColor = System.Drawing.Color.White;
            this.groupBox7.Name = "groupBox7";
            this.groupBox7.TabStop = false;
            // 
            // groupBox6
            // 
            this.groupBox6.BackColor = System.Drawing.Color.Transparent;
            this.groupBox6.Controls.Add(this.textBoxOff1);
            this.groupBox6.Controls.Add(this.textBoxOff3);
            this.groupBox6.Controls.Add(this.textBoxOff2);
            this.groupBox6.Controls.Add(this.label64);
            this.groupBox6.Controls.Add(this.numericUpDownOreOFF);
            this.groupBox6.Controls.Add(this.numericUpDownMinutiOFF);
            this.groupBox6.Controls.Add(this.label65);
            resources.ApplyResources(this.groupBox6, "groupBox6");
            this.groupBox6.ForeColor = System.Drawing.Color.White;
            this.groupBox6.Name = "groupBox6";
            this.groupBox6.TabStop = false;
            // 
            // textBoxOff1
            // 
            this.textBoxOff1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOff1, "textBoxOff1");
            this.textBoxOff1.Name = "textBoxOff1";
            this.textBoxOff1.ReadOnly = true;
            // 
            // textBoxOff3
            // 
            this.textBoxOff3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOff3, "textBoxOff3");
            this.textBoxOff3.Name = "textBoxOff3";
            this.textBoxOff3.ReadOnly = true;
            // 
            // textBoxOff2
            // 
            this.textBoxOff2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOff2, "textBoxOff2");
            this.textBoxOff2.Name = "textBoxOff2";
            this.textBoxOff2.ReadOnly = true;
            // 
            // label64
            // 
            resources.ApplyResources(this.label64, "label64");
            this.label64.ForeColor = System.Drawing.Color.White;
            this.label64.Name = "label64";
            // 
            // numericUpDownOreOFF
            // 
            this.numericUpDownOreOFF.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOreOFF, "numericUpDownOreOFF");
            this.numericUpDownOreOFF.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreOFF.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.numericUpDownOreOFF.Name = "numericUpDownOreOFF";
            // 
            // numericUpDownMinutiOFF
            // 
            this.numericUpDownMinutiOFF.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinutiOFF, "numericUpDownMinutiOFF");
            this.numericUpDownMinutiOFF.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiOFF.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.numericUpDownMinutiOFF.Name = "numericUpDownMinutiOFF";
            // 
            // label65
            // 
            resources.ApplyResources(this.label65, "label65");
            this.label65.ForeColor = System.Drawing.Color.White;
            this.label65.Name = "label65";
            // 
            // groupBox5
            // 
            this.groupBox5.BackColor = System.Drawing.Color.Transparent;
            this.groupBox5.Controls.Add(this.textBoxOn1);
            this.groupBox5.Controls.Add(this.textBoxOn3);
            this.groupBox5.Controls.Add(this.textBoxOn2);
            this.groupBox5.Controls.Add(this.label60);
            this.groupBox5.Controls.Add(this.numericUpDownOreON);
            this.groupBox5.Controls.Add(this.label61);
            this.groupBox5.Controls.Add(this.numericUpDownMinutiON);
            resources.ApplyResources(this.groupBox5, "groupBox5");
            this.groupBox5.ForeColor = System.Drawing.Color.White;
            this.groupBox5.Name = "groupBox5";
            this.groupBox5.TabStop = false;
            // 
            // textBoxOn1
            // 
            this.textBoxOn1.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOn1, "textBoxOn1");
            this.textBoxOn1.Name = "textBoxOn1";
            this.textBoxOn1.ReadOnly = true;
            // 
            // textBoxOn3
            // 
            this.textBoxOn3.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOn3, "textBoxOn3");
            this.textBoxOn3.Name = "textBoxOn3";
            this.textBoxOn3.ReadOnly = true;
            // 
            // textBoxOn2
            // 
            this.textBoxOn2.BackColor = System.Drawing.Color.White;
            resources.ApplyResources(this.textBoxOn2, "textBoxOn2");
            this.textBoxOn2.Name = "textBoxOn2";
            this.textBoxOn2.ReadOnly = true;
            // 
            // label60
            // 
            resources.ApplyResources(this.label60, "label60");
            this.label60.ForeColor = System.Drawing.Color.White;
            this.label60.Name = "label60";
            // 
            // numericUpDownOreON
            // 
            this.numericUpDownOreON.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOreON, "numericUpDownOreON");
            this.numericUpDownOreON.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreON.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.numericUpDownOreON.Name = "numericUpDownOreON";
            // 
            // label61
            // 
            resources.ApplyResources(this.label61, "label61");
            this.label61.ForeColor = System.Drawing.Color.White;
            this.label61.Name = "label61";
            // 
            // numericUpDownMinutiON
            // 
            this.numericUpDownMinutiON.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinutiON, "numericUpDownMinutiON");
            this.numericUpDownMinutiON.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiON.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.numericUpDownMinutiON.Name = "numericUpDownMinutiON";
            // 
            // label62
            // 
            resources.ApplyResources(this.label62, "label62");
            this.label62.ForeColor = System.Drawing.Color.White;
            this.label62.Name = "label62";
            // 
            // comboBoxGiornoVariabile
            // 
            this.comboBoxGiornoVariabile.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxGiornoVariabile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxGiornoVariabile, "comboBoxGiornoVariabile");
            this.comboBoxGiornoVariabile.ForeColor = System.Drawing.Color.Black;
            this.comboBoxGiornoVariabile.FormattingEnabled = true;
            this.comboBoxGiornoVariabile.Items.AddRange(new object[] {
            resources.GetString("comboBoxGiornoVariabile.Items"),
            resources.GetString("comboBoxGiornoVariabile.Items1"),
            resources.GetString("comboBoxGiornoVariabile.Items2"),
            resources.GetString("comboBoxGiornoVariabile.Items3"),
            resources.GetString("comboBoxGiornoVariabile.Items4"),
            resources.GetString("comboBoxGiornoVariabile.Items5"),
            resources.GetString("comboBoxGiornoVariabile.Items6")});
            this.comboBoxGiornoVariabile.Name = "comboBoxGiornoVariabile";
            // 
            // label57
            // 
            resources.ApplyResources(this.label57, "label57");
            this.label57.ForeColor = System.Drawing.Color.White;
            this.label57.Name = "label57";
            // 
            // label58
            // 
            resources.ApplyResources(this.label58, "label58");
            this.label58.ForeColor = System.Drawing.Color.White;
            this.label58.Name = "label58";
            // 
            // button7
            // 
            this.button7.BackColor = System.Drawing.Color.LightSkyBlue;
            this.button7.BackgroundImage = Properties.Resources.annulla;
            resources.ApplyResources(this.button7, "button7");
            this.button7.Cursor = System.Windows.Forms.Cursors.Hand;
            this.button7.Name = "button7";
            this.button7.UseVisualStyleBackColor = false;
            this.button7.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // button8
            // 
            this.button8.BackColor = System.Drawing.Color.LightSkyBlue;
            this.button8.BackgroundImage = Properties.Resources.ok;
            resources.ApplyResources(this.button8, "button8");
            this.button8.Cursor = System.Windows.Forms.Cursors.Hand;
            this.button8.Name = "button8";
            this.button8.UseVisualStyleBackColor = false;
            this.button8.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // label43
            // 
            resources.ApplyResources(this.label43, "label43");
            this.label43.ForeColor = System.Drawing.Color.White;
            this.label43.Name = "label43";
            // 
            // label42
            // 
            resources.ApplyResources(this.label42, "label42");
            this.label42.ForeColor = System.Drawing.Color.White;
            this.label42.Name = "label42";
            // 
            // buttonAddTimerVar
            // 
            this.buttonAddTimerVar.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonAddTimerVar.BackgroundImage = Properties.Resources.ico_add;
            resources.ApplyResources(this.buttonAddTimerVar, "buttonAddTimerVar");
            this.buttonAddTimerVar.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonAddTimerVar.Name = "buttonAddTimerVar";
            this.buttonAddTimerVar.UseVisualStyleBackColor = false;
            this.buttonAddTimerVar.Click += new System.EventHandler(this.buttonAddTimerVar_Click);
            // 
            // dataGridViewAzioniTimerVar
            // 
            this.dataGridViewAzioniTimerVar.AllowUserToAddRows = false;
            this.dataGridViewAzioniTimerVar.AllowUserToDeleteRows = false;
            this.dataGridViewAzioniTimerVar.AllowUserToResizeColumns = false;
            this.dataGridViewAzioniTimerVar.AllowUserToResizeRows = false;
            this.dataGridViewAzioniTimerVar.BackgroundColor = System.Drawing.Color.LightSteelBlue;
            this.dataGridViewAzioniTimerVar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewAzioniTimerVar.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
            this.dataGridViewAzioniTimerVar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dataGridViewAzioniTimerVar.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.giorno,
            this.orario,
            this.gruppo});
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.White;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dataGridViewAzioniTimerVar.DefaultCellStyle = dataGridViewCellStyle2;
            this.dataGridViewAzioniTimerVar.GridColor = System.Drawing.Color.Black;
            resources.ApplyResources(this.dataGridViewAzioniTimerVar, "dataGridViewAzioniTimerVar");
            this.dataGridViewAzioniTimerVar.Name = "dataGridViewAzioniTimerVar";
            this.dataGridViewAzioniTimerVar.RowHeadersVisible = false;
            dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
            this.dataGridViewAzioniTimerVar.RowsDefaultCellStyle = dataGridViewCellStyle3;
            this.dataGridViewAzioniTimerVar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            // 
            // giorno
            // 
            dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.giorno.DefaultCellStyle = dataGridViewCellStyle4;
            resources.ApplyResources(this.giorno, "giorno");
            this.giorno.Name = "giorno";
            this.giorno.ReadOnly = true;
            this.giorno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // orario
            // 
            resources.ApplyResources(this.orario, "orario");
            this.orario.Name = "orario";
            // 
            // gruppo
            // 
            dataGridViewCellStyle5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.gruppo.DefaultCellStyle = dataGridViewCellStyle5;
            resources.ApplyResources(this.gruppo, "gruppo");
            this.gruppo.Name = "gruppo";
            this.gruppo.ReadOnly = true;
            this.gruppo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // buttonRemoveTimerVar
            // 
            this.buttonRemoveTimerVar.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonRemoveTimerVar.BackgroundImage = Properties.Resources.ico_minus;
            resources.ApplyResources(this.buttonRemoveTimerVar, "buttonRemoveTimerVar");
            this.buttonRemoveTimerVar.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonRemoveTimerVar.Name = "buttonRemoveTimerVar";
            this.buttonRemoveTimerVar.UseVisualStyleBackColor = false;
            this.buttonRemoveTimerVar.Click += new System.EventHandler(this.buttonRemoveTimerVar_Click);
            // 
            // label63
            // 
            resources.ApplyResources(this.label63, "label63");
            this.label63.ForeColor = System.Drawing.Color.White;
            this.label63.Name = "label63";
            // 
            // tabPage1
            // 
            this.tabPage1.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage1.Controls.Add(this.groupBox4);
            this.tabPage1.Controls.Add(this.groupBox3);
            this.tabPage1.Controls.Add(this.groupBox2);
            this.tabPage1.Controls.Add(this.groupBox1);
            this.tabPage1.Controls.Add(this.comboBoxTipologiaTimer);
            this.tabPage1.Controls.Add(this.label1);
            this.tabPage1.Controls.Add(this.Label366);
            resources.ApplyResources(this.tabPage1, "tabPage1");
            this.tabPage1.Name = "tabPage1";
            // 
            // groupBox4
            // 
            this.groupBox4.BackColor = System.Drawing.Color.Transparent;
            this.groupBox4.Controls.Add(this.label15);
            this.groupBox4.Controls.Add(this.label16);
            this.groupBox4.Controls.Add(this.label17);
            this.groupBox4.Controls.Add(this.label18);
            this.groupBox4.Controls.Add(this.label19);
            this.groupBox4.Controls.Add(this.label20);
            this.groupBox4.Controls.Add(this.comboBoxAzione1OtherTime);
            this.groupBox4.Controls.Add(this.comboBoxAzione1Other);
            this.groupBox4.Controls.Add(this.comboBoxAzione1Out2Time);
            this.groupBox4.Controls.Add(this.comboBoxAzione1Out2);
            this.groupBox4.Controls.Add(this.comboBoxAzione1Out1Time);
            this.groupBox4.Controls.Add(this.comboBoxAzione1Out1);
            this.groupBox4.Controls.Add(this.label21);
            resources.ApplyResources(this.groupBox4, "groupBox4");
            this.groupBox4.ForeColor = System.Drawing.Color.White;
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.TabStop = false;
            // 
            // label15
            // 
            resources.ApplyResources(this.label15, "label15");
            this.label15.ForeColor = System.Drawing.Color.White;
            this.label15.Name = "label15";
            // 
            // label16
            // 
            resources.ApplyResources(this.label16, "label16");
            this.label16.ForeColor = System.Drawing.Color.White;
            this.label16.Name = "label16";
            // 
            // label17
            // 
            resources.ApplyResources(this.label17, "label17");
            this.label17.ForeColor = System.Drawing.Color.White;
            this.label17.Name = "label17";
            // 
            // label18
            // 
            resources.ApplyResources(this.label18, "label18");
            this.label18.ForeColor = System.Drawing.Color.White;
            this.label18.Name = "label18";
            // 
            // label19
            // 
            resources.ApplyResources(this.label19, "label19");
            this.label19.ForeColor = System.Drawing.Color.White;
            this.label19.Name = "label19";
            // 
            // label20
            // 
            resources.ApplyResources(this.label20, "label20");
            this.label20.ForeColor = System.Drawing.Color.White;
            this.label20.Name = "label20";
            // 
            // comboBoxAzione1OtherTime
            // 
            this.comboBoxAzione1OtherTime.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione1OtherTime, "comboBoxAzione1OtherTime");
            this.comboBoxAzione1OtherTime.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione1OtherTime.Name = "comboBoxAzione1OtherTime";
            this.comboBoxAzione1OtherTime.ReadOnly = true;
            // 
            // comboBoxAzione1Other
            // 
            this.comboBoxAzione1Other.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione1Other.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione1Other, "comboBoxAzione1Other");
            this.comboBoxAzione1Other.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione1Other.FormattingEnabled = true;
            this.comboBoxAzione1Other.Name = "comboBoxAzione1Other";
            this.comboBoxAzione1Other.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione1Other_SelectedIndexChanged);
            // 
            // comboBoxAzione1Out2Time
            // 
            this.comboBoxAzione1Out2Time.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione1Out2Time, "comboBoxAzione1Out2Time");
            this.comboBoxAzione1Out2Time.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione1Out2Time.Name = "comboBoxAzione1Out2Time";
            this.comboBoxAzione1Out2Time.ValueChanged += new System.EventHandler(this.SyncTimeValue2);
            // 
            // comboBoxAzione1Out2
            // 
            this.comboBoxAzione1Out2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione1Out2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione1Out2, "comboBoxAzione1Out2");
            this.comboBoxAzione1Out2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione1Out2.FormattingEnabled = true;
            this.comboBoxAzione1Out2.Name = "comboBoxAzione1Out2";
            this.comboBoxAzione1Out2.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione1Out2_SelectedIndexChanged);
            // 
            // comboBoxAzione1Out1Time
            // 
            this.comboBoxAzione1Out1Time.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione1Out1Time, "comboBoxAzione1Out1Time");
            this.comboBoxAzione1Out1Time.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione1Out1Time.Name = "comboBoxAzione1Out1Time";
            this.comboBoxAzione1Out1Time.ValueChanged += new System.EventHandler(this.SyncTimeValue);
            // 
            // comboBoxAzione1Out1
            // 
            this.comboBoxAzione1Out1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione1Out1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione1Out1, "comboBoxAzione1Out1");
            this.comboBoxAzione1Out1.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione1Out1.FormattingEnabled = true;
            this.comboBoxAzione1Out1.Name = "comboBoxAzione1Out1";
            this.comboBoxAzione1Out1.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione1Out1_SelectedIndexChanged);
            // 
            // label21
            // 
            resources.ApplyResources(this.label21, "label21");
            this.label21.ForeColor = System.Drawing.Color.White;
            this.label21.Name = "label21";
            // 
            // groupBox3
            // 
            this.groupBox3.BackColor = System.Drawing.Color.Transparent;
            this.groupBox3.Controls.Add(this.label2);
            this.groupBox3.Controls.Add(this.label3);
            this.groupBox3.Controls.Add(this.label10);
            this.groupBox3.Controls.Add(this.label11);
            this.groupBox3.Controls.Add(this.label12);
            this.groupBox3.Controls.Add(this.label13);
            this.groupBox3.Controls.Add(this.comboBoxAzione2OtherTime);
            this.groupBox3.Controls.Add(this.comboBoxAzione2Other);
            this.groupBox3.Controls.Add(this.comboBoxAzione2Out2Time);
            this.groupBox3.Controls.Add(this.comboBoxAzione2Out2);
            this.groupBox3.Controls.Add(this.comboBoxAzione2Out1Time);
            this.groupBox3.Controls.Add(this.comboBoxAzione2Out1);
            this.groupBox3.Controls.Add(this.label14);
            resources.ApplyResources(this.groupBox3, "groupBox3");
            this.groupBox3.ForeColor = System.Drawing.Color.White;
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.TabStop = false;
            // 
            // label2
            // 
            resources.ApplyResources(this.label2, "label2");
            this.label2.ForeColor = System.Drawing.Color.White;
            this.label2.Name = "label2";
            // 
            // label3
            // 
            resources.ApplyResources(this.label3, "label3");
            this.label3.ForeColor = System.Drawing.Color.White;
            this.label3.Name = "label3";
            // 
            // label10
            // 
            resources.ApplyResources(this.label10, "label10");
            this.label10.ForeColor = System.Drawing.Color.White;
            this.label10.Name = "label10";
            // 
            // label11
            // 
            resources.ApplyResources(this.label11, "label11");
            this.label11.ForeColor = System.Drawing.Color.White;
            this.label11.Name = "label11";
            // 
            // label12
            // 
            resources.ApplyResources(this.label12, "label12");
            this.label12.ForeColor = System.Drawing.Color.White;
            this.label12.Name = "label12";
            // 
            // label13
            // 
            resources.ApplyResources(this.label13, "label13");
            this.label13.ForeColor = System.Drawing.Color.White;
            this.label13.Name = "label13";
            // 
            // comboBoxAzione2OtherTime
            // 
            this.comboBoxAzione2OtherTime.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione2OtherTime, "comboBoxAzione2OtherTime");
            this.comboBoxAzione2OtherTime.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione2OtherTime.Name = "comboBoxAzione2OtherTime";
            this.comboBoxAzione2OtherTime.ReadOnly = true;
            // 
            // comboBoxAzione2Other
            // 
            this.comboBoxAzione2Other.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione2Other.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione2Other, "comboBoxAzione2Other");
            this.comboBoxAzione2Other.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione2Other.FormattingEnabled = true;
            this.comboBoxAzione2Other.Name = "comboBoxAzione2Other";
            this.comboBoxAzione2Other.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione2Other_SelectedIndexChanged);
            // 
            // comboBoxAzione2Out2Time
            // 
            this.comboBoxAzione2Out2Time.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione2Out2Time, "comboBoxAzione2Out2Time");
            this.comboBoxAzione2Out2Time.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione2Out2Time.Name = "comboBoxAzione2Out2Time";
            this.comboBoxAzione2Out2Time.ValueChanged += new System.EventHandler(this.SyncTimeValue2);
            // 
            // comboBoxAzione2Out2
            // 
            this.comboBoxAzione2Out2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione2Out2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione2Out2, "comboBoxAzione2Out2");
            this.comboBoxAzione2Out2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione2Out2.FormattingEnabled = true;
            this.comboBoxAzione2Out2.Name = "comboBoxAzione2Out2";
            this.comboBoxAzione2Out2.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione2Out2_SelectedIndexChanged);
            // 
            // comboBoxAzione2Out1Time
            // 
            this.comboBoxAzione2Out1Time.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.comboBoxAzione2Out1Time, "comboBoxAzione2Out1Time");
            this.comboBoxAzione2Out1Time.Maximum = new decimal(new int[] { 65535, 0, 0, 0 });
            this.comboBoxAzione2Out1Time.Name = "comboBoxAzione2Out1Time";
            this.comboBoxAzione2Out1Time.ValueChanged += new System.EventHandler(this.SyncTimeValue);
            // 
            // comboBoxAzione2Out1
            // 
            this.comboBoxAzione2Out1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAzione2Out1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAzione2Out1, "comboBoxAzione2Out1");
            this.comboBoxAzione2Out1.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAzione2Out1.FormattingEnabled = true;
            this.comboBoxAzione2Out1.Name = "comboBoxAzione2Out1";
            this.comboBoxAzione2Out1.SelectedIndexChanged += new System.EventHandler(this.comboBoxAzione2Out1_SelectedIndexChanged);
            // 
            // label14
            // 
            resources.ApplyResources(this.label14, "label14");
            this.label14.ForeColor = System.Drawing.Color.White;
            this.label14.Name = "label14";
            // 
            // groupBox2
            // 
            this.groupBox2.BackColor = System.Drawing.Color.Transparent;
            this.groupBox2.Controls.Add(this.NumUpDownStopSecond);
            this.groupBox2.Controls.Add(this.label4);
            this.groupBox2.Controls.Add(this.label5);
            this.groupBox2.Controls.Add(this.NumUpDownStopMinute);
            this.groupBox2.Controls.Add(this.label6);
            this.groupBox2.Controls.Add(this.NumUpDownStopHour);
            this.groupBox2.Controls.Add(this.label7);
            this.groupBox2.Controls.Add(this.label8);
            this.groupBox2.Controls.Add(this.NumUpDownStopDay);
            this.groupBox2.Controls.Add(this.label9);
            this.groupBox2.Controls.Add(this.NumUpDownStopMonth);
            this.groupBox2.Controls.Add(this.NumUpDownStopYear);
            resources.ApplyResources(this.groupBox2, "groupBox2");
            this.groupBox2.ForeColor = System.Drawing.Color.White;
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.TabStop = false;
            // 
            // NumUpDownStopSecond
            // 
            this.NumUpDownStopSecond.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopSecond, "NumUpDownStopSecond");
            this.NumUpDownStopSecond.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopSecond.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumUpDownStopSecond.Name = "NumUpDownStopSecond";
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.ForeColor = System.Drawing.Color.White;
            this.label4.Name = "label4";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.ForeColor = System.Drawing.Color.White;
            this.label5.Name = "label5";
            // 
            // NumUpDownStopMinute
            // 
            this.NumUpDownStopMinute.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopMinute, "NumUpDownStopMinute");
            this.NumUpDownStopMinute.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopMinute.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumUpDownStopMinute.Name = "NumUpDownStopMinute";
            // 
            // label6
            // 
            resources.ApplyResources(this.label6, "label6");
            this.label6.ForeColor = System.Drawing.Color.White;
            this.label6.Name = "label6";
            // 
            // NumUpDownStopHour
            // 
            this.NumUpDownStopHour.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopHour, "NumUpDownStopHour");
            this.NumUpDownStopHour.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopHour.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.NumUpDownStopHour.Name = "NumUpDownStopHour";
            this.NumUpDownStopHour.Value = new decimal(new int[] { 12, 0, 0, 0 });
            // 
            // label7
            // 
            resources.ApplyResources(this.label7, "label7");
            this.label7.ForeColor = System.Drawing.Color.White;
            this.label7.Name = "label7";
            // 
            // label8
            // 
            resources.ApplyResources(this.label8, "label8");
            this.label8.ForeColor = System.Drawing.Color.White;
            this.label8.Name = "label8";
            // 
            // NumUpDownStopDay
            // 
            this.NumUpDownStopDay.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopDay, "NumUpDownStopDay");
            this.NumUpDownStopDay.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopDay.Maximum = new decimal(new int[] { 31, 0, 0, 0 });
            this.NumUpDownStopDay.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUpDownStopDay.Name = "NumUpDownStopDay";
            this.NumUpDownStopDay.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // label9
            // 
            resources.ApplyResources(this.label9, "label9");
            this.label9.ForeColor = System.Drawing.Color.White;
            this.label9.Name = "label9";
            // 
            // NumUpDownStopMonth
            // 
            this.NumUpDownStopMonth.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopMonth, "NumUpDownStopMonth");
            this.NumUpDownStopMonth.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopMonth.Maximum = new decimal(new int[] { 12, 0, 0, 0 });
            this.NumUpDownStopMonth.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUpDownStopMonth.Name = "NumUpDownStopMonth";
            this.NumUpDownStopMonth.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // NumUpDownStopYear
            // 
            this.NumUpDownStopYear.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStopYear, "NumUpDownStopYear");
            this.NumUpDownStopYear.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStopYear.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
            this.NumUpDownStopYear.Name = "NumUpDownStopYear";
            this.NumUpDownStopYear.Value = new decimal(new int[] { 20, 0, 0, 0 });
            // 
            // groupBox1
            // 
            this.groupBox1.BackColor = System.Drawing.Color.Transparent;
            this.groupBox1.Controls.Add(this.NumUpDownStartSecond);
            this.groupBox1.Controls.Add(this.Label362);
            this.groupBox1.Controls.Add(this.Label355);
            this.groupBox1.Controls.Add(this.NumUpDownStartMinute);
            this.groupBox1.Controls.Add(this.Label357);
            this.groupBox1.Controls.Add(this.NumUpDownStartHour);
            this.groupBox1.Controls.Add(this.Label358);
            this.groupBox1.Controls.Add(this.Label360);
            this.groupBox1.Controls.Add(this.NumUpDownStartDay);
            this.groupBox1.Controls.Add(this.Label361);
            this.groupBox1.Controls.Add(this.NumUpDownStartMonth);
            this.groupBox1.Controls.Add(this.NumUpDownStartYear);
            resources.ApplyResources(this.groupBox1, "groupBox1");
            this.groupBox1.ForeColor = System.Drawing.Color.White;
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.TabStop = false;
            // 
            // NumUpDownStartSecond
            // 
            this.NumUpDownStartSecond.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartSecond, "NumUpDownStartSecond");
            this.NumUpDownStartSecond.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartSecond.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumUpDownStartSecond.Name = "NumUpDownStartSecond";
            // 
            // Label362
            // 
            resources.ApplyResources(this.Label362, "Label362");
            this.Label362.ForeColor = System.Drawing.Color.White;
            this.Label362.Name = "Label362";
            // 
            // Label355
            // 
            resources.ApplyResources(this.Label355, "Label355");
            this.Label355.ForeColor = System.Drawing.Color.White;
            this.Label355.Name = "Label355";
            // 
            // NumUpDownStartMinute
            // 
            this.NumUpDownStartMinute.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartMinute, "NumUpDownStartMinute");
            this.NumUpDownStartMinute.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartMinute.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.NumUpDownStartMinute.Name = "NumUpDownStartMinute";
            // 
            // Label357
            // 
            resources.ApplyResources(this.Label357, "Label357");
            this.Label357.ForeColor = System.Drawing.Color.White;
            this.Label357.Name = "Label357";
            // 
            // NumUpDownStartHour
            // 
            this.NumUpDownStartHour.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartHour, "NumUpDownStartHour");
            this.NumUpDownStartHour.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartHour.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.NumUpDownStartHour.Name = "NumUpDownStartHour";
            this.NumUpDownStartHour.Value = new decimal(new int[] { 12, 0, 0, 0 });
            // 
            // Label358
            // 
            resources.ApplyResources(this.Label358, "Label358");
            this.Label358.ForeColor = System.Drawing.Color.White;
            this.Label358.Name = "Label358";
            // 
            // Label360
            // 
            resources.ApplyResources(this.Label360, "Label360");
            this.Label360.ForeColor = System.Drawing.Color.White;
            this.Label360.Name = "Label360";
            // 
            // NumUpDownStartDay
            // 
            this.NumUpDownStartDay.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartDay, "NumUpDownStartDay");
            this.NumUpDownStartDay.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartDay.Maximum = new decimal(new int[] { 31, 0, 0, 0 });
            this.NumUpDownStartDay.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUpDownStartDay.Name = "NumUpDownStartDay";
            this.NumUpDownStartDay.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // Label361
            // 
            resources.ApplyResources(this.Label361, "Label361");
            this.Label361.ForeColor = System.Drawing.Color.White;
            this.Label361.Name = "Label361";
            // 
            // NumUpDownStartMonth
            // 
            this.NumUpDownStartMonth.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartMonth, "NumUpDownStartMonth");
            this.NumUpDownStartMonth.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartMonth.Maximum = new decimal(new int[] { 12, 0, 0, 0 });
            this.NumUpDownStartMonth.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUpDownStartMonth.Name = "NumUpDownStartMonth";
            this.NumUpDownStartMonth.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // NumUpDownStartYear
            // 
            this.NumUpDownStartYear.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownStartYear, "NumUpDownStartYear");
            this.NumUpDownStartYear.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownStartYear.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
            this.NumUpDownStartYear.Name = "NumUpDownStartYear";
            this.NumUpDownStartYear.Value = new decimal(new int[] { 12, 0, 0, 0 });
            // 
            // comboBoxTipologiaTimer
            // 
            this.comboBoxTipologiaTimer.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTipologiaTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTipologiaTimer, "comboBoxTipologiaTimer");
            this.comboBoxTipologiaTimer.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTipologiaTimer.FormattingEnabled = true;
            this.comboBoxTipologiaTimer.Items.AddRange(new object[] {
            resources.GetString("comboBoxTipologiaTimer.Items"),
            resources.GetString("comboBoxTipologiaTimer.Items1")});
            this.comboBoxTipologiaTimer.Name = "comboBoxTipologiaTimer";
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Name = "label1";
            // 
            // Label366
            // 
            resources.ApplyResources(this.Label366, "Label366");
            this.Label366.ForeColor = System.Drawing.Color.White;
            this.Label366.Name = "Label366";
            // 
            // menuStrip1
            // 
            resources.ApplyResources(this.menuStrip1, "menuStrip1");
            this.menuStrip1.Name = "menuStrip1";
            // 
            // btnAvanti
            // 
            this.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.btnAvanti, "btnAvanti");
            this.btnAvanti.Name = "btnAvanti";
            this.btnAvanti.UseVisualStyleBackColor = false;
            this.btnAvanti.Click += new System.EventHandler(this.btnAvanti_Click);
            // 
            // btnIndietro
            // 
            this.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.btnIndietro, "btnIndietro");
            this.btnIndietro.Name = "btnIndietro";
            this.btnIndietro.UseVisualStyleBackColor = false;
            this.btnIndietro.Click += new System.EventHandler(this.btnIndietro_Click);
            // 
            // Label39
            // 
            resources.ApplyResources(this.Label39, "Label39");
            this.Label39.BackColor = System.Drawing.Color.Transparent;
            this.Label39.ForeColor = System.Drawing.Color.Black;
            this.Label39.Name = "Label39";
            // 
            // Label38
            // 
            resources.ApplyResources(this.Label38, "Label38");
            this.Label38.BackColor = System.Drawing.Color.Transparent;
            this.Label38.ForeColor = System.Drawing.Color.Black;
            this.Label38.Name = "Label38";
            // 
            // frmTimer
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.LightSkyBlue;
            this.Controls.Add(this.btnAvanti);
            this.Controls.Add(this.btnIndietro);
            this.Controls.Add(this.Label39);
            this.Controls.Add(this.Label38);
            this.Controls.Add(this.menuStrip1);
            this.Controls.Add(this.Tab);
            this.Name = "frmTimer";
            this.Tab.ResumeLayout(false);
            this.tabPage2.ResumeLayout(false);
            this.tabPage2.PerformLayout();
            this.groupBoxTimer2.ResumeLayout(false);
            this.groupBoxTimer2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSlotTime)).EndInit();
            this.GroupBoxTimer1.ResumeLayout(false);
            this.GroupBoxTimer1.PerformLayout();
            this.GroupBoxTimerGiornaliero.ResumeLayout(false);
            this.GroupBoxTimerGiornaliero.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerGiornaliero)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerGiornaliero)).EndInit();
            this.GroupBoxTimerSettimanale.ResumeLayout(false);
            this.GroupBoxTimerSettimanale.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerSettimanale)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerSettimanale)).EndInit();
            this.GroupBoxTimerMensile.ResumeLayout(false);
            this.GroupBoxTimerMensile.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerMensile)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerMensile)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownGiornoTimerMensile)).EndInit();
            this.GroupBoxTimerMinuti.ResumeLayout(false);
            this.GroupBoxTimerMinuti.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownTimerMinuti)).EndInit();
            this.tabPage4.ResumeLayout(false);
            this.tabPage4.PerformLayout();
            this.groupBox7.ResumeLayout(false);
            this.groupBox7.PerformLayout();
            this.groupBox6.ResumeLayout(false);
            this.groupBox6.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreOFF)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiOFF)).EndInit();
            this.groupBox5.ResumeLayout(false);
            this.groupBox5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreON)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiON)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewAzioniTimerVar)).EndInit();
            this.tabPage1.ResumeLayout(false);
            this.tabPage1.PerformLayout();
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1OtherTime)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1Out2Time)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione1Out1Time)).EndInit();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2OtherTime)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2Out2Time)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxAzione2Out1Time)).EndInit();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopSecond)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopMinute)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopHour)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopDay)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopMonth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStopYear)).EndInit();
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartSecond)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartMinute)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartHour)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartDay)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartMonth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownStartYear)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

#if !EASY_ALRIVAN
        private System.Windows.Forms.TabControl Tab;
        private System.Windows.Forms.TabPage tabPage1;
        internal System.Windows.Forms.Label Label366;
        private System.Windows.Forms.MenuStrip menuStrip1;
        private System.Windows.Forms.TabPage tabPage2;
        internal System.Windows.Forms.GroupBox groupBox1;
        internal System.Windows.Forms.ComboBox comboBoxTipologiaTimer;
        internal System.Windows.Forms.Label label1;
        internal System.Windows.Forms.GroupBox GroupBoxTimer1;
        internal System.Windows.Forms.ComboBox ComboBoxTipoTimer;
        internal System.Windows.Forms.Label Label385;
        internal System.Windows.Forms.GroupBox GroupBoxTimerSettimanale;
        internal System.Windows.Forms.NumericUpDown NumericUpDownMinutiTimerSettimanale;
        internal System.Windows.Forms.NumericUpDown NumericUpDownOreTimerSettimanale;
        internal System.Windows.Forms.Label Label387;
        internal System.Windows.Forms.Label Label388;
        internal System.Windows.Forms.CheckBox CheckBoxLunTimer;
        internal System.Windows.Forms.CheckBox CheckBoxDomTimer;
        internal System.Windows.Forms.Label Label370;
        internal System.Windows.Forms.CheckBox CheckBoxSabTimer;
        internal System.Windows.Forms.Label Label371;
        internal System.Windows.Forms.CheckBox CheckBoxVenTimer;
        internal System.Windows.Forms.Label Label373;
        internal System.Windows.Forms.CheckBox CheckBoxGioTimer;
        internal System.Windows.Forms.Label Label381;
        internal System.Windows.Forms.CheckBox CheckBoxMerTimer;
        internal System.Windows.Forms.Label Label379;
        internal System.Windows.Forms.CheckBox CheckBoxMarTimer;
        internal System.Windows.Forms.Label Label378;
        internal System.Windows.Forms.Label Label377;
        internal System.Windows.Forms.Label Label350;
        internal System.Windows.Forms.GroupBox GroupBoxTimerMensile;
        internal System.Windows.Forms.NumericUpDown NumericUpDownMinutiTimerMensile;
        internal System.Windows.Forms.NumericUpDown NumericUpDownOreTimerMensile;
        internal System.Windows.Forms.Label Label351;
        internal System.Windows.Forms.NumericUpDown NumericUpDownGiornoTimerMensile;
        internal System.Windows.Forms.Label Label391;
        internal System.Windows.Forms.GroupBox GroupBoxTimerMinuti;
        internal System.Windows.Forms.GroupBox groupBox4;
        internal System.Windows.Forms.Label label15;
        internal System.Windows.Forms.Label label16;
        internal System.Windows.Forms.Label label17;
        internal System.Windows.Forms.Label label18;
        internal System.Windows.Forms.Label label19;
        internal System.Windows.Forms.Label label20;
        private System.Windows.Forms.NumericUpDown comboBoxAzione1OtherTime;
        internal System.Windows.Forms.ComboBox comboBoxAzione1Other;
        private System.Windows.Forms.NumericUpDown comboBoxAzione1Out2Time;
        internal System.Windows.Forms.ComboBox comboBoxAzione1Out2;
        private System.Windows.Forms.NumericUpDown comboBoxAzione1Out1Time;
        internal System.Windows.Forms.ComboBox comboBoxAzione1Out1;
        internal System.Windows.Forms.Label label21;
        internal System.Windows.Forms.GroupBox groupBox3;
        internal System.Windows.Forms.Label label2;
        internal System.Windows.Forms.Label label3;
        internal System.Windows.Forms.Label label10;
        internal System.Windows.Forms.Label label11;
        internal System.Windows.Forms.Label label12;
        internal System.Windows.Forms.Label label13;
        private System.Windows.Forms.NumericUpDown comboBoxAzione2OtherTime;
        internal System.Windows.Forms.ComboBox comboBoxAzione2Other;
        private System.Windows.Forms.NumericUpDown comboBoxAzione2Out2Time;
        internal System.Windows.Forms.ComboBox comboBoxAzione2Out2;
        private System.Windows.Forms.NumericUpDown comboBoxAzione2Out1Time;
        internal System.Windows.Forms.ComboBox comboBoxAzione2Out1;
        internal System.Windows.Forms.Label label14;
        internal System.Windows.Forms.GroupBox groupBox2;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopSecond;
        internal System.Windows.Forms.Label label4;
        internal System.Windows.Forms.Label label5;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopMinute;
        internal System.Windows.Forms.Label label6;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopHour;
        internal System.Windows.Forms.Label label7;
        internal System.Windows.Forms.Label label8;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopDay;
        internal System.Windows.Forms.Label label9;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopMonth;
        internal System.Windows.Forms.NumericUpDown NumUpDownStopYear;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartSecond;
        internal System.Windows.Forms.Label Label362;
        internal System.Windows.Forms.Label Label355;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartMinute;
        internal System.Windows.Forms.Label Label357;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartHour;
        internal System.Windows.Forms.Label Label358;
        internal System.Windows.Forms.Label Label360;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartDay;
        internal System.Windows.Forms.Label Label361;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartMonth;
        internal System.Windows.Forms.NumericUpDown NumUpDownStartYear;
        internal System.Windows.Forms.GroupBox groupBoxTimer2;
        internal System.Windows.Forms.NumericUpDown numericUpDownSlotTime;
        internal System.Windows.Forms.Label label46;
        internal System.Windows.Forms.Label label45;
        internal System.Windows.Forms.Label label47;
        internal System.Windows.Forms.Label label50;
        internal System.Windows.Forms.NumericUpDown NumericUpDownTimerMinuti;
        internal System.Windows.Forms.Label label48;
        internal System.Windows.Forms.Label label49;
        internal System.Windows.Forms.Button btnAvanti;
        internal System.Windows.Forms.Button btnIndietro;
        internal System.Windows.Forms.Label Label39;
        internal System.Windows.Forms.Label Label38;
        internal System.Windows.Forms.Button btnCancel;
        internal System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.TabPage tabPage4;
        internal System.Windows.Forms.Label label63;
        internal System.Windows.Forms.Label label42;
        internal System.Windows.Forms.Button buttonAddTimerVar;
        private System.Windows.Forms.DataGridView dataGridViewAzioniTimerVar;
        internal System.Windows.Forms.Label label43;
        internal System.Windows.Forms.Button buttonRemoveTimerVar;
        internal System.Windows.Forms.Label label41;
        internal System.Windows.Forms.Label label40;
        internal System.Windows.Forms.Label label57;
        internal System.Windows.Forms.Label label58;
        internal System.Windows.Forms.Button button7;
        internal System.Windows.Forms.Button button8;
        internal System.Windows.Forms.GroupBox GroupBoxTimerGiornaliero;
        internal System.Windows.Forms.NumericUpDown NumericUpDownMinutiTimerGiornaliero;
        internal System.Windows.Forms.NumericUpDown NumericUpDownOreTimerGiornaliero;
        internal System.Windows.Forms.Label label56;
        internal System.Windows.Forms.Label label44;
        internal System.Windows.Forms.Label label59;
        internal System.Windows.Forms.GroupBox groupBox7;
        internal System.Windows.Forms.Label label64;
        internal System.Windows.Forms.NumericUpDown numericUpDownMinutiOFF;
        internal System.Windows.Forms.Label label65;
        internal System.Windows.Forms.NumericUpDown numericUpDownOreOFF;
        internal System.Windows.Forms.Label label60;
        internal System.Windows.Forms.NumericUpDown numericUpDownMinutiON;
        internal System.Windows.Forms.Label label61;
        internal System.Windows.Forms.Label label62;
        internal System.Windows.Forms.ComboBox comboBoxGiornoVariabile;
        internal System.Windows.Forms.NumericUpDown numericUpDownOreON;
        internal System.Windows.Forms.Label label22;
        internal System.Windows.Forms.TextBox textGruppo2Act3;
        internal System.Windows.Forms.TextBox textGruppo2Act2;
        internal System.Windows.Forms.TextBox textGruppo2Act1;
        internal System.Windows.Forms.Label label23;
        internal System.Windows.Forms.TextBox textGruppo1Act3;
        internal System.Windows.Forms.TextBox textGruppo1Act2;
        internal System.Windows.Forms.TextBox textGruppo1Act1;
        internal System.Windows.Forms.GroupBox groupBox6;
        internal System.Windows.Forms.TextBox textBoxOff1;
        internal System.Windows.Forms.TextBox textBoxOff3;
        internal System.Windows.Forms.TextBox textBoxOff2;
        internal System.Windows.Forms.GroupBox groupBox5;
        internal System.Windows.Forms.TextBox textBoxOn1;
        internal System.Windows.Forms.TextBox textBoxOn3;
        internal System.Windows.Forms.TextBox textBoxOn2;
        private System.Windows.Forms.DataGridViewTextBoxColumn giorno;
        private System.Windows.Forms.DataGridViewTextBoxColumn orario;
        private System.Windows.Forms.DataGridViewTextBoxColumn gruppo;
#endif
    }
}
