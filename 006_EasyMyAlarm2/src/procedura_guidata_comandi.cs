/*
 * Wires the wizard form's command controls to the shared `conf` object. Each check box turns its
 * group box of actions on or off. Each command combo sends itself, its paired numeric time control
 * and a command list to `conf.checkTimedCommand`. In the three-combo groups, the first combo goes
 * with `azioniOut1`, the second with `azioniOut2` and the third with `azioniMisc`. A change on the
 * third combo then passes all three combos to `actionTakeOver`. `fillComboComandi` fills the
 * fast-command and boiler combos from `conf.comandiVeloci`. The file also holds a key filter, a
 * blocking progress-bar wait and a check that makes the logger sampling value divide 1440 exactly.
 */
using System;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Timers;
using System.Windows.Forms;
using System.Drawing.Printing;

namespace Easy_MyAlarm2
{
	public partial class procedura_guidata : Form
	{
		/// <summary>
		/// Second slot of the Cont4 group: it is checked against `azioniOut2`, matching the second
		/// slot of every other group in this file. Keep this slot-to-list pairing when adding or
		/// renaming a section.
		/// </summary>
		private void comboBoxCont4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxCont4Comando2Al, ref this.numericUpDownCont4TempoComando2Al, ref this.conf.azioniOut2);
		}

		/// <summary>
		/// Third slot of the Cont4 group, checked against `azioniMisc`.
		/// </summary>
		private void comboBoxCont4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxCont4Comando3Al, ref this.numericUpDownCont4TempoComando3Al, ref this.conf.azioniMisc);
			// Runs only after the third combo has been checked. It receives the group's three
			// combos in slot order (first, second, third). Changes to the first or second combo
			// never reach `actionTakeOver`; only this third-slot handler calls it.
			this.actionTakeOver(ref this.comboBoxCont4ComandoAl, ref this.comboBoxCont4Comando2Al, ref this.comboBoxCont4Comando3Al);
		}
		/// <summary>
		/// The group box's `Enabled` always ends equal to the check box's `Checked`. In WinForms,
		/// disabling a group box also disables every child control in it. The children keep their
		/// values, so a section's saved actions remain in its controls while greyed out.
		/// </summary>
		private void checkBoxTot1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTot1EseguiComandoAl.Checked)
			{
				this.groupBoxTot1Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxTot1Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// Same rule for the Tot2 section: its action group box is usable only while the check box
		/// is ticked.
		/// </summary>
		private void checkBoxTot2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTot2EseguiComandoAl.Checked)
			{
				this.groupBoxTot2Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxTot2Azioni.Enabled = false;
			}
		}

		private void checkBoxTot3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTot3EseguiComandoAl.Checked)
			{
				this.groupBoxTot3Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxTot3Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// Same rule for Tot4; the four Tot handlers differ only in which check box and group box
		/// they touch.
		/// </summary>
		private void checkBoxTot4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTot4EseguiComandoAl.Checked)
			{
				this.groupBoxTot4Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxTot4Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// First slot of the Tot1 group, checked against `azioniOut1`. Each combo has its own
		/// numeric time control, so the slots' times do not affect one another.
		/// </summary>
		private void comboBoxTot1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot1ComandoAl, ref this.numericUpDownTot1TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxTot1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot1Comando2Al, ref this.numericUpDownTot1TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxTot1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Third slot of Tot1: `azioniMisc` is used here, not one of the output lists.
			this.conf.checkTimedCommand(ref this.comboBoxTot1Comando3Al, ref this.numericUpDownTot1TempoComando3Al, ref this.conf.azioniMisc);
			// Called after `checkTimedCommand` returns, so `actionTakeOver` sees the third combo
			// already processed. All three Tot1 combos are passed by reference.
			this.actionTakeOver(ref this.comboBoxTot1ComandoAl, ref this.comboBoxTot1Comando2Al, ref this.comboBoxTot1Comando3Al);
		}

		private void comboBoxTot2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot2ComandoAl, ref this.numericUpDownTot2TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxTot2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot2Comando2Al, ref this.numericUpDownTot2TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxTot2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot2Comando3Al, ref this.numericUpDownTot2TempoComando3Al, ref this.conf.azioniMisc);
			// Tot2 follows the Tot1 pattern; only its own three combos are passed, so groups never
			// act on each other.
			this.actionTakeOver(ref this.comboBoxTot2ComandoAl, ref this.comboBoxTot2Comando2Al, ref this.comboBoxTot2Comando3Al);
		}

		private void comboBoxTot3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot3ComandoAl, ref this.numericUpDownTot3TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxTot3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot3Comando2Al, ref this.numericUpDownTot3TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxTot3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot3Comando3Al, ref this.numericUpDownTot3TempoComando3Al, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxTot3ComandoAl, ref this.comboBoxTot3Comando2Al, ref this.comboBoxTot3Comando3Al);
		}

		private void comboBoxTot4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot4ComandoAl, ref this.numericUpDownTot4TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxTot4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot4Comando2Al, ref this.numericUpDownTot4TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxTot4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTot4Comando3Al, ref this.numericUpDownTot4TempoComando3Al, ref this.conf.azioniMisc);
			// Last of the four Tot groups. A new Tot section would need its own three handlers
			// with the same list order.
			this.actionTakeOver(ref this.comboBoxTot4ComandoAl, ref this.comboBoxTot4Comando2Al, ref this.comboBoxTot4Comando3Al);
		}

		/// <summary>
		/// Blackout has a single section, so one check box controls one action group box.
		/// </summary>
		private void checkBoxBlackoutEseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxBlackoutEseguiComandoAl.Checked)
			{
				this.groupBoxBlackoutAzioni.Enabled = true;
			}
			else
			{
				this.groupBoxBlackoutAzioni.Enabled = false;
			}
		}

		/// <summary>
		/// Blackout first slot, checked against `azioniOut1`.
		/// </summary>
		private void comboBoxBlackoutComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxBlackoutComandoAl, ref this.numericUpDownBlackoutTempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxBlackoutComando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxBlackoutComando2Al, ref this.numericUpDownBlackoutTempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxBlackoutComando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxBlackoutComando3Al, ref this.numericUpDownBlackoutTempoComando3Al, ref this.conf.azioniMisc);
			// The Blackout trio is handed over in slot order once its third combo has changed.
			this.actionTakeOver(ref this.comboBoxBlackoutComandoAl, ref this.comboBoxBlackoutComando2Al, ref this.comboBoxBlackoutComando3Al);
		}

		/// <summary>
		/// Delta1 check box: with it unticked, `groupBoxDelta1Azioni` and all its combos and time
		/// controls are disabled together.
		/// </summary>
		private void checkBoxDelta1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxDelta1EseguiComandoAl.Checked)
			{
				this.groupBoxDelta1Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxDelta1Azioni.Enabled = false;
			}
		}

		private void checkBoxDelta2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxDelta2EseguiComandoAl.Checked)
			{
				this.groupBoxDelta2Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxDelta2Azioni.Enabled = false;
			}
		}

		private void checkBoxDelta3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxDelta3EseguiComandoAl.Checked)
			{
				this.groupBoxDelta3Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxDelta3Azioni.Enabled = false;
			}
		}

		private void checkBoxDelta4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxDelta4EseguiComandoAl.Checked)
			{
				this.groupBoxDelta4Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxDelta4Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// Delta1 first slot; Delta2 to Delta4 below repeat the same Out1/Out2/Misc mapping.
		/// </summary>
		private void comboBoxDelta1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta1ComandoAl, ref this.numericUpDownDelta1TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxDelta1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta1Comando2Al, ref this.numericUpDownDelta1TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxDelta1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta1Comando3Al, ref this.numericUpDownDelta1TempoComando3Al, ref this.conf.azioniMisc);
			// Delta1 trio, passed first, second, third.
			this.actionTakeOver(ref this.comboBoxDelta1ComandoAl, ref this.comboBoxDelta1Comando2Al, ref this.comboBoxDelta1Comando3Al);
		}

		private void comboBoxDelta2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta2ComandoAl, ref this.numericUpDownDelta2TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxDelta2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta2Comando2Al, ref this.numericUpDownDelta2TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxDelta2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta2Comando3Al, ref this.numericUpDownDelta2TempoComando3Al, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxDelta2ComandoAl, ref this.comboBoxDelta2Comando2Al, ref this.comboBoxDelta2Comando3Al);
		}

		private void comboBoxDelta3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta3ComandoAl, ref this.numericUpDownDelta3TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxDelta3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta3Comando2Al, ref this.numericUpDownDelta3TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxDelta3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta3Comando3Al, ref this.numericUpDownDelta3TempoComando3Al, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxDelta3ComandoAl, ref this.comboBoxDelta3Comando2Al, ref this.comboBoxDelta3Comando3Al);
		}

		private void comboBoxDelta4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta4ComandoAl, ref this.numericUpDownDelta4TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxDelta4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta4Comando2Al, ref this.numericUpDownDelta4TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxDelta4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxDelta4Comando3Al, ref this.numericUpDownDelta4TempoComando3Al, ref this.conf.azioniMisc);
			// Delta4 trio, passed in the same slot order as every other group.
			this.actionTakeOver(ref this.comboBoxDelta4ComandoAl, ref this.comboBoxDelta4Comando2Al, ref this.comboBoxDelta4Comando3Al);
		}

		/// <summary>
		/// Leak sections use check boxes named without the `Al` suffix but behave like the others:
		/// `Enabled` follows `Checked`.
		/// </summary>
		private void checkBoxLeak1EseguiComando_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxLeak1EseguiComando.Checked)
			{
				this.groupBoxLeak1Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxLeak1Azioni.Enabled = false;
			}
		}

		private void checkBoxLeak2EseguiComando_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxLeak2EseguiComando.Checked)
			{
				this.groupBoxLeak2Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxLeak2Azioni.Enabled = false;
			}
		}

		private void checkBoxLeak3EseguiComando_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxLeak3EseguiComando.Checked)
			{
				this.groupBoxLeak3Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxLeak3Azioni.Enabled = false;
			}
		}

		private void checkBoxLeak4EseguiComando_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxLeak4EseguiComando.Checked)
			{
				this.groupBoxLeak4Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxLeak4Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// Leak1 first slot, checked against `azioniOut1` with its own time control.
		/// </summary>
		private void comboBoxLeak1Comando_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak1Comando, ref this.numericUpDownLeak1TempoComando, ref this.conf.azioniOut1);
		}

		private void comboBoxLeak1Comando2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak1Comando2, ref this.numericUpDownLeak1TempoComando2, ref this.conf.azioniOut2);
		}

		private void comboBoxLeak1Comando3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak1Comando3, ref this.numericUpDownLeak1TempoComando3, ref this.conf.azioniMisc);
			// Leak1 trio, handed to `actionTakeOver` after the third combo is checked.
			this.actionTakeOver(ref this.comboBoxLeak1Comando, ref this.comboBoxLeak1Comando2, ref this.comboBoxLeak1Comando3);
		}

		private void comboBoxLeak2Comando_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak2Comando, ref this.numericUpDownLeak2TempoComando, ref this.conf.azioniOut1);
		}

		private void comboBoxLeak2Comando2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak2Comando2, ref this.numericUpDownLeak2TempoComando2, ref this.conf.azioniOut2);
		}

		private void comboBoxLeak2Comando3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak2Comando3, ref this.numericUpDownLeak2TempoComando3, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxLeak2Comando, ref this.comboBoxLeak2Comando2, ref this.comboBoxLeak2Comando3);
		}

		private void comboBoxLeak3Comando_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak3Comando, ref this.numericUpDownLeak3TempoComando, ref this.conf.azioniOut1);
		}

		private void comboBoxLeak3Comando2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak3Comando2, ref this.numericUpDownLeak3TempoComando2, ref this.conf.azioniOut2);
		}

		private void comboBoxLeak3Comando3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak3Comando3, ref this.numericUpDownLeak3TempoComando3, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxLeak3Comando, ref this.comboBoxLeak3Comando2, ref this.comboBoxLeak3Comando3);
		}

		private void comboBoxLeak4Comando_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak4Comando, ref this.numericUpDownLeak4TempoComando, ref this.conf.azioniOut1);
		}

		private void comboBoxLeak4Comando2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak4Comando2, ref this.numericUpDownLeak4TempoComando2, ref this.conf.azioniOut2);
		}

		private void comboBoxLeak4Comando3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxLeak4Comando3, ref this.numericUpDownLeak4TempoComando3, ref this.conf.azioniMisc);
			// Leak4 trio; as elsewhere, only the third combo's handler makes this call.
			this.actionTakeOver(ref this.comboBoxLeak4Comando, ref this.comboBoxLeak4Comando2, ref this.comboBoxLeak4Comando3);
		}

		/// <summary>
		/// Hours1 check box: enables or disables `groupBoxHours1Azioni` to match the tick.
		/// </summary>
		private void checkBoxHours1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxHours1EseguiComandoAl.Checked)
			{
				this.groupBoxHours1Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxHours1Azioni.Enabled = false;
			}
		}

		private void checkBoxHours2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxHours2EseguiComandoAl.Checked)
			{
				this.groupBoxHours2Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxHours2Azioni.Enabled = false;
			}
		}

		private void checkBoxHours3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxHours3EseguiComandoAl.Checked)
			{
				this.groupBoxHours3Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxHours3Azioni.Enabled = false;
			}
		}

		private void checkBoxHours4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxHours4EseguiComandoAl.Checked)
			{
				this.groupBoxHours4Azioni.Enabled = true;
			}
			else
			{
				this.groupBoxHours4Azioni.Enabled = false;
			}
		}

		/// <summary>
		/// Hours1 first slot, checked against `azioniOut1`.
		/// </summary>
		private void comboBoxHours1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours1ComandoAl, ref this.numericUpDownHours1TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxHours1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours1Comando2Al, ref this.numericUpDownHours1TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxHours1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours1Comando3Al, ref this.numericUpDownHours1TempoComando3Al, ref this.conf.azioniMisc);
            // Hours1 trio, in slot order, after the `azioniMisc` check.
            this.actionTakeOver(ref this.comboBoxHours1ComandoAl, ref this.comboBoxHours1Comando2Al, ref this.comboBoxHours1Comando3Al);
		}

		private void comboBoxHours2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours2ComandoAl, ref this.numericUpDownHours2TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxHours2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours2Comando2Al, ref this.numericUpDownHours2TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxHours2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours2Comando3Al, ref this.numericUpDownHours2TempoComando3Al, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxHours2ComandoAl, ref this.comboBoxHours2Comando2Al, ref this.comboBoxHours2Comando3Al);
		}

		private void comboBoxHours3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours3ComandoAl, ref this.numericUpDownHours3TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxHours3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours3Comando2Al, ref this.numericUpDownHours3TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxHours3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours3Comando3Al, ref this.numericUpDownHours3TempoComando3Al, ref this.conf.azioniMisc);
			this.actionTakeOver(ref this.comboBoxHours3ComandoAl, ref this.comboBoxHours3Comando2Al, ref this.comboBoxHours3Comando3Al);
		}

		private void comboBoxHours4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours4ComandoAl, ref this.numericUpDownHours4TempoComandoAl, ref this.conf.azioniOut1);
		}

		private void comboBoxHours4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours4Comando2Al, ref this.numericUpDownHours4TempoComando2Al, ref this.conf.azioniOut2);
		}

		private void comboBoxHours4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxHours4Comando3Al, ref this.numericUpDownHours4TempoComando3Al, ref this.conf.azioniMisc);
			// Hours4 trio, the last of the Hours groups.
			this.actionTakeOver(ref this.comboBoxHours4ComandoAl, ref this.comboBoxHours4Comando2Al, ref this.comboBoxHours4Comando3Al);
		}

		/// <summary>
		/// Ring commands form one three-slot group with the same list mapping. No check box handler
		/// for this group appears in this file.
		/// </summary>
		private void comboBoxRingCommand1_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxRingCommand1, ref this.numericUpDownRingCommand1Time, ref this.conf.azioniOut1);
		}

		private void comboBoxRingCommand2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxRingCommand2, ref this.numericUpDownRingCommand2Time, ref this.conf.azioniOut2);
		}

		private void comboBoxRingCommand3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxRingCommand3, ref this.numericUpDownRingCommand3Time, ref this.conf.azioniMisc);
			// Ring trio, passed as command 1, 2 and 3 after command 3 is checked.
			this.actionTakeOver(ref this.comboBoxRingCommand1, ref this.comboBoxRingCommand2, ref this.comboBoxRingCommand3);
		}

		/// <summary>
		/// Boiler TMax check box: controls `groupBoxAzioniCaldaiaTmax` the same way the other
		/// sections do.
		/// </summary>
		private void checkBoxTMaxExeCom1Caldaia_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTMaxExeCom1Caldaia.Checked)
			{
				this.groupBoxAzioniCaldaiaTmax.Enabled = true;
			}
			else
			{
				this.groupBoxAzioniCaldaiaTmax.Enabled = false;
			}
		}

		/// <summary>
		/// Boiler TMin check box: the TMin action group is separate from the TMax one, so each can
		/// be enabled alone.
		/// </summary>
		private void checkBoxTMinExeCom1Caldaia_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxTMinExeCom1Caldaia.Checked)
			{
				this.groupBoxAzioniCaldaiaTmin.Enabled = true;
			}
			else
			{
				this.groupBoxAzioniCaldaiaTmin.Enabled = false;
			}
		}

		/// <summary>
		/// TMax first slot, checked against `azioniOut1`.
		/// </summary>
		private void comboBoxTMaxComando1Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMaxComando1Caldaia, ref this.numericUpDownTMaxTempoComando1Caldaia, ref this.conf.azioniOut1);
		}

		private void comboBoxTMaxComando2Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMaxComando2Caldaia, ref this.numericUpDownTMaxTempoComando2Caldaia, ref this.conf.azioniOut2);
		}

		private void comboBoxTMaxComando3Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMaxComando3Caldaia, ref this.numericUpDownTMaxTempoComando3Caldaia, ref this.conf.azioniMisc);
			// TMax trio, in slot order.
			this.actionTakeOver(ref this.comboBoxTMaxComando1Caldaia, ref this.comboBoxTMaxComando2Caldaia, ref this.comboBoxTMaxComando3Caldaia);
		}

		private void comboBoxTMinComando1Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMinComando1Caldaia, ref this.numericUpDownTMinTempoComando1Caldaia, ref this.conf.azioniOut1);
		}

		private void comboBoxTMinComando2Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMinComando2Caldaia, ref this.numericUpDownTMinTempoComando2Caldaia, ref this.conf.azioniOut2);
		}

		private void comboBoxTMinComando3Caldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxTMinComando3Caldaia, ref this.numericUpDownTMinTempoComando3Caldaia, ref this.conf.azioniMisc);
			// TMin trio, in slot order; it shares no combos with TMax.
			this.actionTakeOver(ref this.comboBoxTMinComando1Caldaia, ref this.comboBoxTMinComando2Caldaia, ref this.comboBoxTMinComando3Caldaia);
		}

		/// <summary>
		/// The boiler switch-on combo is checked against `comandiVeloci`, not the output lists.
		/// Both `Tcomfort` time controls are run through `checkTimedCommand` with this same combo.
		/// </summary>
		private void comboBoxComandoAccensioneCaldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxComandoAccensioneCaldaia, ref this.numericUpDownTempoComandoTcomfort1, ref this.conf.comandiVeloci);
			this.conf.checkTimedCommand(ref this.comboBoxComandoAccensioneCaldaia, ref this.numericUpDownTempoComandoTcomfort2, ref this.conf.comandiVeloci);
			// The label updates must come after both calls. They copy whatever `Visible` state
			// those calls leave on the numeric controls; earlier, they would show the previous
			// state. Labels 910 and 911 follow Tcomfort2; labels 912 and 913 follow Tcomfort1.
			this.label910.Visible = this.numericUpDownTempoComandoTcomfort2.Visible;
			this.label911.Visible = this.numericUpDownTempoComandoTcomfort2.Visible;
			this.label912.Visible = this.numericUpDownTempoComandoTcomfort1.Visible;
			this.label913.Visible = this.numericUpDownTempoComandoTcomfort1.Visible;
		}

		/// <summary>
		/// Same body as the switch-on handler. Both boiler combos drive the same two time controls
		/// and four labels, so the combo changed last decides what is shown.
		/// </summary>
		private void comboBoxComandoSpegnimentoCaldaia_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxComandoSpegnimentoCaldaia, ref this.numericUpDownTempoComandoTcomfort1, ref this.conf.comandiVeloci);
			this.conf.checkTimedCommand(ref this.comboBoxComandoSpegnimentoCaldaia, ref this.numericUpDownTempoComandoTcomfort2, ref this.conf.comandiVeloci);
			this.label910.Visible = this.numericUpDownTempoComandoTcomfort2.Visible;
			this.label911.Visible = this.numericUpDownTempoComandoTcomfort2.Visible;
			this.label912.Visible = this.numericUpDownTempoComandoTcomfort1.Visible;
			this.label913.Visible = this.numericUpDownTempoComandoTcomfort1.Visible;
		}

		/// <summary>
		/// `CorrStr` check box: `groupBoxCorrStrActions` is enabled only while it is ticked.
		/// </summary>
		private void checkBoxCorrStrExeAct_CheckedChanged(object sender, EventArgs e)
		{
			if (this.checkBoxCorrStrExeAct.Checked)
			{
				this.groupBoxCorrStrActions.Enabled = true;
			}
			else
			{
				this.groupBoxCorrStrActions.Enabled = false;
			}
		}

		/// <summary>
		/// `CorrStr` first slot, checked against `azioniOut1` with `numericUpDownCorrStrComTime1`.
		/// </summary>
		private void comboBoxCorrStrCommand1_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxCorrStrCommand1, ref this.numericUpDownCorrStrComTime1, ref this.conf.azioniOut1);
		}

		private void comboBoxCorrStrCommand2_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxCorrStrCommand2, ref this.numericUpDownCorrStrComTime2, ref this.conf.azioniOut2);
		}

		private void comboBoxCorrStrCommand3_SelectedIndexChanged(object sender, EventArgs e)
		{
			this.conf.checkTimedCommand(ref this.comboBoxCorrStrCommand3, ref this.numericUpDownCorrStrComTime3, ref this.conf.azioniMisc);
			// `CorrStr` trio, passed as command 1, 2 and 3 after command 3 has been checked.
			this.actionTakeOver(ref this.comboBoxCorrStrCommand1, ref this.comboBoxCorrStrCommand2, ref this.comboBoxCorrStrCommand3);
		}

		/// <summary>
		/// Fills 18 combos from the same `comandiVeloci` list: `ComboBoxFast0` to `ComboBoxFast15`,
		/// plus the two boiler combos. The boiler combos are later passed that same list by their
		/// `SelectedIndexChanged` handlers, so items and check use one source.
		/// </summary>
		private void fillComboComandi()
		{
            conf.insertCommand(ref ComboBoxFast0, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast1, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast2, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast3, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast4, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast5, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast6, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast7, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast8, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast9, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast10, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast11, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast12, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast13, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast14, ref conf.comandiVeloci);
            conf.insertCommand(ref ComboBoxFast15, ref conf.comandiVeloci);
            conf.insertCommand(ref comboBoxComandoAccensioneCaldaia, ref conf.comandiVeloci);
            conf.insertCommand(ref comboBoxComandoSpegnimentoCaldaia, ref conf.comandiVeloci);
		}
		/// <summary>
		/// Filters typed characters for the `Fast15` text box. Setting `Handled` drops a character
		/// before the box receives it; keys that pass are left alone.
		/// </summary>
		private void textBoxFast15_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Accepts characters for which `char.IsNumber` or `char.IsLetter` is true, plus
			// backspace, space, and the control characters a text box gets for Ctrl+V and Ctrl+C.
			// The non-short-circuit `&` evaluates every test, but the outcome is the same as with
			// `&&`.
			if (!char.IsNumber(e.KeyChar) & !char.IsLetter(e.KeyChar) & e.KeyChar != '\b' & e.KeyChar != '\u0016' & e.KeyChar != '\u0003' & e.KeyChar != ' ')
			{
				// Anything else is swallowed, e.g. '-' or '.', because all six tests hold for
				// them.
				e.Handled = true;
			}
		}

		/// <summary>
		/// Blocks the calling thread for about `secondi` seconds while stepping `bar` linearly from
		/// `start` towards `stop` every 100 ms. Nothing is returned; the only effect is on
		/// `bar.Value` plus the delay.
		/// </summary>
		private void attesaInutile(ref ProgressBar bar, int start, int stop, int secondi)
		{
			// Checked, so a `secondi` too large for the millisecond count to fit in an `int`
			// throws `OverflowException`. When `secondi` is 0 or negative, the loop never runs and
			// the bar is only set to `start`.
			int millisecondi = checked(secondi * 1000);
			int trascorsi = 0;
			// Assigning `ProgressBar.Value` throws `ArgumentOutOfRangeException` if the value lies
			// outside the bar's `Minimum`..`Maximum`. So `start` and `stop` must both be in that
			// range.
			bar.Value = start;
			while (trascorsi < millisecondi)
			{
				// Multiplies before dividing so integer division keeps precision. Example: start
				// 0, stop 100, secondi 2 gives 20 passes with elapsed 0, 100 … 1900, setting 0, 5
				// … 95. The last value written is 95, since the loop exits once elapsed reaches
				// 2000.
				bar.Value = checked(start + (stop - start) * trascorsi / millisecondi);
				trascorsi = checked(trascorsi + 100);
				// Each pass adds a fixed 100 ms to the count rather than measuring real time, so
				// the total wait is about `secondi` seconds plus loop overhead.
				Thread.Sleep(100);
			}
		}

		/// <summary>
		/// Makes the logger acquisition value divide 1440 exactly. A value that does not divide it
		/// is raised to the next divisor and the user is told the new value. A value above 1440 is
		/// rejected and the timer type combo is reset.
		/// </summary>
		private void checkTime_slot()
		{
			// Values up to and including 1440 are adjusted here; larger ones go to the else
			// branch.
			if (NumericUpDownTempoAcquisizioneLogger.Value <= 1440)
			{
				// Decimal division, then a cast to double to compare with its rounded value. A
				// `Value` of 0 would make the decimal division throw `DivideByZeroException`, so
				// this step relies on a non-zero value.
				double value = (double)(1440 / checked((decimal)NumericUpDownTempoAcquisizioneLogger.Value));
				// Exact divisors such as 30 (1440/30 = 48) skip the whole block, so no message is
				// shown and the value is left as entered.
				if (value != Math.Round(value))
				{
					bool trovato = false;
					// The search always ends by 1440 at the latest, because 1440/1440 = 1 is
					// whole. Example: 7 gives 205.71…, 8 gives 180, so the value becomes 8. Each
					// `++` is subject to the control's `Maximum`.
					while (!trovato)
					{
						checked { NumericUpDownTempoAcquisizioneLogger.Value++; }
						value = (double)(1440 / checked((decimal)NumericUpDownTempoAcquisizioneLogger.Value));
						if (value == Math.Round(value))
						{
							// Writes back 1440 divided by the quotient, which is the same number
							// the control already holds once the quotient is whole (1440/180 = 8).
							NumericUpDownTempoAcquisizioneLogger.Value = (decimal)(1440.0 / value);
							trovato = true;
						}
					}
					// The message is built from a resource string followed by the adjusted value.
					// It is only shown when the value had to change.
					EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.tempoCampionamentoErr + NumericUpDownTempoAcquisizioneLogger.Value.ToString(), this);
				}
			}
			else
			{
				// For values above 1440, no adjustment is tried; a different resource message is
				// shown instead.
				EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.tempoCampionamentoErr2, this);
				// Resets the timer type combo to its first entry, so the wizard does not continue
				// with the rejected setting. The too-large numeric value itself is left unchanged.
				ComboBoxTipoTimer.SelectedIndex = 0;
			}
		}
	}
}
