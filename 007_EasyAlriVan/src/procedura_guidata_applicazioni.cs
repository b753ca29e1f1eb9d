/*
 * Selects one application profile by numeric code and resets the wizard's alarm-action and return
 * controls. initApps fills listaApps and must run before choose_App, which reads listaApps.Length
 * and throws NullReferenceException while the array is still null. Each application button stores
 * a code in the shared code field and passes it to choose_App. On a match, choose_App sets myApp,
 * the navigator path, the default configuration file name and a register list built from two CSV
 * files; the handler then opens the menu, or goes home otherwise. readConf and readDefault wrap
 * readConfigurazioneXml and report the outcome in a modal message sized to this form.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Unchecks every action checkbox (digital inputs, analog limits, counters, totals,
        /// blackout, deltas, leaks, hour counters) and sets its Enabled state to en. Checked is
        /// always cleared whatever en is, so passing true gives enabled but empty boxes rather than
        /// restoring earlier choices.
        /// </summary>
        private void setActions(bool en)
        {
            this.checkBoxDigIn1EseguiComandoAl.Checked = false;
            this.checkBoxDigIn2EseguiComandoAl.Checked = false;
            this.checkBoxDigIn3EseguiComandoAl.Checked = false;
            this.checkBoxDigIn4EseguiComandoAl.Checked = false;
            this.checkBoxDigIn1EseguiComandoAl.Enabled = en;
            this.checkBoxDigIn2EseguiComandoAl.Enabled = en;
            this.checkBoxDigIn3EseguiComandoAl.Enabled = en;
            this.checkBoxDigIn4EseguiComandoAl.Enabled = en;
            // Each of the two analog inputs has four limit boxes (High, Low, Max, Min); all eight
            // are cleared first, then their Enabled state is set as a block.
            this.CheckBoxComandoInAn1AlHigh.Checked = false;
            this.CheckBoxComandoInAn1AlLow.Checked = false;
            this.CheckBoxComandoInAn1AlMax.Checked = false;
            this.CheckBoxComandoInAn1AlMin.Checked = false;
            this.CheckBoxComandoInAn2AlHigh.Checked = false;
            this.CheckBoxComandoInAn2AlLow.Checked = false;
            this.CheckBoxComandoInAn2AlMax.Checked = false;
            this.CheckBoxComandoInAn2AlMin.Checked = false;
            this.CheckBoxComandoInAn1AlHigh.Enabled = en;
            this.CheckBoxComandoInAn1AlLow.Enabled = en;
            this.CheckBoxComandoInAn1AlMax.Enabled = en;
            this.CheckBoxComandoInAn1AlMin.Enabled = en;
            this.CheckBoxComandoInAn2AlHigh.Enabled = en;
            this.CheckBoxComandoInAn2AlLow.Enabled = en;
            this.CheckBoxComandoInAn2AlMax.Enabled = en;
            this.CheckBoxComandoInAn2AlMin.Enabled = en;
            this.checkBoxCont1EseguiComandoAl.Checked = false;
            this.checkBoxCont2EseguiComandoAl.Checked = false;
            this.checkBoxCont3EseguiComandoAl.Checked = false;
            this.checkBoxCont4EseguiComandoAl.Checked = false;
            this.checkBoxCont1EseguiComandoAl.Enabled = en;
            this.checkBoxCont2EseguiComandoAl.Enabled = en;
            this.checkBoxCont3EseguiComandoAl.Enabled = en;
            this.checkBoxCont4EseguiComandoAl.Enabled = en;
            this.checkBoxTot1EseguiComandoAl.Checked = false;
            this.checkBoxTot2EseguiComandoAl.Checked = false;
            this.checkBoxTot3EseguiComandoAl.Checked = false;
            this.checkBoxTot4EseguiComandoAl.Checked = false;
            this.checkBoxTot1EseguiComandoAl.Enabled = en;
            this.checkBoxTot2EseguiComandoAl.Enabled = en;
            this.checkBoxTot3EseguiComandoAl.Enabled = en;
            this.checkBoxTot4EseguiComandoAl.Enabled = en;
            this.checkBoxBlackoutEseguiComandoAl.Checked = false;
            this.checkBoxBlackoutEseguiComandoAl.Enabled = en;
            this.checkBoxDelta1EseguiComandoAl.Checked = false;
            this.checkBoxDelta2EseguiComandoAl.Checked = false;
            this.checkBoxDelta3EseguiComandoAl.Checked = false;
            this.checkBoxDelta4EseguiComandoAl.Checked = false;
            this.checkBoxDelta1EseguiComandoAl.Enabled = en;
            this.checkBoxDelta2EseguiComandoAl.Enabled = en;
            this.checkBoxDelta3EseguiComandoAl.Enabled = en;
            this.checkBoxDelta4EseguiComandoAl.Enabled = en;
            this.checkBoxLeak1EseguiComando.Checked = false;
            this.checkBoxLeak2EseguiComando.Checked = false;
            this.checkBoxLeak3EseguiComando.Checked = false;
            this.checkBoxLeak4EseguiComando.Checked = false;
            this.checkBoxLeak1EseguiComando.Enabled = en;
            this.checkBoxLeak2EseguiComando.Enabled = en;
            this.checkBoxLeak3EseguiComando.Enabled = en;
            this.checkBoxLeak4EseguiComando.Enabled = en;
            this.checkBoxHours1EseguiComandoAl.Checked = false;
            this.checkBoxHours2EseguiComandoAl.Checked = false;
            this.checkBoxHours3EseguiComandoAl.Checked = false;
            this.checkBoxHours4EseguiComandoAl.Checked = false;
            this.checkBoxHours1EseguiComandoAl.Enabled = en;
            this.checkBoxHours2EseguiComandoAl.Enabled = en;
            this.checkBoxHours3EseguiComandoAl.Enabled = en;
            this.checkBoxHours4EseguiComandoAl.Enabled = en;
        }

        /// <summary>
        /// Resets the return options: the blackout and the four digital-input combo boxes go back
        /// to their first item, and the eight analog return checkboxes are unchecked, then all
        /// follow en. Setting SelectedIndex to 0 needs each combo to hold at least one item, since
        /// WinForms throws ArgumentOutOfRangeException on an empty list.
        /// </summary>
        private void setRientri(bool en)
        {
            this.comboBoxRientroBlackoutEnableAl.SelectedIndex = 0;
            this.comboBoxRientroBlackoutEnableAl.Enabled = en;
            this.comboBoxDigIn1EnablRientro.SelectedIndex = 0;
            this.comboBoxDigIn1EnablRientro.Enabled = en;
            this.comboBoxDigIn2EnablRientro.SelectedIndex = 0;
            this.comboBoxDigIn2EnablRientro.Enabled = en;
            this.comboBoxDigIn3EnablRientro.SelectedIndex = 0;
            this.comboBoxDigIn3EnablRientro.Enabled = en;
            this.comboBoxDigIn4EnablRientro.SelectedIndex = 0;
            this.comboBoxDigIn4EnablRientro.Enabled = en;
            this.checkBoxRientroInAn1High.Checked = false;
            this.checkBoxRientroInAn1High.Enabled = en;
            this.checkBoxRientroInAn1Low.Checked = false;
            this.checkBoxRientroInAn1Low.Enabled = en;
            this.checkBoxRientroInAn1Max.Checked = false;
            this.checkBoxRientroInAn1Max.Enabled = en;
            this.checkBoxRientroInAn1Min.Checked = false;
            this.checkBoxRientroInAn1Min.Enabled = en;
            this.checkBoxRientroInAn2High.Checked = false;
            this.checkBoxRientroInAn2High.Enabled = en;
            this.checkBoxRientroInAn2Low.Checked = false;
            this.checkBoxRientroInAn2Low.Enabled = en;
            this.checkBoxRientroInAn2Max.Checked = false;
            this.checkBoxRientroInAn2Max.Enabled = en;
            this.checkBoxRientroInAn2Min.Checked = false;
            this.checkBoxRientroInAn2Min.Enabled = en;
        }

        /// <summary>
        /// Scans listaApps front to back and stops at the first entry whose codice equals code, so
        /// with duplicate codes the lower index wins. Returns true after a match and false after
        /// the full scan finds none.
        /// </summary>
        private bool choose_App(int code)
        {
            for (int i = 0; i < this.listaApps.Length; i++)
            {
                if (this.listaApps[i].codice == code)
                {
                    // The entry is a struct, so myApp holds its own copy of codice and name; path
                    // is an array and stays shared with the entry.
                    this.myApp = this.listaApps[i];
                    // The navigator is rebuilt from the matched entry's path array on every
                    // successful selection, replacing the previous one.
                    this.my_path = new tabNavigator.easyTabList(this.myApp.path);
                    this.default_conf = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");
                    // The file name joins the app name and cult, e.g. name "leak_myAlarm2" with
                    // cult "en" gives <exe folder>\default\default.leak_myAlarm2_en.
                    this.default_conf = Path.Combine(this.default_conf, "default." + this.myApp.name + "_" + this.cult);
                    string text = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");
                    string text2 = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");
                    // The CSV pair depends only on isZgprs, not on the chosen code, so isZgprs
                    // must already hold the right value when this runs; a myAlarm2 code with
                    // isZgprs true still loads the zgprs2 files.
                    if (this.isZgprs)
                    {
                        text = Path.Combine(text, "controlli_zgprs2.csv");
                        text2 = Path.Combine(text2, "reg_modbus_zgprs2.csv");
                    }
                    else
                    {
                        text = Path.Combine(text, "controlli_myalarm2.csv");
                        text2 = Path.Combine(text2, "reg_modbus_myalarm2.csv");
                    }
                    // The register list is built from the controls file (text) and the Modbus
                    // register file (text2), and replaces any earlier list.
                    this.registri = new modRegList(text, text2);
                    return true;
                }
            }
            // Reached only when no entry matches. The fatalError message is shown and myApp,
            // my_path, default_conf and registri keep their previous values.
            EasyUtil.visualizzaMsgErrore(Resources.fatalError, this, null);
            return false;
        }

        public void initApps()
        {
            // Allocates 32 slots but fills only indices 0 to 23; the other eight keep the struct's
            // default values.
            this.listaApps = new applicazione[32];
            // Indices 0 and 1 share the name advanced_zgprs2, so both codes lead choose_App to the
            // same default configuration file name.
            this.addApps(0, 61898, "advanced_zgprs2", this.path_debug);
            this.addApps(1, 65535, "advanced_zgprs2", this.path_advanced_zgprs2);
            // 131071 equals 65535 + 65536, the same offset that separates the paired zgprs2 and
            // myAlarm2 codes below.
            this.addApps(2, 131071, "advanced_myAlarm2", this.path_advanced_myalarm2);
            this.addApps(3, 1, "datalogger_zgprs2", this.path_datalogger_zgprs2);
            // Where both variants exist, the myAlarm2 code is the zgprs2 code plus 65536, e.g.
            // datalogger 1 and 65537, blackout 8 and 65544, hour count 64 and 65600.
            this.addApps(4, 65537, "datalogger_myAlarm2", this.path_datalogger_myalarm2);
            this.addApps(5, 2, "datalogger_adv_zgprs2", this.path_datalogger_adv_zgprs2);
            this.addApps(6, 4, "inputAlarms_zgprs2", this.path_inputAlarms_zgprs2);
            this.addApps(7, 65540, "inputAlarms_myAlarm2", this.path_inputAlarms_myalarm2);
            this.addApps(8, 8, "blackout_zgprs2", this.path_blackout_zgprs2);
            this.addApps(9, 65544, "blackout_myAlarm2", this.path_blackout_myalarm2);
            this.addApps(10, 16, "solar_zgprs2", this.path_pannelli_zgprs2);
            this.addApps(11, 65552, "solar_myAlarm2", this.path_pannelli_myalarm2);
            this.addApps(12, 32, "leak_zgprs2", this.path_controlloPerdite_zgprs2);
            this.addApps(13, 65568, "leak_myAlarm2", this.path_controlloPerdite_myalarm2);
            this.addApps(14, 64, "hourCount_zgprs2", this.path_contaOre_zgprs2);
            this.addApps(15, 65600, "hourCount_myAlarm2", this.path_contaOre_myalarm2);
            // Entries from here on have only a myAlarm2 code; each is still 65536 plus a single
            // value such as 256 for vending or 16384 for pool.
            this.addApps(16, 65792, "vending_myAlarm2", this.path_vending);
            this.addApps(17, 66560, "antitheft_myAlarm2", this.path_antiFurto);
            this.addApps(18, 65664, "gates_myAlarm2", this.path_cancelli);
            this.addApps(19, 66048, "boat_myAlarm2", this.path_imbarcazioni);
            this.addApps(20, 67584, "boiler_myAlarm2", this.path_caldaie);
            this.addApps(21, 69632, "timer_myAlarm2", this.path_timer);
            this.addApps(22, 73728, "gps_myAlarm2", this.path_gps);
            this.addApps(23, 81920, "pool_myAlarm2", this.path_pool);
        }

        /// <summary>
        /// Fills a local applicazione value field by field and stores it at index; the slot gets
        /// its own copy of codice and name, while path keeps referring to the caller's array. An
        /// index outside 0 to 31 throws IndexOutOfRangeException.
        /// </summary>
        public void addApps(int index, int code, string str, int[] path)
        {
            procedura_guidata.applicazione applicazione;
            applicazione.codice = code;
            applicazione.name = str;
            applicazione.path = path;
            this.listaApps[index] = applicazione;
        }

        /// <summary>
        /// Each application button follows the same pattern: store the code in the shared code
        /// field, resolve it with choose_App, then open the menu on success or return home on
        /// failure. The code written here must match a code registered in initApps, or the fatal
        /// error path runs.
        /// </summary>
        private void ButtonCancelli_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65664;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonSolare_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65552;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonBlackout_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65544;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonDatalogger_myalarm2_Click(object sender, EventArgs e)
        {
            // 65537 is the myAlarm2 counterpart of datalogger_zgprs2 (code 1).
            this.code = 65537;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonAntifurto_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 66560;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonIngressoAnalogico_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65540;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonVending_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65792;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonTimer_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 69632;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonControlloBarche_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 66048;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonAvanzata_myalarm2_Click(object sender, EventArgs e)
        {
            // 131071 selects advanced_myAlarm2, index 2 in initApps.
            this.code = 131071;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonLeak_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65568;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonContaore_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 65600;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonCaldaie_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 67584;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonGPS_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 73728;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonPool_myalarm2_Click(object sender, EventArgs e)
        {
            this.code = 81920;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonBlackout_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 8;
            this.choose_App(this.code);
            this.goMenu();
        }

        /// <summary>
        /// code stays set to 4 even when choose_App fails, since it is assigned before the lookup.
        /// </summary>
        private void ButtonIngressi_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 4;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonDatalogger_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 1;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonSolare_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 16;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonDataloggerAdv_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 2;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonPerdite_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 32;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonContaore_zgprs2_Click(object sender, EventArgs e)
        {
            this.code = 64;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonAvanzata_zgprs2_Click(object sender, EventArgs e)
        {
            // 65535 selects advanced_zgprs2 at index 1, which shares its name with the debug
            // entry.
            this.code = 65535;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        private void ButtonDebug_zgprs2_Click(object sender, EventArgs e)
        {
            // 61898 is the debug entry at index 0; it uses path_debug but the advanced_zgprs2
            // name, so its default file matches the advanced one.
            this.code = 61898;
            if (this.choose_App(this.code))
            {
                this.goMenu();
                return;
            }
            this.goHome();
        }

        /// <summary>
        /// Loads a configuration file through readConfigurazioneXml and shows a modal message
        /// either way: kind 1 with okLoad on success, or kind 0 with errLoad on failure. Returns
        /// the load result, so callers can tell whether the form's state came from the file.
        /// </summary>
        private bool readConf(string filename)
        {
            FormVisualizzaMessaggio formVisualizzaMessaggio;
            if (this.readConfigurazioneXml(filename))
            {
                formVisualizzaMessaggio = new FormVisualizzaMessaggio(1, Resources.okLoad, this.Location, this.Size);
                // ShowDialog blocks until the user closes the message, so the method returns only
                // after the confirmation is dismissed.
                formVisualizzaMessaggio.ShowDialog();
                return true;
            }
            // errMessage is read after the failed call and appended on a new line, so the dialog
            // shows whatever text the field holds at that point.
            formVisualizzaMessaggio = new FormVisualizzaMessaggio(0, Resources.errLoad + Environment.NewLine + this.errMessage, this.Location, this.Size);
            formVisualizzaMessaggio.ShowDialog();
            return false;
        }

        /// <summary>
        /// Unlike readConf, success is silent and the outcome isn't returned; only a failure shows
        /// errDefLoad with errMessage.
        /// </summary>
        private void readDefault(string filename)
        {
            // A successful read returns at once without any dialog.
            if (this.readConfigurazioneXml(filename))
            {
                return;
            }
            // The message uses this form's Location and Size, like readConf's dialogs, and blocks
            // until it is closed.
            FormVisualizzaMessaggio formVisualizzaMessaggio = new FormVisualizzaMessaggio(0, Resources.errDefLoad + Environment.NewLine + this.errMessage, this.Location, this.Size);
            formVisualizzaMessaggio.ShowDialog();
        }
    }
}
