namespace EasyZ8TC
{
	using System.Drawing;
	using System.Windows.Forms;
	using Controlli;

	public partial class Procedura_guidata : Form
	{
		private System.ComponentModel.IContainer components;
		private DratefenTabPage TabPage10;
		private Timer Timer2, Timer3, Timer4;
		private MenuStrip MenuStrip1;
		private ToolStripMenuItem ToolStripMenuItem1, ControllaAggiornamentoToolStripMenuItem;
		private DratefenTabControl Tab;
		private Button btnIndietro, btnAvanti, btnHelp, btnRicercaAut, btnOffline, btnStopRicAut, btnSaveCfgFile, Btn_InviaCfg;
		private Button btnNuovaCfg, btnLoadFile, btnTestCfg, btnLoadStrum, btnSendStrum, Button2;
		private TextBox txtStato, TextBoxMisuraFloat1, TextBoxGiuntofreddo1, TextBoxMisuraFloat2, TextBoxGiuntofreddo2, TextBoxMisuraFloat3, TextBoxGiuntofreddo3, TextBoxMisuraFloat4;
		private TextBox TextBoxGiuntofreddo4, TextBoxMisuraFloat5, TextBoxGiuntofreddo5, TextBoxMisuraFloat6, TextBoxGiuntofreddo6, TextBoxMisuraFloat7, TextBoxGiuntofreddo7, TextBoxMisuraFloat8;
		private TextBox TextBoxGiuntofreddo8;
		private ProgressBar pBarRicercaAut, pBarReading;
		private ComboBox ComboBoxTipo1, ComboBoxComportamentoGuasto1, ComboBoxTipo2, ComboBoxComportamentoGuasto2, ComboBoxUnitaMisura1_2, ComboBoxCompensazioneGiuntoFreddo1_2, ComboBoxFiltraggio1_2, ComboBoxTipo3;
		private ComboBox ComboBoxComportamentoGuasto3, ComboBoxTipo4, ComboBoxComportamentoGuasto4, ComboBoxUnitaMisura3_4, ComboBoxCompensazioneGiuntoFreddo3_4, ComboBoxFiltraggio3_4, ComboBoxTipo5, ComboBoxComportamentoGuasto5;
		private ComboBox ComboBoxTipo6, ComboBoxComportamentoGuasto6, ComboBoxUnitaMisura5_6, ComboBoxCompensazioneGiuntoFreddo5_6, ComboBoxFiltraggio5_6, ComboBoxTipo7, ComboBoxComportamentoGuasto7, ComboBoxTipo8;
		private ComboBox ComboBoxComportamentoGuasto8, ComboBoxUnitaMisura7_8, ComboBoxCompensazioneGiuntoFreddo7_8, ComboBoxFiltraggio7_8, ComboBoxReiezioneFreqRete, cmbMBon, ComboBoxNewBaud, ComboBoxNewParity;
		private ComboBox ComboBoxTipoFloatingPoint, cmbModbusCom, cmbModbusBaud, cmbModbusParity;
		private NumericUpDown NumericUpDownForzaturaVal1, NumericUpDownForzaturaVal2, NumericUpDownForzaturaVal3, NumericUpDownForzaturaVal4, NumericUpDownForzaturaVal5, NumericUpDownForzaturaVal6, NumericUpDownForzaturaVal7, NumericUpDownForzaturaVal8;
		private NumericUpDown NumericUpDownModbusNewAddr, NumericUpDownModbusDelayResponse, numModbusAddr;
		private PictureBox picSwitchAddr1, picSwitchAddr2, picSwitchAddr3, picSwitchAddr4, picSwitchAddr5, picSwitchAddr6, picSwitchAddr7, picSwitchAddr8;
		private PictureBox picSwitchAddr9, picSwitchAddr10, PictureBoxGuastoCanale1, PictureBoxGuastoSensore1, PictureBoxGuastoCanale2, PictureBoxGuastoSensore2, PictureBoxGuastoCanale3, PictureBoxGuastoSensore3;
		private PictureBox PictureBoxGuastoCanale4, PictureBoxGuastoSensore4, PictureBoxGuastoCanale5, PictureBoxGuastoSensore5, PictureBoxGuastoCanale6, PictureBoxGuastoSensore6, PictureBoxGuastoCanale7, PictureBoxGuastoSensore7;
		private PictureBox PictureBoxGuastoCanale8, PictureBoxGuastoSensore8;
		private Label labelSwitchAddr1, labelSwitchAddr2, labelSwitchAddr3, labelSwitchAddr4, labelSwitchAddr5, labelSwitchAddr6, labelSwitchAddr7, labelSwitchAddr8;
		private Label labelSwitchAddr9, labelSwitchAddr10, LabelBaud, LabelAddr;
		private GroupBox gboxTestConf1, gboxTestConf2, gboxTestConf3, gboxTestConf4, gboxTestConf5, gboxTestConf6, gboxTestConf7, gboxTestConf8;

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			Timer2 = new Timer(components) { Interval = 3000 };
			Timer3 = new Timer(components) { Interval = 50 };
			Timer4 = new Timer(components) { Interval = 1000 };
			MenuStrip1 = new MenuStrip();
			ToolStripMenuItem1 = new ToolStripMenuItem("Working directory");
			ControllaAggiornamentoToolStripMenuItem = new ToolStripMenuItem("Check for updates");
			MenuStrip1.Items.AddRange(new ToolStripItem[] { ToolStripMenuItem1, ControllaAggiornamentoToolStripMenuItem });
			Tab = new DratefenTabControl { Location = new Point(8, 30), Size = new Size(624, 420) };
			// pagine 0-17 nell'ordine di stato; la 10 e' TabPage10, creata dal costruttore
			for (int i = 0; i <= 17; i++)
				Tab.TabPages.Add(i == 10 ? TabPage10 : new DratefenTabPage());
			TabPage p0 = Tab.TabPages[0], p1 = Tab.TabPages[1], p2 = Tab.TabPages[2], p3 = Tab.TabPages[3], p4 = Tab.TabPages[4], p5 = Tab.TabPages[5], p6 = Tab.TabPages[6], p7 = Tab.TabPages[7];
			TabPage p9 = Tab.TabPages[9], p11 = Tab.TabPages[11], p12 = Tab.TabPages[12], p13 = Tab.TabPages[13], p14 = Tab.TabPages[14];

			// fuori dalle pagine
			btnIndietro = pulsante(this, "Back", 8, 460, 80);
			btnAvanti = pulsante(this, "Next", 96, 460, 80);
			btnHelp = pulsante(this, "Help", 184, 460, 80);
			txtStato = new TextBox { ReadOnly = true, Location = new Point(280, 462), Width = 352 };
			Controls.Add(txtStato);

			// 0: avvio; 1: ricerca o offline; 2: ricerca in corso
			etichetta(p0, "Easy Z-8TC", 20, 20);
			btnRicercaAut = pulsante(p1, "Automatic search", 20, 20, 150);
			btnOffline = pulsante(p1, "Offline", 20, 60, 150);
			pBarRicercaAut = new ProgressBar { Location = new Point(20, 20), Width = 400 };
			p2.Controls.Add(pBarRicercaAut);
			btnStopRicAut = pulsante(p2, "Stop", 20, 60, 150);

			// 3, 4, 5, 13: canali 1-2, 3-4, 5-6, 7-8
			etichetta(p3, "Input 1", 10, 10);
			ComboBoxTipo1 = combo(p3, "Type", 10, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto1 = combo(p3, "Fault action", 10, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal1 = numero(p3, "Preset value", 10, 95, -32768, 32767);
			etichetta(p3, "Input 2", 310, 10);
			ComboBoxTipo2 = combo(p3, "Type", 310, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto2 = combo(p3, "Fault action", 310, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal2 = numero(p3, "Preset value", 310, 95, -32768, 32767);
			etichetta(p3, "Inputs 1 and 2", 10, 150);
			ComboBoxUnitaMisura1_2 = combo(p3, "Unit", 10, 175, 140, "°C", "mV");
			ComboBoxCompensazioneGiuntoFreddo1_2 = combo(p3, "Cold junction", 10, 205, 140, "On", "Off");
			ComboBoxFiltraggio1_2 = combo(p3, "Filter", 10, 235, 140, "Off", "On");
			etichetta(p4, "Input 3", 10, 10);
			ComboBoxTipo3 = combo(p4, "Type", 10, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto3 = combo(p4, "Fault action", 10, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal3 = numero(p4, "Preset value", 10, 95, -32768, 32767);
			etichetta(p4, "Input 4", 310, 10);
			ComboBoxTipo4 = combo(p4, "Type", 310, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto4 = combo(p4, "Fault action", 310, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal4 = numero(p4, "Preset value", 310, 95, -32768, 32767);
			etichetta(p4, "Inputs 3 and 4", 10, 150);
			ComboBoxUnitaMisura3_4 = combo(p4, "Unit", 10, 175, 140, "°C", "mV");
			ComboBoxCompensazioneGiuntoFreddo3_4 = combo(p4, "Cold junction", 10, 205, 140, "On", "Off");
			ComboBoxFiltraggio3_4 = combo(p4, "Filter", 10, 235, 140, "Off", "On");
			etichetta(p5, "Input 5", 10, 10);
			ComboBoxTipo5 = combo(p5, "Type", 10, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto5 = combo(p5, "Fault action", 10, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal5 = numero(p5, "Preset value", 10, 95, -32768, 32767);
			etichetta(p5, "Input 6", 310, 10);
			ComboBoxTipo6 = combo(p5, "Type", 310, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto6 = combo(p5, "Fault action", 310, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal6 = numero(p5, "Preset value", 310, 95, -32768, 32767);
			etichetta(p5, "Inputs 5 and 6", 10, 150);
			ComboBoxUnitaMisura5_6 = combo(p5, "Unit", 10, 175, 140, "°C", "mV");
			ComboBoxCompensazioneGiuntoFreddo5_6 = combo(p5, "Cold junction", 10, 205, 140, "On", "Off");
			ComboBoxFiltraggio5_6 = combo(p5, "Filter", 10, 235, 140, "Off", "On");
			etichetta(p13, "Input 7", 10, 10);
			ComboBoxTipo7 = combo(p13, "Type", 10, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto7 = combo(p13, "Fault action", 10, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal7 = numero(p13, "Preset value", 10, 95, -32768, 32767);
			etichetta(p13, "Input 8", 310, 10);
			ComboBoxTipo8 = combo(p13, "Type", 310, 35, 140, "J", "K", "T", "E", "N", "R", "S", "B");
			ComboBoxComportamentoGuasto8 = combo(p13, "Fault action", 310, 65, 140, "Default", "Preset value");
			NumericUpDownForzaturaVal8 = numero(p13, "Preset value", 310, 95, -32768, 32767);
			etichetta(p13, "Inputs 7 and 8", 10, 150);
			ComboBoxUnitaMisura7_8 = combo(p13, "Unit", 10, 175, 140, "°C", "mV");
			ComboBoxCompensazioneGiuntoFreddo7_8 = combo(p13, "Cold junction", 10, 205, 140, "On", "Off");
			ComboBoxFiltraggio7_8 = combo(p13, "Filter", 10, 235, 140, "Off", "On");

			// 14: reiezione della rete; 12: impostazioni Modbus del modulo
			ComboBoxReiezioneFreqRete = combo(p14, "Mains rejection", 10, 20, 150, "50 Hz", "60 Hz");
			cmbMBon = combo(p12, "Modbus settings", 10, 20, 150, "DIP switch", "Software");
			NumericUpDownModbusNewAddr = numero(p12, "Address", 10, 50, 1, 247);
			ComboBoxNewBaud = combo(p12, "Baud rate", 10, 80, 150, "2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud");
			ComboBoxNewParity = combo(p12, "Parity", 10, 110, 150, "None", "Odd", "Even");
			NumericUpDownModbusDelayResponse = numero(p12, "Response delay", 10, 140, 0, 255);
			ComboBoxTipoFloatingPoint = combo(p12, "Float format", 10, 170, 150, "High word first", "Low word first");

			// 6: riepilogo, salvataggio e DIP switch
			btnSaveCfgFile = pulsante(p6, "Save file", 20, 20, 150);
			Btn_InviaCfg = pulsante(p6, "Send to module", 200, 20, 150);
			picSwitchAddr1 = immagine(p6, 20, 80, 20, 40);
			labelSwitchAddr1 = etichetta(p6, "SW1", 20, 125, 38);
			picSwitchAddr2 = immagine(p6, 60, 80, 20, 40);
			labelSwitchAddr2 = etichetta(p6, "SW2", 60, 125, 38);
			picSwitchAddr3 = immagine(p6, 100, 80, 20, 40);
			labelSwitchAddr3 = etichetta(p6, "SW3", 100, 125, 38);
			picSwitchAddr4 = immagine(p6, 140, 80, 20, 40);
			labelSwitchAddr4 = etichetta(p6, "SW4", 140, 125, 38);
			picSwitchAddr5 = immagine(p6, 180, 80, 20, 40);
			labelSwitchAddr5 = etichetta(p6, "SW5", 180, 125, 38);
			picSwitchAddr6 = immagine(p6, 220, 80, 20, 40);
			labelSwitchAddr6 = etichetta(p6, "SW6", 220, 125, 38);
			picSwitchAddr7 = immagine(p6, 260, 80, 20, 40);
			labelSwitchAddr7 = etichetta(p6, "SW7", 260, 125, 38);
			picSwitchAddr8 = immagine(p6, 300, 80, 20, 40);
			labelSwitchAddr8 = etichetta(p6, "SW8", 300, 125, 38);
			picSwitchAddr9 = immagine(p6, 340, 80, 20, 40);
			labelSwitchAddr9 = etichetta(p6, "SW9", 340, 125, 38);
			picSwitchAddr10 = immagine(p6, 380, 80, 20, 40);
			labelSwitchAddr10 = etichetta(p6, "SW10", 380, 125, 38);
			LabelBaud = etichetta(p6, "Baud rate", 20, 160);
			LabelAddr = etichetta(p6, "Address", 20, 190);

			// 7: connesso o offline; 9: configurazione caricata
			btnNuovaCfg = pulsante(p7, "New configuration", 20, 20, 150);
			btnLoadFile = pulsante(p7, "Open file", 20, 60, 150);
			btnTestCfg = pulsante(p7, "Test", 20, 100, 150);
			btnLoadStrum = pulsante(p7, "Read from module", 20, 140, 150);
			etichetta(p9, "Configuration loaded", 20, 20);
			btnSendStrum = pulsante(p9, "Send to module", 20, 60, 150);

			// 10: test dei canali
			gboxTestConf1 = new GroupBox { Text = "Input 1", Location = new Point(8, 5), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf1);
			TextBoxMisuraFloat1 = lettura(gboxTestConf1, "Reading", 20);
			TextBoxGiuntofreddo1 = lettura(gboxTestConf1, "Cold junction", 48);
			etichetta(gboxTestConf1, "Fault", 210, 20);
			PictureBoxGuastoCanale1 = immagine(gboxTestConf1, 260, 20, 16, 16);
			etichetta(gboxTestConf1, "Sensor", 210, 48);
			PictureBoxGuastoSensore1 = immagine(gboxTestConf1, 260, 48, 16, 16);
			gboxTestConf2 = new GroupBox { Text = "Input 2", Location = new Point(308, 5), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf2);
			TextBoxMisuraFloat2 = lettura(gboxTestConf2, "Reading", 20);
			TextBoxGiuntofreddo2 = lettura(gboxTestConf2, "Cold junction", 48);
			etichetta(gboxTestConf2, "Fault", 210, 20);
			PictureBoxGuastoCanale2 = immagine(gboxTestConf2, 260, 20, 16, 16);
			etichetta(gboxTestConf2, "Sensor", 210, 48);
			PictureBoxGuastoSensore2 = immagine(gboxTestConf2, 260, 48, 16, 16);
			gboxTestConf3 = new GroupBox { Text = "Input 3", Location = new Point(8, 90), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf3);
			TextBoxMisuraFloat3 = lettura(gboxTestConf3, "Reading", 20);
			TextBoxGiuntofreddo3 = lettura(gboxTestConf3, "Cold junction", 48);
			etichetta(gboxTestConf3, "Fault", 210, 20);
			PictureBoxGuastoCanale3 = immagine(gboxTestConf3, 260, 20, 16, 16);
			etichetta(gboxTestConf3, "Sensor", 210, 48);
			PictureBoxGuastoSensore3 = immagine(gboxTestConf3, 260, 48, 16, 16);
			gboxTestConf4 = new GroupBox { Text = "Input 4", Location = new Point(308, 90), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf4);
			TextBoxMisuraFloat4 = lettura(gboxTestConf4, "Reading", 20);
			TextBoxGiuntofreddo4 = lettura(gboxTestConf4, "Cold junction", 48);
			etichetta(gboxTestConf4, "Fault", 210, 20);
			PictureBoxGuastoCanale4 = immagine(gboxTestConf4, 260, 20, 16, 16);
			etichetta(gboxTestConf4, "Sensor", 210, 48);
			PictureBoxGuastoSensore4 = immagine(gboxTestConf4, 260, 48, 16, 16);
			gboxTestConf5 = new GroupBox { Text = "Input 5", Location = new Point(8, 175), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf5);
			TextBoxMisuraFloat5 = lettura(gboxTestConf5, "Reading", 20);
			TextBoxGiuntofreddo5 = lettura(gboxTestConf5, "Cold junction", 48);
			etichetta(gboxTestConf5, "Fault", 210, 20);
			PictureBoxGuastoCanale5 = immagine(gboxTestConf5, 260, 20, 16, 16);
			etichetta(gboxTestConf5, "Sensor", 210, 48);
			PictureBoxGuastoSensore5 = immagine(gboxTestConf5, 260, 48, 16, 16);
			gboxTestConf6 = new GroupBox { Text = "Input 6", Location = new Point(308, 175), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf6);
			TextBoxMisuraFloat6 = lettura(gboxTestConf6, "Reading", 20);
			TextBoxGiuntofreddo6 = lettura(gboxTestConf6, "Cold junction", 48);
			etichetta(gboxTestConf6, "Fault", 210, 20);
			PictureBoxGuastoCanale6 = immagine(gboxTestConf6, 260, 20, 16, 16);
			etichetta(gboxTestConf6, "Sensor", 210, 48);
			PictureBoxGuastoSensore6 = immagine(gboxTestConf6, 260, 48, 16, 16);
			gboxTestConf7 = new GroupBox { Text = "Input 7", Location = new Point(8, 260), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf7);
			TextBoxMisuraFloat7 = lettura(gboxTestConf7, "Reading", 20);
			TextBoxGiuntofreddo7 = lettura(gboxTestConf7, "Cold junction", 48);
			etichetta(gboxTestConf7, "Fault", 210, 20);
			PictureBoxGuastoCanale7 = immagine(gboxTestConf7, 260, 20, 16, 16);
			etichetta(gboxTestConf7, "Sensor", 210, 48);
			PictureBoxGuastoSensore7 = immagine(gboxTestConf7, 260, 48, 16, 16);
			gboxTestConf8 = new GroupBox { Text = "Input 8", Location = new Point(308, 260), Size = new Size(295, 80) };
			TabPage10.Controls.Add(gboxTestConf8);
			TextBoxMisuraFloat8 = lettura(gboxTestConf8, "Reading", 20);
			TextBoxGiuntofreddo8 = lettura(gboxTestConf8, "Cold junction", 48);
			etichetta(gboxTestConf8, "Fault", 210, 20);
			PictureBoxGuastoCanale8 = immagine(gboxTestConf8, 260, 20, 16, 16);
			etichetta(gboxTestConf8, "Sensor", 210, 48);
			PictureBoxGuastoSensore8 = immagine(gboxTestConf8, 260, 48, 16, 16);
			pBarReading = new ProgressBar { Location = new Point(8, 350), Width = 400 };
			TabPage10.Controls.Add(pBarReading);
			Button2 = pulsante(TabPage10, "Stop test", 440, 345, 150);

			// 11: porta e impostazioni trovate dalla ricerca
			cmbModbusCom = combo(p11, "Port", 10, 20, 150);
			cmbModbusBaud = combo(p11, "Baud rate", 10, 50, 150, "2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud");
			cmbModbusParity = combo(p11, "Parity", 10, 80, 150, "None", "Odd", "Even");
			numModbusAddr = numero(p11, "Address", 10, 110, 1, 247);

			// eventi
			btnRicercaAut.Click += btnRicercaAut_Click;
			btnStopRicAut.Click += btnStopRicAut_Click;
			btnOffline.Click += btnOffline_Click;
			btnIndietro.Click += btnIndietro_Click;
			btnAvanti.Click += btnAvanti_Click;
			btnNuovaCfg.Click += btnNuovaCfg_Click;
			btnSaveCfgFile.Click += btnSaveCfgFile_Click;
			btnLoadFile.Click += btnLoadFile_Click;
			btnTestCfg.Click += btnTestCfg_Click;
			btnHelp.Click += btnHelp_Click;
			Button2.Click += Button2_Click;
			ToolStripMenuItem1.Click += ToolStripMenuItem1_Click;
			ControllaAggiornamentoToolStripMenuItem.Click += ControllaAggiornamentoToolStripMenuItem_Click;
			Timer2.Tick += Timer2_Tick_1;
			Timer3.Tick += Timer3_Tick;
			Timer4.Tick += Timer4_Tick;

			Text = "Easy Z-8TC";
			ClientSize = new Size(640, 495);
			Controls.Add(Tab);
			Controls.Add(MenuStrip1);
			MainMenuStrip = MenuStrip1;
		}

		// Didascalia di un controllo.
		private Label etichetta(Control pagina, string testo, int x, int y, int larghezza = 0)
		{
			var l = new Label { Text = testo, Location = new Point(x, y), AutoSize = larghezza == 0 };
			if (larghezza > 0) l.Width = larghezza;
			pagina.Controls.Add(l);
			return l;
		}

		// Combo con didascalia a sinistra; parte dalla prima voce.
		private ComboBox combo(Control pagina, string testo, int x, int y, int larghezza, params string[] voci)
		{
			etichetta(pagina, testo, x, y + 3);
			var c = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Location = new Point(x + 120, y), Width = larghezza };
			c.Items.AddRange(voci);
			if (voci.Length > 0) c.SelectedIndex = 0;
			pagina.Controls.Add(c);
			return c;
		}

		private NumericUpDown numero(Control pagina, string testo, int x, int y, int minimo, int massimo)
		{
			etichetta(pagina, testo, x, y + 3);
			var n = new NumericUpDown { Minimum = minimo, Maximum = massimo, Location = new Point(x + 120, y), Width = 140 };
			pagina.Controls.Add(n);
			return n;
		}

		private Button pulsante(Control pagina, string testo, int x, int y, int larghezza)
		{
			var b = new Button { Text = testo, Location = new Point(x, y), Width = larghezza };
			pagina.Controls.Add(b);
			return b;
		}

		private PictureBox immagine(Control pagina, int x, int y, int larghezza, int altezza)
		{
			var p = new PictureBox { BorderStyle = BorderStyle.FixedSingle, BackgroundImageLayout = ImageLayout.Stretch, Location = new Point(x, y), Size = new Size(larghezza, altezza) };
			pagina.Controls.Add(p);
			return p;
		}

		// Casella di sola lettura per le letture del test.
		private TextBox lettura(Control gruppo, string testo, int y)
		{
			etichetta(gruppo, testo, 8, y + 3);
			var t = new TextBox { ReadOnly = true, Location = new Point(100, y), Width = 100 };
			gruppo.Controls.Add(t);
			return t;
		}
	}
}
