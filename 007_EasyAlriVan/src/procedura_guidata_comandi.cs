/*
 * Wires the wizard's drop-down and check-box events for event-driven commands. Each combo-box
 * change hands that combo, its paired time box and one of three action lists to
 * conf.checkTimedCommand. The first slot of an event uses azioniOut1, the second uses azioniOut2
 * and the third uses azioniMisc. Each "EseguiComando" check box enables or disables the group box
 * holding that event's actions. The Caldaia on and off combos are the exception: both are checked
 * against comandiVeloci and share two time boxes, and the labels beside those boxes are synced
 * after each change.
 */
using System;
using System.IO.Ports;
using System.Windows.Forms;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
//***************** Azioni a eventi tasti tendina ingressi analogici **********************

        #region Azioni a eventi tasti tendina per Comandi a eventi

        private void comboBoxCont1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont1, slot one. The combo, its paired time box and azioniOut1 all go by ref, so
            // checkTimedCommand acts on the form's own fields and could even replace them.
            conf.checkTimedCommand(ref comboBoxCont1ComandoAl, ref numericUpDownCont1TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont1, slot two, is checked against azioniOut2. The time box passed must be this
            // slot's own, since checkTimedCommand acts on whichever box it receives.
            conf.checkTimedCommand(ref comboBoxCont1Comando2Al, ref numericUpDownCont1TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxCont1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont1, slot three, uses azioniMisc instead of an Out list.
            conf.checkTimedCommand(ref comboBoxCont1Comando3Al, ref numericUpDownCont1TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxCont2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont2 keeps the same slot-to-list mapping as Cont1, starting with azioniOut1 for its
            // first combo.
            conf.checkTimedCommand(ref comboBoxCont2ComandoAl, ref numericUpDownCont2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont2's second combo and time box are checked against azioniOut2.
            conf.checkTimedCommand(ref comboBoxCont2Comando2Al, ref numericUpDownCont2TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxCont2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont2's third combo and time box are checked against azioniMisc.
            conf.checkTimedCommand(ref comboBoxCont2Comando3Al, ref numericUpDownCont2TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxCont3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont3, slot one, with azioniOut1. When copying a handler for another index, rename
            // both the combo and the time box, or one slot's change will touch another slot's box.
            conf.checkTimedCommand(ref comboBoxCont3ComandoAl, ref numericUpDownCont3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont3, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxCont3Comando2Al, ref numericUpDownCont3TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxCont3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont3, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxCont3Comando3Al, ref numericUpDownCont3TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxCont4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont4, the last of the Cont group, slot one with azioniOut1.
            conf.checkTimedCommand(ref comboBoxCont4ComandoAl, ref numericUpDownCont4TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont4, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxCont4Comando2Al, ref numericUpDownCont4TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxCont4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Cont4, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxCont4Comando3Al, ref numericUpDownCont4TempoComando3Al, ref conf.azioniMisc);
        }

        /// <summary>
        /// Enabled simply follows Checked. In WinForms a disabled GroupBox disables every control
        /// inside it, so Tot1's combos and time boxes can't be edited while unchecked, though their
        /// values are kept.
        /// </summary>
        private void checkBoxTot1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxTot1EseguiComandoAl.Checked)
            {
                groupBoxTot1Azioni.Enabled = true;
            }
            else
            {
                groupBoxTot1Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Same toggle for Tot2. The handler reads the check-box field rather than sender, so
        /// wiring it to another box would still read this one.
        /// </summary>
        private void checkBoxTot2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxTot2EseguiComandoAl.Checked)
            {
                groupBoxTot2Azioni.Enabled = true;
            }
            else
            {
                groupBoxTot2Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Tot3 toggle. CheckedChanged also fires when Checked is set from code, but only when the
        /// value actually changes, so setting it to its current value leaves the group untouched.
        /// </summary>
        private void checkBoxTot3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxTot3EseguiComandoAl.Checked)
            {
                groupBoxTot3Azioni.Enabled = true;
            }
            else
            {
                groupBoxTot3Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Tot4 toggle, following the same Checked-to-Enabled rule as the other three Tot boxes.
        /// </summary>
        private void checkBoxTot4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxTot4EseguiComandoAl.Checked)
            {
                groupBoxTot4Azioni.Enabled = true;
            }
            else
            {
                groupBoxTot4Azioni.Enabled = false;
            }
        }

        private void comboBoxTot1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot1, slot one, with azioniOut1. SelectedIndexChanged does not depend on Enabled, so
            // this still runs while the group box is disabled if SelectedIndex is set from code.
            conf.checkTimedCommand(ref comboBoxTot1ComandoAl, ref numericUpDownTot1TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxTot1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot1, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxTot1Comando2Al, ref numericUpDownTot1TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxTot1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot1, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxTot1Comando3Al, ref numericUpDownTot1TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxTot2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot2, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxTot2ComandoAl, ref numericUpDownTot2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxTot2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot2, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxTot2Comando2Al, ref numericUpDownTot2TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxTot2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot2, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxTot2Comando3Al, ref numericUpDownTot2TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxTot3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot3, slot one, with azioniOut1. Its two siblings below use azioniOut2 and
            // azioniMisc in that order.
            conf.checkTimedCommand(ref comboBoxTot3ComandoAl, ref numericUpDownTot3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxTot3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxTot3Comando2Al, ref numericUpDownTot3TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxTot3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxTot3Comando3Al, ref numericUpDownTot3TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxTot4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Tot4, slot one, with azioniOut1. Its siblings below follow with azioniOut2 and
            // azioniMisc.
            conf.checkTimedCommand(ref comboBoxTot4ComandoAl, ref numericUpDownTot4TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxTot4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxTot4Comando2Al, ref numericUpDownTot4TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxTot4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxTot4Comando3Al, ref numericUpDownTot4TempoComando3Al, ref conf.azioniMisc);
        }

        /// <summary>
        /// Blackout is a single event, so one check box guards a single action group rather than
        /// four numbered ones.
        /// </summary>
        private void checkBoxBlackoutEseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxBlackoutEseguiComandoAl.Checked)
            {
                groupBoxBlackoutAzioni.Enabled = true;
            }
            else
            {
                groupBoxBlackoutAzioni.Enabled = false;
            }
        }

        private void comboBoxBlackoutComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Blackout, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxBlackoutComandoAl, ref numericUpDownBlackoutTempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxBlackoutComando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Blackout, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxBlackoutComando2Al, ref numericUpDownBlackoutTempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxBlackoutComando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Blackout, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxBlackoutComando3Al, ref numericUpDownBlackoutTempoComando3Al, ref conf.azioniMisc);
        }

        /// <summary>
        /// Delta1 toggle. Enabled mirrors Checked, switching every action control inside
        /// groupBoxDelta1Azioni on or off together.
        /// </summary>
        private void checkBoxDelta1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxDelta1EseguiComandoAl.Checked)
            {
                groupBoxDelta1Azioni.Enabled = true;
            }
            else
            {
                groupBoxDelta1Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Delta2 toggle, with the same mirroring of Checked into Enabled.
        /// </summary>
        private void checkBoxDelta2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxDelta2EseguiComandoAl.Checked)
            {
                groupBoxDelta2Azioni.Enabled = true;
            }
            else
            {
                groupBoxDelta2Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Delta3 toggle. Only the group's Enabled state changes, and the combo selections inside
        /// survive being disabled.
        /// </summary>
        private void checkBoxDelta3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxDelta3EseguiComandoAl.Checked)
            {
                groupBoxDelta3Azioni.Enabled = true;
            }
            else
            {
                groupBoxDelta3Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Delta4 toggle, the last of the four Delta groups.
        /// </summary>
        private void checkBoxDelta4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxDelta4EseguiComandoAl.Checked)
            {
                groupBoxDelta4Azioni.Enabled = true;
            }
            else
            {
                groupBoxDelta4Azioni.Enabled = false;
            }
        }

        private void comboBoxDelta1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta1, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxDelta1ComandoAl, ref numericUpDownDelta1TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDelta1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta1, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxDelta1Comando2Al, ref numericUpDownDelta1TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxDelta1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta1, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxDelta1Comando3Al, ref numericUpDownDelta1TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxDelta2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta2, slot one, with azioniOut1. Its siblings below use azioniOut2 and azioniMisc.
            conf.checkTimedCommand(ref comboBoxDelta2ComandoAl, ref numericUpDownDelta2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDelta2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta2Comando2Al, ref numericUpDownDelta2TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxDelta2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta2Comando3Al, ref numericUpDownDelta2TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxDelta3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta3, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxDelta3ComandoAl, ref numericUpDownDelta3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDelta3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta3Comando2Al, ref numericUpDownDelta3TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxDelta3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta3Comando3Al, ref numericUpDownDelta3TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxDelta4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Delta4, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxDelta4ComandoAl, ref numericUpDownDelta4TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDelta4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta4Comando2Al, ref numericUpDownDelta4TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxDelta4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDelta4Comando3Al, ref numericUpDownDelta4TempoComando3Al, ref conf.azioniMisc);
        }

        /// <summary>
        /// Leak controls and handlers carry no "Al" suffix, unlike the other groups. The toggle
        /// itself is the same Checked-to-Enabled copy.
        /// </summary>
        private void checkBoxLeak1EseguiComando_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxLeak1EseguiComando.Checked)
            {
                groupBoxLeak1Azioni.Enabled = true;
            }
            else
            {
                groupBoxLeak1Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Leak2 toggle for groupBoxLeak2Azioni.
        /// </summary>
        private void checkBoxLeak2EseguiComando_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxLeak2EseguiComando.Checked)
            {
                groupBoxLeak2Azioni.Enabled = true;
            }
            else
            {
                groupBoxLeak2Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Leak3 toggle for groupBoxLeak3Azioni.
        /// </summary>
        private void checkBoxLeak3EseguiComando_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxLeak3EseguiComando.Checked)
            {
                groupBoxLeak3Azioni.Enabled = true;
            }
            else
            {
                groupBoxLeak3Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Leak4 toggle for groupBoxLeak4Azioni.
        /// </summary>
        private void checkBoxLeak4EseguiComando_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxLeak4EseguiComando.Checked)
            {
                groupBoxLeak4Azioni.Enabled = true;
            }
            else
            {
                groupBoxLeak4Azioni.Enabled = false;
            }
        }

        private void comboBoxLeak1Comando_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak1, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxLeak1Comando, ref numericUpDownLeak1TempoComando, ref conf.azioniOut1);
        }

        private void comboBoxLeak1Comando2_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak1, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxLeak1Comando2, ref numericUpDownLeak1TempoComando2, ref conf.azioniOut2);
        }

        private void comboBoxLeak1Comando3_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak1, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxLeak1Comando3, ref numericUpDownLeak1TempoComando3, ref conf.azioniMisc);
        }

        private void comboBoxLeak2Comando_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak2, slot one, with azioniOut1. Its siblings below use azioniOut2 and azioniMisc.
            conf.checkTimedCommand(ref comboBoxLeak2Comando, ref numericUpDownLeak2TempoComando, ref conf.azioniOut1);
        }

        private void comboBoxLeak2Comando2_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak2Comando2, ref numericUpDownLeak2TempoComando2, ref conf.azioniOut2);
        }

        private void comboBoxLeak2Comando3_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak2Comando3, ref numericUpDownLeak2TempoComando3, ref conf.azioniMisc);
        }

        private void comboBoxLeak3Comando_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak3, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxLeak3Comando, ref numericUpDownLeak3TempoComando, ref conf.azioniOut1);
        }

        private void comboBoxLeak3Comando2_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak3Comando2, ref numericUpDownLeak3TempoComando2, ref conf.azioniOut2);
        }

        private void comboBoxLeak3Comando3_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak3Comando3, ref numericUpDownLeak3TempoComando3, ref conf.azioniMisc);
        }

        private void comboBoxLeak4Comando_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Leak4, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxLeak4Comando, ref numericUpDownLeak4TempoComando, ref conf.azioniOut1);
        }

        private void comboBoxLeak4Comando2_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak4Comando2, ref numericUpDownLeak4TempoComando2, ref conf.azioniOut2);
        }

        private void comboBoxLeak4Comando3_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxLeak4Comando3, ref numericUpDownLeak4TempoComando3, ref conf.azioniMisc);
        }

        /// <summary>
        /// Hours1 toggle, enabling or disabling groupBoxHours1Azioni with the check box.
        /// </summary>
        private void checkBoxHours1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxHours1EseguiComandoAl.Checked)
            {
                groupBoxHours1Azioni.Enabled = true;
            }
            else
            {
                groupBoxHours1Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Hours2 toggle, with the same mirroring of Checked into Enabled.
        /// </summary>
        private void checkBoxHours2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxHours2EseguiComandoAl.Checked)
            {
                groupBoxHours2Azioni.Enabled = true;
            }
            else
            {
                groupBoxHours2Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Hours3 toggle for groupBoxHours3Azioni.
        /// </summary>
        private void checkBoxHours3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxHours3EseguiComandoAl.Checked)
            {
                groupBoxHours3Azioni.Enabled = true;
            }
            else
            {
                groupBoxHours3Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Hours4 toggle for groupBoxHours4Azioni.
        /// </summary>
        private void checkBoxHours4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxHours4EseguiComandoAl.Checked)
            {
                groupBoxHours4Azioni.Enabled = true;
            }
            else
            {
                groupBoxHours4Azioni.Enabled = false;
            }
        }

        private void comboBoxHours1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours1, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxHours1ComandoAl, ref numericUpDownHours1TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxHours1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours1, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxHours1Comando2Al, ref numericUpDownHours1TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxHours1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours1, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxHours1Comando3Al, ref numericUpDownHours1TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxHours2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours2, slot one, with azioniOut1. Its siblings below use azioniOut2 and azioniMisc.
            conf.checkTimedCommand(ref comboBoxHours2ComandoAl, ref numericUpDownHours2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxHours2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours2Comando2Al, ref numericUpDownHours2TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxHours2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours2Comando3Al, ref numericUpDownHours2TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxHours3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours3, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxHours3ComandoAl, ref numericUpDownHours3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxHours3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours3Comando2Al, ref numericUpDownHours3TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxHours3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours3Comando3Al, ref numericUpDownHours3TempoComando3Al, ref conf.azioniMisc);
        }

        private void comboBoxHours4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Hours4, slot one, with azioniOut1, followed by the azioniOut2 and azioniMisc slots.
            conf.checkTimedCommand(ref comboBoxHours4ComandoAl, ref numericUpDownHours4TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxHours4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours4Comando2Al, ref numericUpDownHours4TempoComando2Al, ref conf.azioniOut2);
        }

        private void comboBoxHours4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxHours4Comando3Al, ref numericUpDownHours4TempoComando3Al, ref conf.azioniMisc);
        }

        #endregion Azioni a eventi tasti tendina per Comandi a eventi

//***************** Fine Azioni a eventi tasti tendina ingressi analogici **********************

//***************** Azioni a eventi tasti tendina Programmazione Telefonica **********************

        private void comboBoxRingCommand1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Ring commands use the same three-slot mapping, with the first combo checked against
            // azioniOut1.
            conf.checkTimedCommand(ref comboBoxRingCommand1, ref numericUpDownRingCommand1Time, ref conf.azioniOut1);
        }

        private void comboBoxRingCommand2_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The second ring command is checked against azioniOut2.
            conf.checkTimedCommand(ref comboBoxRingCommand2, ref numericUpDownRingCommand2Time, ref conf.azioniOut2);
        }

        private void comboBoxRingCommand3_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The third ring command is checked against azioniMisc.
            conf.checkTimedCommand(ref comboBoxRingCommand3, ref numericUpDownRingCommand3Time, ref conf.azioniMisc);
        }

//***************** Fine Azioni a eventi per Programmazione Telefonica **********************

//***************** Azioni a eventi tasti tendina Caldaia **********************

        private void checkBoxTMaxExeCom1Caldaia_CheckedChanged(object sender, EventArgs e)
        {
            // Caldaia TMax toggle, enabling groupBoxAzioniCaldaiaTmax only while the check box is
            // ticked.
            if (checkBoxTMaxExeCom1Caldaia.Checked)
            {
                groupBoxAzioniCaldaiaTmax.Enabled = true;
            }
            else
            {
                groupBoxAzioniCaldaiaTmax.Enabled = false;
            }
        }

        private void checkBoxTMinExeCom1Caldaia_CheckedChanged(object sender, EventArgs e)
        {
            // Caldaia TMin toggle, enabling groupBoxAzioniCaldaiaTmin only while the check box is
            // ticked.
            if (checkBoxTMinExeCom1Caldaia.Checked)
            {
                groupBoxAzioniCaldaiaTmin.Enabled = true;
            }
            else
            {
                groupBoxAzioniCaldaiaTmin.Enabled = false;
            }
        }

        private void comboBoxTMaxComando1Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMax, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxTMaxComando1Caldaia, ref numericUpDownTMaxTempoComando1Caldaia, ref conf.azioniOut1);
        }

        private void comboBoxTMaxComando2Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMax, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxTMaxComando2Caldaia, ref numericUpDownTMaxTempoComando2Caldaia, ref conf.azioniOut2);
        }

        private void comboBoxTMaxComando3Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMax, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxTMaxComando3Caldaia, ref numericUpDownTMaxTempoComando3Caldaia, ref conf.azioniMisc);
        }

        private void comboBoxTMinComando1Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMin, slot one, with azioniOut1.
            conf.checkTimedCommand(ref comboBoxTMinComando1Caldaia, ref numericUpDownTMinTempoComando1Caldaia, ref conf.azioniOut1);
        }

        private void comboBoxTMinComando2Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMin, slot two, with azioniOut2.
            conf.checkTimedCommand(ref comboBoxTMinComando2Caldaia, ref numericUpDownTMinTempoComando2Caldaia, ref conf.azioniOut2);
        }

        private void comboBoxTMinComando3Caldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Caldaia TMin, slot three, with azioniMisc.
            conf.checkTimedCommand(ref comboBoxTMinComando3Caldaia, ref numericUpDownTMinTempoComando3Caldaia, ref conf.azioniMisc);
        }

        private void comboBoxComandoAccensioneCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The on combo is checked against comandiVeloci, the list fillComboComandi loads into
            // it, rather than a slot list. It is checked twice, once for each shared time box,
            // Tcomfort1 and Tcomfort2.
            conf.checkTimedCommand(ref comboBoxComandoAccensioneCaldaia, ref numericUpDownTempoComandoTcomfort1, ref conf.comandiVeloci);
            conf.checkTimedCommand(ref comboBoxComandoAccensioneCaldaia, ref numericUpDownTempoComandoTcomfort2, ref conf.comandiVeloci);
            // The labels copy the Visible state the two time boxes have after the calls, so these
            // lines must stay below them. Labels 910 and 911 follow Tcomfort2, and 912 and 913
            // follow Tcomfort1.
            label910.Visible = numericUpDownTempoComandoTcomfort2.Visible;
            label911.Visible = numericUpDownTempoComandoTcomfort2.Visible;
            label912.Visible = numericUpDownTempoComandoTcomfort1.Visible;
            label913.Visible = numericUpDownTempoComandoTcomfort1.Visible;
        }

        private void comboBoxComandoSpegnimentoCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The off combo drives the same two time boxes as the on combo, so whichever combo
            // changed last is the one whose calls ran on them most recently.
            conf.checkTimedCommand(ref comboBoxComandoSpegnimentoCaldaia, ref numericUpDownTempoComandoTcomfort1, ref conf.comandiVeloci);
            conf.checkTimedCommand(ref comboBoxComandoSpegnimentoCaldaia, ref numericUpDownTempoComandoTcomfort2, ref conf.comandiVeloci);
            // This is the same label sync as for the on combo, placed after the calls for the same
            // reason.
            label910.Visible = numericUpDownTempoComandoTcomfort2.Visible;
            label911.Visible = numericUpDownTempoComandoTcomfort2.Visible;
            label912.Visible = numericUpDownTempoComandoTcomfort1.Visible;
            label913.Visible = numericUpDownTempoComandoTcomfort1.Visible;
        }

//***************** Fine Azioni a eventi tasti tendina Caldaia **********************

    }
}
