/*
 * Connects the wizard's alarm-action controls to conf by filling each alarm condition's three
 * command combo boxes and then reacting to the user's changes on them. fillActions hands every
 * combo box to conf.insertCommand together with one of three action collections: conf.azioniOut1,
 * conf.azioniOut2 or conf.azioniMisc, chosen by the combo's slot. Enable checkboxes switch the
 * matching actions group box on or off. Combo-box handlers pass the combo, its NumericUpDown and
 * the same collection to conf.checkTimedCommand. Third-slot handlers also call actionTakeOver with
 * all three combos of their condition, after that check.
 */
using System;
using System.Windows.Forms;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        #region Funzioni

        /// <summary>
        /// Every call passes both arguments by ref, so conf.insertCommand can replace the form's
        /// combo-box field or the collection field on conf itself, not only change the objects they
        /// point to. The calls come in groups of three per alarm condition. In each group, slot one
        /// (ComandoAl, Comando or Command1) goes with azioniOut1, slot two with azioniOut2 and slot
        /// three with azioniMisc. The SelectedIndexChanged handlers below repeat this pairing when
        /// they call checkTimedCommand, so changing a combo's collection here leaves its handler
        /// still passing the old one.
        /// </summary>
        private void fillActions()
        {
            //Area Ingressi Digitali1
            conf.insertCommand(ref comboBoxDigIn1ComandoAl, ref conf.azioniOut1);
            // Slot two of digital input 1; its handler,
            // comboBoxDigIn1Comando2Al_SelectedIndexChanged, also passes conf.azioniOut2.
            conf.insertCommand(ref comboBoxDigIn1Comando2Al, ref conf.azioniOut2);
            // Slot three takes azioniMisc; its handler is the one in the group that also calls
            // actionTakeOver.
            conf.insertCommand(ref comboBoxDigIn1Comando3Al, ref conf.azioniMisc);
            //Area Ingressi Digitali2
            conf.insertCommand(ref comboBoxDigIn2ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDigIn2Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDigIn2Comando3Al, ref conf.azioniMisc);
            //Area Ingressi Digitali3
            conf.insertCommand(ref comboBoxDigIn3ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDigIn3Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDigIn3Comando3Al, ref conf.azioniMisc);
            //Area Ingressi Digitali4
            conf.insertCommand(ref comboBoxDigIn4ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDigIn4Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDigIn4Comando3Al, ref conf.azioniMisc);
            //Area Ingressi Analogici1
            conf.insertCommand(ref ComboBoxInAn1ComandoAlHigh, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn1Comando2AlHigh, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn1Comando3AlHigh, ref conf.azioniMisc);
            // Low threshold triple; the number in each name (none, 2, 3) still marks the slot and
            // so the collection.
            conf.insertCommand(ref ComboBoxInAn1ComandoAlLow, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn1Comando2AlLow, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn1Comando3AlLow, ref conf.azioniMisc);
            // Max threshold triple, paired like High and Low.
            conf.insertCommand(ref ComboBoxInAn1ComandoAlMax, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn1Comando2AlMax, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn1Comando3AlMax, ref conf.azioniMisc);
            // Min threshold triple closes analog input 1.
            conf.insertCommand(ref ComboBoxInAn1ComandoAlMin, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn1Comando2AlMin, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn1Comando3AlMin, ref conf.azioniMisc);
            //Area Ingressi Analogici2
            conf.insertCommand(ref ComboBoxInAn2ComandoAlHigh, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn2Comando2AlHigh, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn2Comando3AlHigh, ref conf.azioniMisc);
            conf.insertCommand(ref ComboBoxInAn2ComandoAlLow, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn2Comando2AlLow, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn2Comando3AlLow, ref conf.azioniMisc);
            conf.insertCommand(ref ComboBoxInAn2ComandoAlMax, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn2Comando2AlMax, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn2Comando3AlMax, ref conf.azioniMisc);
            conf.insertCommand(ref ComboBoxInAn2ComandoAlMin, ref conf.azioniOut1);
            conf.insertCommand(ref ComboBoxInAn2Comando2AlMin, ref conf.azioniOut2);
            conf.insertCommand(ref ComboBoxInAn2Comando3AlMin, ref conf.azioniMisc);
            //Area Blackout
            conf.insertCommand(ref comboBoxBlackoutComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxBlackoutComando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxBlackoutComando3Al, ref conf.azioniMisc);
            //Area Contatori1
            conf.insertCommand(ref comboBoxCont1ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxCont1Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxCont1Comando3Al, ref conf.azioniMisc);
            //Area Contatori2
            conf.insertCommand(ref comboBoxCont2ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxCont2Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxCont2Comando3Al, ref conf.azioniMisc);
            //Area Contatori3
            conf.insertCommand(ref comboBoxCont3ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxCont3Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxCont3Comando3Al, ref conf.azioniMisc);
            //Area Contatori4
            conf.insertCommand(ref comboBoxCont4ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxCont4Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxCont4Comando3Al, ref conf.azioniMisc);
            //Area Totalizzatori1
            conf.insertCommand(ref comboBoxTot1ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTot1Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTot1Comando3Al, ref conf.azioniMisc);
            //Area Totalizzatori2
            conf.insertCommand(ref comboBoxTot2ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTot2Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTot2Comando3Al, ref conf.azioniMisc);
            //Area Totalizzatori3
            conf.insertCommand(ref comboBoxTot3ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTot3Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTot3Comando3Al, ref conf.azioniMisc);
            //Area Totalizzatori4
            conf.insertCommand(ref comboBoxTot4ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTot4Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTot4Comando3Al, ref conf.azioniMisc);
            //Area Delta1
            conf.insertCommand(ref comboBoxDelta1ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDelta1Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDelta1Comando3Al, ref conf.azioniMisc);
            //Area Delta2
            conf.insertCommand(ref comboBoxDelta2ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDelta2Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDelta2Comando3Al, ref conf.azioniMisc);
            //Area Delta3
            conf.insertCommand(ref comboBoxDelta3ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDelta3Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDelta3Comando3Al, ref conf.azioniMisc);
            //Area Delta4
            conf.insertCommand(ref comboBoxDelta4ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxDelta4Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxDelta4Comando3Al, ref conf.azioniMisc);
            //Area Rilevazione Dispersioni1
            conf.insertCommand(ref comboBoxLeak1Comando, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxLeak1Comando2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxLeak1Comando3, ref conf.azioniMisc);
            //Area Rilevazione Dispersioni2
            conf.insertCommand(ref comboBoxLeak2Comando, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxLeak2Comando2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxLeak2Comando3, ref conf.azioniMisc);
            //Area Rilevazione Dispersioni3
            conf.insertCommand(ref comboBoxLeak3Comando, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxLeak3Comando2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxLeak3Comando3, ref conf.azioniMisc);
            //Area Rilevazione Dispersioni4
            conf.insertCommand(ref comboBoxLeak4Comando, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxLeak4Comando2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxLeak4Comando3, ref conf.azioniMisc);
            //Area Ore Funzionamento1
            conf.insertCommand(ref comboBoxHours1ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxHours1Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxHours1Comando3Al, ref conf.azioniMisc);
            //Area Ore Funzionamento2
            conf.insertCommand(ref comboBoxHours2ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxHours2Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxHours2Comando3Al, ref conf.azioniMisc);
            //Area Ore Funzionamento3
            conf.insertCommand(ref comboBoxHours3ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxHours3Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxHours3Comando3Al, ref conf.azioniMisc);
            //Area Ore Funzionamento4
            conf.insertCommand(ref comboBoxHours4ComandoAl, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxHours4Comando2Al, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxHours4Comando3Al, ref conf.azioniMisc);
            //Area Ring
            conf.insertCommand(ref comboBoxRingCommand1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxRingCommand2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxRingCommand3, ref conf.azioniMisc);
            //Area Temperature Caldaia
            conf.insertCommand(ref comboBoxTMaxComando1Caldaia, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTMaxComando2Caldaia, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTMaxComando3Caldaia, ref conf.azioniMisc);
            // TMin triple, paired the same way as TMax.
            conf.insertCommand(ref comboBoxTMinComando1Caldaia, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxTMinComando2Caldaia, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxTMinComando3Caldaia, ref conf.azioniMisc);
            //Area Corrente Stromata
            conf.insertCommand(ref comboBoxCorrStrCommand1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxCorrStrCommand2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxCorrStrCommand3, ref conf.azioniMisc);
        }

        #endregion



        #region Events

        //----------------------------------------------------------------------

        private void checkBoxDigIn1EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            // The group box ends up Enabled exactly when the checkbox is Checked. Ticking
            // checkBoxDigIn1EseguiComandoAl turns groupBoxDigIn1Azioni on, and clearing it turns
            // it off. In WinForms a disabled GroupBox also disables every control it contains.
            // CheckedChanged is raised when Checked is set from code as well as by a click, so
            // assigning a checked state in code enables the group too.
            if (checkBoxDigIn1EseguiComandoAl.Checked == true)
            {
                this.groupBoxDigIn1Azioni.Enabled = true;
            }
            else
            {
                // Disabling keeps the contained controls' current values; it only blocks
                // interaction with them.
                this.groupBoxDigIn1Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Same checkbox-to-group mirror for digital input 2.
        /// </summary>
        private void checkBoxDigIn2EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxDigIn2EseguiComandoAl.Checked == true)
            {
                this.groupBoxDigIn2Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxDigIn2Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Same mirror for digital input 3: groupBoxDigIn3Azioni.Enabled follows the checkbox.
        /// </summary>
        private void checkBoxDigIn3EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxDigIn3EseguiComandoAl.Checked == true)
            {
                this.groupBoxDigIn3Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxDigIn3Azioni.Enabled = false;
            }
        }


        /// <summary>
        /// Same mirror for digital input 4.
        /// </summary>
        private void checkBoxDigIn4EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxDigIn4EseguiComandoAl.Checked == true)
            {
                this.groupBoxDigIn4Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxDigIn4Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Slot one of digital input 1: checkTimedCommand receives the combo,
        /// numericUpDownDigIn1TempoComandoAl and conf.azioniOut1, the same collection fillActions
        /// paired with this combo. SelectedIndexChanged also fires when SelectedIndex is assigned
        /// from code, so the check runs for selections made in code as well as by the user.
        /// </summary>
        private void comboBoxDigIn1ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn1ComandoAl, ref numericUpDownDigIn1TempoComandoAl, ref conf.azioniOut1);
        }

        /// <summary>
        /// Slot two uses its own NumericUpDown, numericUpDownDigIn1TempoComando2Al, and azioniOut2.
        /// </summary>
        private void comboBoxDigIn1Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn1Comando2Al, ref numericUpDownDigIn1TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Slot three does two things in order. It first runs the timed-command check for its own
        /// combo, then calls actionTakeOver across all three slots of the input.
        /// </summary>
        private void comboBoxDigIn1Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // Checked against azioniMisc, matching the collection fillActions gave this combo.
            conf.checkTimedCommand(ref comboBoxDigIn1Comando3Al, ref numericUpDownDigIn1TempoComando3Al, ref conf.azioniMisc);
            // Arguments go in slot order, one, two, three, all from the same input. Of digital
            // input 1's three combo handlers, this is the one that calls actionTakeOver, so a
            // change on slot one or slot two alone does not trigger it.
            actionTakeOver(ref comboBoxDigIn1ComandoAl, ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al);
        }

        /// <summary>
        /// Digital input 2 handlers mirror input 1 with the DigIn2 combos and the
        /// numericUpDownDigIn2TempoComando spinners.
        /// </summary>
        private void comboBoxDigIn2ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn2ComandoAl, ref numericUpDownDigIn2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDigIn2Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn2Comando2Al, ref numericUpDownDigIn2TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Slot three of digital input 2, same check-then-takeover order.
        /// </summary>
        private void comboBoxDigIn2Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn2Comando3Al, ref numericUpDownDigIn2TempoComando3Al, ref conf.azioniMisc);
            // Same takeover call as for input 1, over the DigIn2 triple.
            actionTakeOver(ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al);
        }

        private void comboBoxDigIn3ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn3ComandoAl, ref numericUpDownDigIn3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDigIn3Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn3Comando2Al, ref numericUpDownDigIn3TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Slot three of digital input 3, same check-then-takeover order.
        /// </summary>
        private void comboBoxDigIn3Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn3Comando3Al, ref numericUpDownDigIn3TempoComando3Al, ref conf.azioniMisc);
            actionTakeOver(ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al);
        }

        private void comboBoxDigIn4ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn4ComandoAl, ref numericUpDownDigIn4TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxDigIn4Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn4Comando2Al, ref numericUpDownDigIn4TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Slot three of digital input 4.
        /// </summary>
        private void comboBoxDigIn4Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxDigIn4Comando3Al, ref numericUpDownDigIn4TempoComando3Al, ref conf.azioniMisc);
            // Takeover over the DigIn4 triple.
            actionTakeOver(ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al);
        }

        /// <summary>
        /// Analog input 1 has one enable checkbox and one actions group box per threshold. This
        /// pair governs High only, so the Low, Max and Min groups are left as they are.
        /// </summary>
        private void CheckBoxComandoInAn1AlHigh_CheckedChanged(object sender, System.EventArgs e)
        {
            // Checked true enables groupBoxInAn1AzioniAlHigh; unchecked disables it.
            if (this.CheckBoxComandoInAn1AlHigh.Checked == true)
            {
                this.groupBoxInAn1AzioniAlHigh.Enabled = true;
            }
            else
            {
                this.groupBoxInAn1AzioniAlHigh.Enabled = false;
            }
        }

        /// <summary>
        /// Low threshold of analog input 1, same mirror.
        /// </summary>
        private void CheckBoxComandoInAn1AlLow_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn1AlLow.Checked == true)
            {
                this.groupBoxInAn1AzioniAlLow.Enabled = true;
            }
            else
            {
                this.groupBoxInAn1AzioniAlLow.Enabled = false;
            }
        }

        /// <summary>
        /// Max threshold of analog input 1.
        /// </summary>
        private void CheckBoxComandoInAn1AlMax_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn1AlMax.Checked == true)
            {
                this.groupBoxInAn1AzioniAlMax.Enabled = true;
            }
            else
            {
                this.groupBoxInAn1AzioniAlMax.Enabled = false;
            }
        }

        /// <summary>
        /// Min threshold of analog input 1.
        /// </summary>
        private void CheckBoxComandoInAn1AlMin_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn1AlMin.Checked == true)
            {
                this.groupBoxInAn1AzioniAlMin.Enabled = true;
            }
            else
            {
                this.groupBoxInAn1AzioniAlMin.Enabled = false;
            }
        }

        /// <summary>
        /// Analog input 2 repeats the four threshold checkboxes with its own InAn2 group boxes.
        /// </summary>
        private void CheckBoxComandoInAn2AlHigh_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn2AlHigh.Checked == true)
            {
                this.groupBoxInAn2AzioniAlHigh.Enabled = true;
            }
            else
            {
                this.groupBoxInAn2AzioniAlHigh.Enabled = false;
            }
        }

        private void CheckBoxComandoInAn2AlLow_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn2AlLow.Checked == true)
            {
                this.groupBoxInAn2AzioniAlLow.Enabled = true;
            }
            else
            {
                this.groupBoxInAn2AzioniAlLow.Enabled = false;
            }
        }

        private void CheckBoxComandoInAn2AlMax_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn2AlMax.Checked == true)
            {
                this.groupBoxInAn2AzioniAlMax.Enabled = true;
            }
            else
            {
                this.groupBoxInAn2AzioniAlMax.Enabled = false;
            }
        }

        /// <summary>
        /// Min threshold of analog input 2, the last analog checkbox handler.
        /// </summary>
        private void CheckBoxComandoInAn2AlMin_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.CheckBoxComandoInAn2AlMin.Checked == true)
            {
                this.groupBoxInAn2AzioniAlMin.Enabled = true;
            }
            else
            {
                this.groupBoxInAn2AzioniAlMin.Enabled = false;
            }
        }

        /// <summary>
        /// Analog slots pair with spinners named numericUpDownInAn1ComandoTimer, Timer2 and Timer3
        /// plus the threshold suffix. For High slot one that is
        /// numericUpDownInAn1ComandoTimerAlHigh with azioniOut1.
        /// </summary>
        private void ComboBoxInAn1ComandoAlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlHigh, ref numericUpDownInAn1ComandoTimerAlHigh, ref conf.azioniOut1);
        }

        private void ComboBoxInAn1Comando2AlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlHigh, ref numericUpDownInAn1ComandoTimer2AlHigh, ref conf.azioniOut2);
        }

        /// <summary>
        /// Slot three of the High threshold: the check against azioniMisc runs first, then takeover
        /// across the High triple.
        /// </summary>
        private void ComboBoxInAn1Comando3AlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlHigh, ref numericUpDownInAn1ComandoTimer3AlHigh, ref conf.azioniMisc);
            // The three combos passed all belong to the High threshold; no Low, Max or Min combo
            // is passed here.
            actionTakeOver(ref ComboBoxInAn1ComandoAlHigh, ref ComboBoxInAn1Comando2AlHigh, ref ComboBoxInAn1Comando3AlHigh);
        }

        /// <summary>
        /// Low threshold slot one, with numericUpDownInAn1ComandoTimerAlLow and azioniOut1.
        /// </summary>
        private void ComboBoxInAn1ComandoAlLow_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlLow, ref numericUpDownInAn1ComandoTimerAlLow, ref conf.azioniOut1);
        }

        private void ComboBoxInAn1Comando2AlLow_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlLow, ref numericUpDownInAn1ComandoTimer2AlLow, ref conf.azioniOut2);
        }

        /// <summary>
        /// The body matches the other third-slot handlers. The Low slot-three combo is checked with
        /// numericUpDownInAn1ComandoTimer3AlLow against azioniMisc, then actionTakeOver runs on the
        /// Low triple.
        /// </summary>
        private void ComboBoxInAn1Comando3AlLow_BackColorChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlLow, ref numericUpDownInAn1ComandoTimer3AlLow, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn1ComandoAlLow, ref ComboBoxInAn1Comando2AlLow, ref ComboBoxInAn1Comando3AlLow);
        }

        /// <summary>
        /// Max threshold slot one of analog input 1.
        /// </summary>
        private void ComboBoxInAn1ComandoAlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlMax, ref numericUpDownInAn1ComandoTimerAlMax, ref conf.azioniOut1);
        }

        private void ComboBoxInAn1Comando2AlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlMax, ref numericUpDownInAn1ComandoTimer2AlMax, ref conf.azioniOut2);
        }

        /// <summary>
        /// Max slot three; takeover over the Max triple.
        /// </summary>
        private void ComboBoxInAn1Comando3AlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlMax, ref numericUpDownInAn1ComandoTimer3AlMax, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn1ComandoAlMax, ref ComboBoxInAn1Comando2AlMax, ref ComboBoxInAn1Comando3AlMax);
        }

        /// <summary>
        /// Min threshold slot one of analog input 1.
        /// </summary>
        private void ComboBoxInAn1ComandoAlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlMin, ref numericUpDownInAn1ComandoTimerAlMin, ref conf.azioniOut1);
        }

        private void ComboBoxInAn1Comando2AlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlMin, ref numericUpDownInAn1ComandoTimer2AlMin, ref conf.azioniOut2);
        }

        private void ComboBoxInAn1Comando3AlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlMin, ref numericUpDownInAn1ComandoTimer3AlMin, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn1ComandoAlMin, ref ComboBoxInAn1Comando2AlMin, ref ComboBoxInAn1Comando3AlMin);
        }

        /// <summary>
        /// Analog input 2 handlers follow input 1 with the InAn2 combos and spinners.
        /// </summary>
        private void ComboBoxInAn2ComandoAlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlHigh, ref numericUpDownInAn2ComandoTimerAlHigh, ref conf.azioniOut1);
        }

        private void ComboBoxInAn2Comando2AlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlHigh, ref numericUpDownInAn2ComandoTimer2AlHigh, ref conf.azioniOut2);
        }

        /// <summary>
        /// High slot three for analog input 2.
        /// </summary>
        private void ComboBoxInAn2Comando3AlHigh_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlHigh, ref numericUpDownInAn2ComandoTimer3AlHigh, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn2ComandoAlHigh, ref ComboBoxInAn2Comando2AlHigh, ref ComboBoxInAn2Comando3AlHigh);
        }

        private void ComboBoxInAn2ComandoAlLow_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlLow, ref numericUpDownInAn2ComandoTimerAlLow, ref conf.azioniOut1);
        }

        private void ComboBoxInAn2Comando2AlLow_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlLow, ref numericUpDownInAn2ComandoTimer2AlLow, ref conf.azioniOut2);
        }

        /// <summary>
        /// Low slot three for analog input 2.
        /// </summary>
        private void ComboBoxInAn2Comando3AlLow_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlLow, ref numericUpDownInAn2ComandoTimer3AlLow, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn2ComandoAlLow, ref ComboBoxInAn2Comando2AlLow, ref ComboBoxInAn2Comando3AlLow);
        }

        private void ComboBoxInAn2ComandoAlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlMax, ref numericUpDownInAn2ComandoTimerAlMax, ref conf.azioniOut1);
        }

        private void ComboBoxInAn2Comando2AlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlMax, ref numericUpDownInAn2ComandoTimer2AlMax, ref conf.azioniOut2);
        }

        /// <summary>
        /// Max slot three for analog input 2.
        /// </summary>
        private void ComboBoxInAn2Comando3AlMax_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlMax, ref numericUpDownInAn2ComandoTimer3AlMax, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn2ComandoAlMax, ref ComboBoxInAn2Comando2AlMax, ref ComboBoxInAn2Comando3AlMax);
        }

        private void ComboBoxInAn2ComandoAlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlMin, ref numericUpDownInAn2ComandoTimerAlMin, ref conf.azioniOut1);
        }

        private void ComboBoxInAn2Comando2AlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlMin, ref numericUpDownInAn2ComandoTimer2AlMin, ref conf.azioniOut2);
        }

        /// <summary>
        /// Min slot three for analog input 2, which ends the analog handlers.
        /// </summary>
        private void ComboBoxInAn2Comando3AlMin_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlMin, ref numericUpDownInAn2ComandoTimer3AlMin, ref conf.azioniMisc);
            actionTakeOver(ref ComboBoxInAn2ComandoAlMin, ref ComboBoxInAn2Comando2AlMin, ref ComboBoxInAn2Comando3AlMin);
        }

        /// <summary>
        /// Counter 1 enable checkbox: groupBoxCont1Azioni.Enabled follows Checked, as for the
        /// digital inputs.
        /// </summary>
        private void checkBoxCont1EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxCont1EseguiComandoAl.Checked == true)
            {
                this.groupBoxCont1Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxCont1Azioni.Enabled = false;
            }
        }

        private void checkBoxCont2EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxCont2EseguiComandoAl.Checked == true)
            {
                this.groupBoxCont2Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxCont2Azioni.Enabled = false;
            }
        }

        private void checkBoxCont3EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxCont3EseguiComandoAl.Checked == true)
            {
                this.groupBoxCont3Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxCont3Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Counter 4 enable checkbox.
        /// </summary>
        private void checkBoxCont4EseguiComandoAl_CheckedChanged(object sender, System.EventArgs e)
        {
            if (checkBoxCont4EseguiComandoAl.Checked == true)
            {
                this.groupBoxCont4Azioni.Enabled = true;
            }
            else
            {
                this.groupBoxCont4Azioni.Enabled = false;
            }
        }

        /// <summary>
        /// Counter handlers use numericUpDownCont plus number plus TempoComando spinners, named
        /// like the digital inputs rather than in the analog Timer style.
        /// </summary>
        private void comboBoxCont1ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont1ComandoAl, ref numericUpDownCont1TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont1Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont1Comando2Al, ref numericUpDownCont1TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Counter 1 slot three.
        /// </summary>
        private void comboBoxCont1Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont1Comando3Al, ref numericUpDownCont1TempoComando3Al, ref conf.azioniMisc);
            // Takeover across the Cont1 triple, after the check.
            actionTakeOver(ref comboBoxCont1ComandoAl, ref comboBoxCont1Comando2Al, ref comboBoxCont1Comando3Al);
        }

        private void comboBoxCont2ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont2ComandoAl, ref numericUpDownCont2TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont2Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont2Comando2Al, ref numericUpDownCont2TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Counter 2 slot three, same order.
        /// </summary>
        private void comboBoxCont2Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont2Comando3Al, ref numericUpDownCont2TempoComando3Al, ref conf.azioniMisc);
            actionTakeOver(ref comboBoxCont2ComandoAl, ref comboBoxCont2Comando2Al, ref comboBoxCont2Comando3Al);
        }

        private void comboBoxCont3ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont3ComandoAl, ref numericUpDownCont3TempoComandoAl, ref conf.azioniOut1);
        }

        private void comboBoxCont3Comando2Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont3Comando2Al, ref numericUpDownCont3TempoComando2Al, ref conf.azioniOut2);
        }

        /// <summary>
        /// Counter 3 slot three, same order.
        /// </summary>
        private void comboBoxCont3Comando3Al_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxCont3Comando3Al, ref numericUpDownCont3TempoComando3Al, ref conf.azioniMisc);
            actionTakeOver(ref comboBoxCont3ComandoAl, ref comboBoxCont3Comando2Al, ref comboBoxCont3Comando3Al);
        }

        private void comboBoxCont4ComandoAl_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // Uses numericUpDownCont4TempoComandoAl and azioniOut1, the collection fillActions
            // gives comboBoxCont4ComandoAl.
            conf.checkTimedCommand(ref comboBoxCont4ComandoAl, ref numericUpDownCont4TempoComandoAl, ref conf.azioniOut1);
        }

        //----------------------------------------------------------------------
        #endregion
    }
}
