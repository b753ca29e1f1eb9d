namespace EasyZ4RTD2
{
    using System.Drawing;
    using System.Windows.Forms;

    public partial class Procedura_guidata
    {
        private System.ComponentModel.IContainer components;
        private Timer Timer2;
        private TabControl Tab;
        private Button btnIndietro, btnAvanti, btnLoadStrum, btnLoadFile, btnSendStrum, btnChangeCfg;
        private TextBox txtStato;
        private ComboBox cmbModbusCom, cmbModbusBaud, cmbModbusParity, ComboBoxTipo1, ComboBoxUnitaMisura1, ComboBoxCompensazioneTerzoFilo1;
        private ComboBox ComboBoxFiltraggio1, ComboBoxComportamentoGuasto1, ComboBoxTipo2, ComboBoxUnitaMisura2, ComboBoxCompensazioneTerzoFilo2, ComboBoxFiltraggio2;
        private ComboBox ComboBoxComportamentoGuasto2, ComboBoxTipo3, ComboBoxUnitaMisura3, ComboBoxCompensazioneTerzoFilo3, ComboBoxFiltraggio3, ComboBoxComportamentoGuasto3;
        private ComboBox ComboBoxTipo4, ComboBoxUnitaMisura4, ComboBoxCompensazioneTerzoFilo4, ComboBoxFiltraggio4, ComboBoxComportamentoGuasto4, ComboBoxReiezioneFreqRete;
        private ComboBox ComboBoxTipoFloatingPoint, cmbMBon, ComboBoxNewBaud, ComboBoxNewParity;
        private NumericUpDown numModbusAddr, NumericUpDownForzaturaVal1, NumericUpDownForzaturaVal2, NumericUpDownForzaturaVal3, NumericUpDownForzaturaVal4, NumericUpDownModbusNewAddr;
        private NumericUpDown NumericUpDownModbusDelayResponse;
        private ProgressBar pBar2, pBar3;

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
            Tab = new TabControl { Location = new Point(8, 8), Size = new Size(624, 380) };
            // pagine 0-9 nell'ordine di stato: solo 1, 3 e 9 hanno controlli
            for (int i = 0; i <= 9; i++)
                Tab.TabPages.Add(new TabPage());
            TabPage p1 = Tab.TabPages[1], p3 = Tab.TabPages[3], p9 = Tab.TabPages[9];

            // fuori dalle pagine
            btnIndietro = pulsante(this, "Back", 8, 396, 80);
            btnAvanti = pulsante(this, "Next", 96, 396, 80);
            txtStato = new TextBox { ReadOnly = true, Location = new Point(280, 398), Width = 352 };
            Controls.Add(txtStato);

            // 1: connessione e lettura
            cmbModbusCom = combo(p1, "Port", 10, 20, 150);
            cmbModbusBaud = combo(p1, "Baud rate", 10, 50, 150, "2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud");
            cmbModbusParity = combo(p1, "Parity", 10, 80, 150, "None", "Odd", "Even");
            numModbusAddr = numero(p1, "Address", 10, 110, 150, 1, 247);
            btnLoadStrum = pulsante(p1, "Read from module", 10, 150, 150);
            btnLoadFile = pulsante(p1, "Open file", 170, 150, 150);
            pBar2 = new ProgressBar { Location = new Point(10, 190), Width = 310 };
            p1.Controls.Add(pBar2);

            // 3: configurazione, una riga per canale
            etichetta(p3, "Type", 80, 10);
            etichetta(p3, "Unit", 180, 10);
            etichetta(p3, "3-wire", 260, 10);
            etichetta(p3, "Filter", 325, 10);
            etichetta(p3, "Fault action", 380, 10);
            etichetta(p3, "Preset value", 495, 10);
            etichetta(p3, "Channel 1", 10, 33);
            ComboBoxTipo1 = combo(p3, null, 80, 30, 95, "Disabled", "Type 1", "Type 2", "Type 3", "Type 4");
            ComboBoxUnitaMisura1 = combo(p3, null, 180, 30, 75, "Unit 1", "Unit 2");
            ComboBoxCompensazioneTerzoFilo1 = combo(p3, null, 260, 30, 60, "Off", "On");
            ComboBoxFiltraggio1 = combo(p3, null, 325, 30, 50, "0", "1", "2", "3", "4", "5", "6", "7");
            ComboBoxComportamentoGuasto1 = combo(p3, null, 380, 30, 110, "Default", "Preset value");
            NumericUpDownForzaturaVal1 = numero(p3, null, 495, 30, 90, -32768, 32767);
            etichetta(p3, "Channel 2", 10, 63);
            ComboBoxTipo2 = combo(p3, null, 80, 60, 95, "Disabled", "Type 1", "Type 2", "Type 3", "Type 4");
            ComboBoxUnitaMisura2 = combo(p3, null, 180, 60, 75, "Unit 1", "Unit 2");
            ComboBoxCompensazioneTerzoFilo2 = combo(p3, null, 260, 60, 60, "Off", "On");
            ComboBoxFiltraggio2 = combo(p3, null, 325, 60, 50, "0", "1", "2", "3", "4", "5", "6", "7");
            ComboBoxComportamentoGuasto2 = combo(p3, null, 380, 60, 110, "Default", "Preset value");
            NumericUpDownForzaturaVal2 = numero(p3, null, 495, 60, 90, -32768, 32767);
            etichetta(p3, "Channel 3", 10, 93);
            ComboBoxTipo3 = combo(p3, null, 80, 90, 95, "Disabled", "Type 1", "Type 2", "Type 3", "Type 4");
            ComboBoxUnitaMisura3 = combo(p3, null, 180, 90, 75, "Unit 1", "Unit 2");
            ComboBoxCompensazioneTerzoFilo3 = combo(p3, null, 260, 90, 60, "Off", "On");
            ComboBoxFiltraggio3 = combo(p3, null, 325, 90, 50, "0", "1", "2", "3", "4", "5", "6", "7");
            ComboBoxComportamentoGuasto3 = combo(p3, null, 380, 90, 110, "Default", "Preset value");
            NumericUpDownForzaturaVal3 = numero(p3, null, 495, 90, 90, -32768, 32767);
            etichetta(p3, "Channel 4", 10, 123);
            ComboBoxTipo4 = combo(p3, null, 80, 120, 95, "Disabled", "Type 1", "Type 2", "Type 3", "Type 4");
            ComboBoxUnitaMisura4 = combo(p3, null, 180, 120, 75, "Unit 1", "Unit 2");
            ComboBoxCompensazioneTerzoFilo4 = combo(p3, null, 260, 120, 60, "Off", "On");
            ComboBoxFiltraggio4 = combo(p3, null, 325, 120, 50, "0", "1", "2", "3", "4", "5", "6", "7");
            ComboBoxComportamentoGuasto4 = combo(p3, null, 380, 120, 110, "Default", "Preset value");
            NumericUpDownForzaturaVal4 = numero(p3, null, 495, 120, 90, -32768, 32767);
            ComboBoxReiezioneFreqRete = combo(p3, "Mains rejection", 10, 160, 130, "Off", "On");
            ComboBoxTipoFloatingPoint = combo(p3, "Float format", 10, 190, 130, "High word first", "Low word first");
            cmbMBon = combo(p3, "Modbus settings", 10, 220, 130, "DIP switch", "Software");
            NumericUpDownModbusNewAddr = numero(p3, "Address", 310, 160, 130, 1, 247);
            ComboBoxNewBaud = combo(p3, "Baud rate", 310, 190, 130, "2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud");
            ComboBoxNewParity = combo(p3, "Parity", 310, 220, 130, "None", "Odd", "Even");
            NumericUpDownModbusDelayResponse = numero(p3, "Response delay", 310, 250, 130, 0, 255);

            // 9: invio
            btnSendStrum = pulsante(p9, "Send to module", 10, 20, 150);
            btnChangeCfg = pulsante(p9, "Change", 170, 20, 150);
            pBar3 = new ProgressBar { Location = new Point(10, 60), Width = 310 };
            p9.Controls.Add(pBar3);

            // eventi
            btnLoadStrum.Click += btnLoadStrum_Click;
            btnSendStrum.Click += btnSendStrum_Click;
            btnChangeCfg.Click += btnChangeCfg_Click;
            btnAvanti.Click += btnAvanti_Click;
            btnIndietro.Click += btnIndietro_Click;
            Timer2.Tick += Timer2_Tick;
            ComboBoxComportamentoGuasto1.SelectedIndexChanged += ComboBoxComportamentoGuasto_SelectedIndexChanged;
            ComboBoxComportamentoGuasto2.SelectedIndexChanged += ComboBoxComportamentoGuasto_SelectedIndexChanged;
            ComboBoxComportamentoGuasto3.SelectedIndexChanged += ComboBoxComportamentoGuasto_SelectedIndexChanged;
            ComboBoxComportamentoGuasto4.SelectedIndexChanged += ComboBoxComportamentoGuasto_SelectedIndexChanged;

            Text = "Easy Z-4RTD2";
            ClientSize = new Size(640, 430);
            Controls.Add(Tab);
        }

        // Didascalia di un controllo.
        private Label etichetta(Control pagina, string testo, int x, int y)
        {
            var l = new Label { Text = testo, Location = new Point(x, y), AutoSize = true };
            pagina.Controls.Add(l);
            return l;
        }

        // Combo a elenco fisso, con la didascalia a sinistra se data; parte dalla prima voce.
        private ComboBox combo(Control pagina, string testo, int x, int y, int larghezza, params string[] voci)
        {
            if (testo != null)
            {
                etichetta(pagina, testo, x, y + 3);
                x += 120;
            }
            var c = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Location = new Point(x, y), Width = larghezza };
            c.Items.AddRange(voci);
            if (voci.Length > 0) c.SelectedIndex = 0;
            pagina.Controls.Add(c);
            return c;
        }

        private NumericUpDown numero(Control pagina, string testo, int x, int y, int larghezza, int minimo, int massimo)
        {
            if (testo != null)
            {
                etichetta(pagina, testo, x, y + 3);
                x += 120;
            }
            var n = new NumericUpDown { Minimum = minimo, Maximum = massimo, Location = new Point(x, y), Width = larghezza };
            pagina.Controls.Add(n);
            return n;
        }

        private Button pulsante(Control pagina, string testo, int x, int y, int larghezza)
        {
            var b = new Button { Text = testo, Location = new Point(x, y), Width = larghezza };
            pagina.Controls.Add(b);
            return b;
        }
    }
}
