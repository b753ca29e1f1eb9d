/*
 * Puts the guided-procedure form into one of two states chosen by a boolean. setDimostrativa
 * enables or disables a fixed group of application buttons and alarm-command controls. It swaps
 * button images and picks between the _dimostrativo and _vero path fields. It also reloads the
 * log-mode entries and the log-variable grid from an XML file in the "default" folder next to the
 * executable, then calls initApps. A ValueChanged handler copies the blackout threshold into its
 * "rientro" counterpart only when isZgprs is set, and Dispose releases the designer components.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using System.IO.Ports;
using System.Net.Sockets;
using System.Drawing.Printing;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        #region Metodi di callback di gestione dei controlli

        /// <summary>
        /// With en true the controls become usable, the normal images are shown, the _dimostrativo
        /// paths are selected and parametriDim.xml is loaded. With en false the controls are
        /// disabled, the _soon images are shown, the _vero paths are selected and parametri.xml is
        /// loaded. The image swap covers eight of the ten buttons; ButtonLeak_myalarm2 and
        /// ButtonTimer_myalarm2 only change their Enabled state.
        /// </summary>
        private void setDimostrativa(bool en)
        {
            ButtonAntifurto_myalarm2.Enabled = en;
            ButtonLeak_myalarm2.Enabled = en;
            ButtonCancelli_myalarm2.Enabled = en;
            ButtonVending_myalarm2.Enabled = en;
            ButtonControlloBarche_myalarm2.Enabled = en;
            ButtonContaore_myalarm2.Enabled = en;
            ButtonCaldaie_myalarm2.Enabled = en;
            ButtonTimer_myalarm2.Enabled = en;
            ButtonGPS_myalarm2.Enabled = en;
            ButtonPool_myalarm2.Enabled = en;
            // Digital inputs 1 to 4 each get the same seven controls. The EnablRientro combo is
            // reset to index 0 whatever en is, so every mode switch discards an earlier selection.
            // This reset needs the combo to already hold at least one item, otherwise WinForms
            // throws ArgumentOutOfRangeException.
            checkBoxDigIn1EseguiComandoAl.Enabled = en;
            comboBoxDigIn1ComandoAl.Enabled = en;
            comboBoxDigIn1Comando2Al.Enabled = en;
            numericUpDownDigIn1TempoComandoAl.Enabled = en;
            numericUpDownDigIn1TempoComando2Al.Enabled = en;
            groupBoxDigIn1Rientro.Enabled = en;
            comboBoxDigIn1EnablRientro.Enabled = en;
            comboBoxDigIn1EnablRientro.SelectedIndex = 0;
            checkBoxDigIn2EseguiComandoAl.Enabled = en;
            comboBoxDigIn2ComandoAl.Enabled = en;
            comboBoxDigIn2Comando2Al.Enabled = en;
            numericUpDownDigIn2TempoComandoAl.Enabled = en;
            numericUpDownDigIn2TempoComando2Al.Enabled = en;
            groupBoxDigIn2Rientro.Enabled = en;
            comboBoxDigIn2EnablRientro.Enabled = en;
            comboBoxDigIn2EnablRientro.SelectedIndex = 0;
            checkBoxDigIn3EseguiComandoAl.Enabled = en;
            comboBoxDigIn3ComandoAl.Enabled = en;
            comboBoxDigIn3Comando2Al.Enabled = en;
            numericUpDownDigIn3TempoComandoAl.Enabled = en;
            numericUpDownDigIn3TempoComando2Al.Enabled = en;
            groupBoxDigIn3Rientro.Enabled = en;
            comboBoxDigIn3EnablRientro.Enabled = en;
            comboBoxDigIn3EnablRientro.SelectedIndex = 0;
            checkBoxDigIn4EseguiComandoAl.Enabled = en;
            comboBoxDigIn4ComandoAl.Enabled = en;
            comboBoxDigIn4Comando2Al.Enabled = en;
            numericUpDownDigIn4TempoComandoAl.Enabled = en;
            numericUpDownDigIn4TempoComando2Al.Enabled = en;
            groupBoxDigIn4Rientro.Enabled = en;
            comboBoxDigIn4EnablRientro.Enabled = en;
            comboBoxDigIn4EnablRientro.SelectedIndex = 0;
            // The SIM PIN combo and the SD-save checkbox follow the same flag as the input
            // controls.
            comboPinAbilSIM.Enabled = en;
            checkBoxSaveSd.Enabled = en;
            // Analog inputs 1 and 2 each have four thresholds: High, Low, Max and Min. Each
            // threshold has a checkbox, two command combos and two timers, so 40 controls are
            // switched in all.
            CheckBoxComandoInAn1AlHigh.Enabled = en;
            ComboBoxInAn1ComandoAlHigh.Enabled = en;
            ComboBoxInAn1Comando2AlHigh.Enabled = en;
            numericUpDownInAn1ComandoTimerAlHigh.Enabled = en;
            numericUpDownInAn1ComandoTimer2AlHigh.Enabled = en;
            CheckBoxComandoInAn2AlHigh.Enabled = en;
            ComboBoxInAn2ComandoAlHigh.Enabled = en;
            ComboBoxInAn2Comando2AlHigh.Enabled = en;
            numericUpDownInAn2ComandoTimerAlHigh.Enabled = en;
            numericUpDownInAn2ComandoTimer2AlHigh.Enabled = en;
            CheckBoxComandoInAn1AlLow.Enabled = en;
            ComboBoxInAn1ComandoAlLow.Enabled = en;
            ComboBoxInAn1Comando2AlLow.Enabled = en;
            numericUpDownInAn1ComandoTimerAlLow.Enabled = en;
            numericUpDownInAn1ComandoTimer2AlLow.Enabled = en;
            CheckBoxComandoInAn2AlLow.Enabled = en;
            ComboBoxInAn2ComandoAlLow.Enabled = en;
            ComboBoxInAn2Comando2AlLow.Enabled = en;
            numericUpDownInAn2ComandoTimerAlLow.Enabled = en;
            numericUpDownInAn2ComandoTimer2AlLow.Enabled = en;
            CheckBoxComandoInAn1AlMax.Enabled = en;
            ComboBoxInAn1ComandoAlMax.Enabled = en;
            ComboBoxInAn1Comando2AlMax.Enabled = en;
            numericUpDownInAn1ComandoTimerAlMax.Enabled = en;
            numericUpDownInAn1ComandoTimer2AlMax.Enabled = en;
            CheckBoxComandoInAn2AlMax.Enabled = en;
            ComboBoxInAn2ComandoAlMax.Enabled = en;
            ComboBoxInAn2Comando2AlMax.Enabled = en;
            numericUpDownInAn2ComandoTimerAlMax.Enabled = en;
            numericUpDownInAn2ComandoTimer2AlMax.Enabled = en;
            CheckBoxComandoInAn1AlMin.Enabled = en;
            ComboBoxInAn1ComandoAlMin.Enabled = en;
            ComboBoxInAn1Comando2AlMin.Enabled = en;
            numericUpDownInAn1ComandoTimerAlMin.Enabled = en;
            numericUpDownInAn1ComandoTimer2AlMin.Enabled = en;
            CheckBoxComandoInAn2AlMin.Enabled = en;
            ComboBoxInAn2ComandoAlMin.Enabled = en;
            ComboBoxInAn2Comando2AlMin.Enabled = en;
            numericUpDownInAn2ComandoTimerAlMin.Enabled = en;
            numericUpDownInAn2ComandoTimer2AlMin.Enabled = en;
            if (en)
            {
                ButtonAntifurto_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.furto;
                ButtonCancelli_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.cancello;
                ButtonVending_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.vmachine;
                ButtonControlloBarche_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.yacht;
                ButtonContaore_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.contaore;
                ButtonCaldaie_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.caldaia;
                ButtonGPS_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.gps;
                ButtonPool_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.pool;
                path_advanced_myalarm2 = path_advanced_myalarm2_dimostrativo;
                path_pannelli_myalarm2 = path_pannelli_myalarm2_dimostrativo;
                // The list is cleared before adding so that repeated calls do not accumulate
                // entries. It ends with two modes (LogModeSincrona and LogModeAsincrona) when en
                // is true and only LogModeSincrona when false.
                dataGridViewTipoLog.Items.Clear();
                dataGridViewTipoLog.Items.Add(Easy_AlriVan.Properties.Resources.LogModeSincrona);
                dataGridViewTipoLog.Items.Add(Easy_AlriVan.Properties.Resources.LogModeAsincrona);
                // The path is resolved against the executable's folder rather than the working
                // directory. For example, an executable in <dir> yields
                // <dir>\default\parametriDim.xml.
                xmlParams = System.IO.Path.Combine(
                                System.IO.Path.GetDirectoryName(
                                    Application.ExecutablePath),
                                    System.IO.Path.Combine("default","parametriDim.xml"));
                // The log-variable grid is rebuilt from the file chosen for this mode, using the
                // form's culture setting cult.
                conf.buildLogVarList(dataGridViewLogVariabili, xmlParams, cult);
            }
            else
            {
                ButtonAntifurto_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.furto_soon;
                ButtonCancelli_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.cancello_soon;
                ButtonVending_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.vmachine_soon;
                ButtonControlloBarche_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.yacht_soon;
                ButtonContaore_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.contaore_soon;
                ButtonCaldaie_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.caldaia_soon;
                ButtonGPS_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.gps_soon;
                ButtonPool_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.pool_soon;
                path_advanced_myalarm2 = path_advanced_myalarm2_vero;
                path_pannelli_myalarm2 = path_pannelli_myalarm2_vero;
                dataGridViewTipoLog.Items.Clear();
                dataGridViewTipoLog.Items.Add(Easy_AlriVan.Properties.Resources.LogModeSincrona);
                // Same construction as the other branch, but the file is parametri.xml, so the two
                // modes read separate parameter sets.
                xmlParams = System.IO.Path.Combine(
                System.IO.Path.GetDirectoryName(
                    Application.ExecutablePath),
                    System.IO.Path.Combine("default","parametri.xml"));
                conf.buildLogVarList(dataGridViewLogVariabili, xmlParams, cult);
            }
            // initApps runs after both branches. It therefore sees the path fields, images and
            // enabled states that were just set.
            initApps();
        }

        /// <summary>
        /// The threshold is mirrored only while isZgprs is true. For example, setting 12 makes the
        /// rientro control 12 as well. Otherwise the two values stay independent. Assigning Value
        /// throws ArgumentOutOfRangeException if the number lies outside the rientro control's
        /// Minimum/Maximum.
        /// </summary>
        private void numericUpDownBlackoutSoglia_ValueChanged(object sender, EventArgs e)
        {
            if (isZgprs == true)
            {
                numericUpDownRientroBlackoutSoglia.Value = numericUpDownBlackoutSoglia.Value;
            }
        }
        #endregion

        #region Dispose
        /// <summary>
        /// Designer-style disposal. The components container is released only on the
        /// explicit-dispose path (disposing true) and only if it was created. The base Form cleanup
        /// runs in every case.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion
    }
}
