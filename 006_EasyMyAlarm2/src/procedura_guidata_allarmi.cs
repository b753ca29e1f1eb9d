/*
 * Event handlers for a configuration form for alarm sections: digital inputs, counters, totals,
 * deltas, blackout, leaks, hours, boiler and a ring timer. The handlers keep dependent controls
 * enabled, disabled or reset to match each combo selection, and open a contact-selection dialog
 * whose chosen group is written back into the shared conf object. The second half talks to the
 * device over a serial Modbus RTU link through the shared mCom and mRtu objects, to write, read
 * and clear entries of the SIM phonebook. Each device exchange writes a command to register 9000
 * and then polls that same register until a status bit ends the wait. startComm must open and
 * configure the link first: setNumeroRubrica and cleanRubrica call it themselves, but
 * getNumeroRubrica expects the link to be open already.
 */
namespace Easy_MyAlarm2
{
	using DataTypes;
	using Easy_MyAlarm2.Properties;
	using Controlli;
    using System;
    using System.IO.Ports;
    using System.Threading;
    using System.Windows.Forms;

    /// <summary>
    /// Form di configurazione
    /// </summary>
    public partial class procedura_guidata : Form
    {
        

        /// <summary>
        /// Alarm type index 4 forces the EnablRientro combo for this input to its first entry and
        /// locks it. Any other type unlocks it but keeps whatever entry it already shows. Inputs 2
        /// to 4 below repeat this pattern with their own controls.
        /// </summary>
        private void comboBoxDigIn1TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn1TipoAl.SelectedIndex == 4)
            {
                // The index is set before the combo is disabled, so a locked combo always shows
                // entry 0. If the index actually changes, WinForms raises that combo's own
                // SelectedIndexChanged at this point.
                this.comboBoxDigIn1EnablRientro.SelectedIndex = 0;
                this.comboBoxDigIn1EnablRientro.Enabled = false;              
            }
            else
            {
                this.comboBoxDigIn1EnablRientro.Enabled = true;
            }
        }
        private void comboBoxDigIn2TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn2TipoAl.SelectedIndex == 4)
            {
                this.comboBoxDigIn2EnablRientro.SelectedIndex = 0;
                this.comboBoxDigIn2EnablRientro.Enabled = false;
            }
            else
            {
                this.comboBoxDigIn2EnablRientro.Enabled = true;
            }
        }
        private void comboBoxDigIn3TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn3TipoAl.SelectedIndex == 4)
            {
                this.comboBoxDigIn3EnablRientro.SelectedIndex = 0;
                this.comboBoxDigIn3EnablRientro.Enabled = false;
            }
            else
            {
                this.comboBoxDigIn3EnablRientro.Enabled = true;
            }
        }
        private void comboBoxDigIn4TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn4TipoAl.SelectedIndex == 4)
            {
                this.comboBoxDigIn4EnablRientro.SelectedIndex = 0;
                this.comboBoxDigIn4EnablRientro.Enabled = false;
            }
            else
            {
                this.comboBoxDigIn4EnablRientro.Enabled = true;
            }
        }
        /// <summary>
        /// Index 0 enables the numeric field. Any other index first sets the field to 0 and then
        /// disables it, so a disabled field never keeps a value typed earlier. Inputs 2 to 4, the
        /// Delta handlers and the Leak handlers below follow the same scheme.
        /// </summary>
        private void comboBoxDigIn1InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {            
            if (this.comboBoxDigIn1InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDigIn1InibAl.Enabled = true;                
            }
            else
            {                
                // NumericUpDown throws ArgumentOutOfRangeException for a value outside
                // Minimum..Maximum, so this line needs the control's Minimum to be 0 or lower.
                this.numericUpDownDigIn1InibAl.Value = 0;
                this.numericUpDownDigIn1InibAl.Enabled = false;                
            }
        }
        private void comboBoxDigIn2InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn2InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDigIn2InibAl.Enabled = true;                
            }
            else
            {                
                this.numericUpDownDigIn2InibAl.Value = 0;
                this.numericUpDownDigIn2InibAl.Enabled = false;               
            }
        }
        private void comboBoxDigIn3InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn3InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDigIn3InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDigIn3InibAl.Value = 0;               
                this.numericUpDownDigIn3InibAl.Enabled = false;               
            }
        }
        private void comboBoxDigIn4InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDigIn4InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDigIn4InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDigIn4InibAl.Value = 0;               
                this.numericUpDownDigIn4InibAl.Enabled = false;                
            }
        }


        /// <summary>
        /// Index 0 disables the counter's whole alarm group box and index 1 enables it. Any other
        /// index, including -1 when the selection is cleared, leaves the group box as it was. Every
        /// EnableAl and Enable handler in this form uses the same two-branch rule.
        /// </summary>
        private void comboBoxCont1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxCont1EnableAl.SelectedIndex == 0)
            {
                this.groupBoxCont1Allarme.Enabled = false;
            }
            else if (this.comboBoxCont1EnableAl.SelectedIndex == 1)
            {
                this.groupBoxCont1Allarme.Enabled = true;
                
            }
        }
        private void comboBoxCont2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxCont2EnableAl.SelectedIndex == 0)
            {
                this.groupBoxCont2Allarme.Enabled = false;
            }
            else if (this.comboBoxCont2EnableAl.SelectedIndex == 1)
            {
                this.groupBoxCont2Allarme.Enabled = true;
            }
        }
        private void comboBoxCont3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxCont3EnableAl.SelectedIndex == 0)
            {
                this.groupBoxCont3Allarme.Enabled = false;
            }
            else if (this.comboBoxCont3EnableAl.SelectedIndex == 1)
            {
                this.groupBoxCont3Allarme.Enabled = true;
            }
        }
        private void comboBoxCont4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxCont4EnableAl.SelectedIndex == 0)
            {
                this.groupBoxCont4Allarme.Enabled = false;
            }
            else if (this.comboBoxCont4EnableAl.SelectedIndex == 1)
            {
                this.groupBoxCont4Allarme.Enabled = true;
            }
        }
        /// <summary>
        /// Opens the contact picker, seeded with counter 1's current alarm group. Only an OK result
        /// replaces conf.Cont1 with the dialog's alGroup. Cancel or closing the dialog keeps the
        /// previous group unchanged.
        /// </summary>
        private void ButtonCont1DestinatariAl_Click(object sender, EventArgs e)
        {
            // The phone and mail lists are passed by ref, so the dialog can replace the list
            // references held in conf itself, not only their contents. The same call shape is used
            // by every recipient button in this form.
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont1);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Cont1 = formSelContatti.alGroup;
            }
        }
        private void ButtonCont2DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont2);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Cont2 = formSelContatti.alGroup;
            }
        }
        private void ButtonCont3DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont3);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Cont3 = formSelContatti.alGroup;
            }
        }
        private void ButtonCont4DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont4);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Cont4 = formSelContatti.alGroup;
            }
        }


        /// <summary>
        /// Enables or disables the alarm group box for total 1 by the same 0/1 rule as the
        /// counters. Any other index leaves it untouched.
        /// </summary>
        private void comboBoxTot1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTot1EnableAl.SelectedIndex == 0)
            {
                this.groupBoxTot1Allarme.Enabled = false;
            }
            else if (this.comboBoxTot1EnableAl.SelectedIndex == 1)
            {
                this.groupBoxTot1Allarme.Enabled = true;
            }
        }
        private void comboBoxTot2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTot2EnableAl.SelectedIndex == 0)
            {
                this.groupBoxTot2Allarme.Enabled = false;
            }
            else if (this.comboBoxTot2EnableAl.SelectedIndex == 1)
            {
                this.groupBoxTot2Allarme.Enabled = true;
            }
        }
        private void comboBoxTot3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTot3EnableAl.SelectedIndex == 0)
            {
                this.groupBoxTot3Allarme.Enabled = false;
            }
            else if (this.comboBoxTot3EnableAl.SelectedIndex == 1)
            {
                this.groupBoxTot3Allarme.Enabled = true;
            }
        }
        private void comboBoxTot4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTot4EnableAl.SelectedIndex == 0)
            {
                this.groupBoxTot4Allarme.Enabled = false;
            }
            else if (this.comboBoxTot4EnableAl.SelectedIndex == 1)
            {
                this.groupBoxTot4Allarme.Enabled = true;
            }
        }
        /// <summary>
        /// Recipient selection for total 1. The conf.Tot1 group changes only when the picker closes
        /// with OK.
        /// </summary>
        private void ButtonTot1DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot1);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Tot1 = formSelContatti.alGroup;
            }
        }
        private void ButtonTot2DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot2);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Tot2 = formSelContatti.alGroup;
            }
        }
        private void ButtonTot3DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot3);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Tot3 = formSelContatti.alGroup;
            }
        }
        private void ButtonTot4DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot4);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Tot4 = formSelContatti.alGroup;
            }
        }


        /// <summary>
        /// Delta 1 alarm group box: index 0 disables it, index 1 enables it, and other indexes
        /// change nothing.
        /// </summary>
        private void comboBoxDelta1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta1EnableAl.SelectedIndex == 0)
            {
                this.groupBoxDelta1Allarme.Enabled = false;
            }
            else if (this.comboBoxDelta1EnableAl.SelectedIndex == 1)
            {
                this.groupBoxDelta1Allarme.Enabled = true;
            }
        }
        private void comboBoxDelta2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta2EnableAl.SelectedIndex == 0)
            {
                this.groupBoxDelta2Allarme.Enabled = false;
            }
            else if (this.comboBoxDelta2EnableAl.SelectedIndex == 1)
            {
                this.groupBoxDelta2Allarme.Enabled = true;
            }
        }

        private void comboBoxDelta3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta3EnableAl.SelectedIndex == 0)
            {
                this.groupBoxDelta3Allarme.Enabled = false;
            }
            else if (this.comboBoxDelta3EnableAl.SelectedIndex == 1)
            {
                this.groupBoxDelta3Allarme.Enabled = true;
            }
        }

        private void comboBoxDelta4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta4EnableAl.SelectedIndex == 0)
            {
                this.groupBoxDelta4Allarme.Enabled = false;
            }
            else if (this.comboBoxDelta4EnableAl.SelectedIndex == 1)
            {
                this.groupBoxDelta4Allarme.Enabled = true;
            }
        }
        /// <summary>
        /// Recipient picker for delta 1. conf.Delta1 is replaced only on an OK result.
        /// </summary>
        private void ButtonDelta1DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Delta1);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Delta1 = formSelContatti.alGroup;
            }
        }

        private void ButtonDelta2DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Delta2);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Delta2 = formSelContatti.alGroup;
            }
        }

        private void ButtonDelta3DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Delta3);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Delta3 = formSelContatti.alGroup;
            }
        }
        private void ButtonDelta4DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Delta4);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Delta4 = formSelContatti.alGroup;
            }
        }
        /// <summary>
        /// Index 0 keeps the delta 1 numeric field editable. Other indexes zero it before disabling
        /// it, as with the digital inputs.
        /// </summary>
        private void comboBoxDelta1InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta1InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDelta1InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDelta1InibAl.Value = 0;
                this.numericUpDownDelta1InibAl.Enabled = false;
            }
        }

        private void comboBoxDelta2InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta2InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDelta2InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDelta2InibAl.Value = 0;
                this.numericUpDownDelta2InibAl.Enabled = false;
            }
        }

        private void comboBoxDelta3InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta3InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDelta3InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDelta3InibAl.Value = 0;
                this.numericUpDownDelta3InibAl.Enabled = false;
            }
        }

        private void comboBoxDelta4InibAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxDelta4InibAl.SelectedIndex == 0)
            {
                this.numericUpDownDelta4InibAl.Enabled = true;
            }
            else
            {
                this.numericUpDownDelta4InibAl.Value = 0;
                this.numericUpDownDelta4InibAl.Enabled = false;
            }
        }
        /// <summary>
        /// Blackout enable does three things together: it toggles the alarm group box, it toggles
        /// the combo for the blackout return alarm, and it resets the threshold field. Only the
        /// return combo's Enabled state changes here. The return group box keeps whatever state
        /// that combo's own handler last gave it.
        /// </summary>
        private void comboBoxBlackoutEnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxBlackoutEnableAl.SelectedIndex == 0)
            {
                this.groupBoxBlackoutAllarme.Enabled = false;
                this.comboBoxRientroBlackoutEnableAl.Enabled = false;
                // Disabling stores 0 as the threshold, so a disabled blackout alarm never carries
                // an old threshold.
                this.numericUpDownBlackoutSoglia.Value = 0;
            }
            else if (this.comboBoxBlackoutEnableAl.SelectedIndex == 1)
            {
                this.groupBoxBlackoutAllarme.Enabled = true;
                this.comboBoxRientroBlackoutEnableAl.Enabled = true;
                // Every change to index 1 overwrites the threshold with 2, even if the user had
                // typed another value earlier. For example, switching 1 to 0 to 1 always ends at
                // 2.
                this.numericUpDownBlackoutSoglia.Value = 2;
            }
        }
        /// <summary>
        /// Index 0 disables the blackout return group box and index 1 enables it. The combo itself
        /// is enabled or disabled by the blackout enable handler above.
        /// </summary>
        private void comboBoxRientroBlackoutEnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxRientroBlackoutEnableAl.SelectedIndex == 0)
            {
                this.groupBoxRientroBlackoutAllarme.Enabled = false;
            }
            else if (this.comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
            {
                this.groupBoxRientroBlackoutAllarme.Enabled = true;
            }
        }
        /// <summary>
        /// Recipient picker for the blackout alarm. conf.Blackout is replaced only when the dialog
        /// returns OK.
        /// </summary>
        private void ButtonBlackoutDestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Blackout);               
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Blackout = formSelContatti.alGroup;
            }
        }
        /// <summary>
        /// Leak 1 group box follows the usual rule: index 0 disables it, index 1 enables it, and
        /// anything else leaves it alone.
        /// </summary>
        private void comboBoxLeak1Enable_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak1Enable.SelectedIndex == 0)
            {
                this.groupBoxLeak1.Enabled = false;
            }
            else if (this.comboBoxLeak1Enable.SelectedIndex == 1)
            {
                this.groupBoxLeak1.Enabled = true;
            }
        }
        private void comboBoxLeak2Enable_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak2Enable.SelectedIndex == 0)
            {
                this.groupBoxLeak2.Enabled = false;
            }
            else if (this.comboBoxLeak2Enable.SelectedIndex == 1)
            {
                this.groupBoxLeak2.Enabled = true;
            }
        }
        private void comboBoxLeak3Enable_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak3Enable.SelectedIndex == 0)
            {
                this.groupBoxLeak3.Enabled = false;
            }
            else if (this.comboBoxLeak3Enable.SelectedIndex == 1)
            {
                this.groupBoxLeak3.Enabled = true;
            }
        }
        private void comboBoxLeak4Enable_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak4Enable.SelectedIndex == 0)
            {
                this.groupBoxLeak4.Enabled = false;
            }
            else if (this.comboBoxLeak4Enable.SelectedIndex == 1)
            {
                this.groupBoxLeak4.Enabled = true;
            }
        }
        /// <summary>
        /// Recipient picker for leak 1. conf.Leak1 is replaced only on an OK result.
        /// </summary>
        private void ButtonLeak1Destinatari_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Leak1);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Leak1 = formSelContatti.alGroup;
            }
        }
        private void ButtonLeak2Destinatari_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Leak2);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Leak2 = formSelContatti.alGroup;
            }
        }
        private void ButtonLeak3Destinatari_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Leak3);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Leak3 = formSelContatti.alGroup;
            }
        }
        private void ButtonLeak4Destinatari_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Leak4);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Leak4 = formSelContatti.alGroup;
            }
        }
        /// <summary>
        /// Index 0 enables the leak 1 numeric field. Any other index sets it to 0 and disables it,
        /// so Minimum must allow 0.
        /// </summary>
        private void comboBoxLeak1Inib_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak1Inib.SelectedIndex == 0)
            {
                this.numericUpDownLeak1Inib.Enabled = true;
            }
            else
            {
                this.numericUpDownLeak1Inib.Value = 0;
                this.numericUpDownLeak1Inib.Enabled = false;
            }
        }
        private void comboBoxLeak2Inib_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak2Inib.SelectedIndex == 0)
            {
                this.numericUpDownLeak2Inib.Enabled = true;
            }
            else
            {
                this.numericUpDownLeak2Inib.Value = 0;
                this.numericUpDownLeak2Inib.Enabled = false;
            }
        }
        private void comboBoxLeak3Inib_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak3Inib.SelectedIndex == 0)
            {
                this.numericUpDownLeak3Inib.Enabled = true;
            }
            else
            {
                this.numericUpDownLeak3Inib.Value = 0;
                this.numericUpDownLeak3Inib.Enabled = false;
            }
        }
        private void comboBoxLeak4Inib_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxLeak4Inib.SelectedIndex == 0)
            {
                this.numericUpDownLeak4Inib.Enabled = true;
            }
            else
            {
                this.numericUpDownLeak4Inib.Value = 0;
                this.numericUpDownLeak4Inib.Enabled = false;
            }
        }



        /// <summary>
        /// Hours 1 alarm group box is disabled at index 0 and enabled at index 1. Other indexes
        /// change nothing.
        /// </summary>
        private void comboBoxHours1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxHours1EnableAl.SelectedIndex == 0)
            {
                this.groupBoxHours1Allarme.Enabled = false;
            }
            else if (this.comboBoxHours1EnableAl.SelectedIndex == 1)
            {
                this.groupBoxHours1Allarme.Enabled = true;
            }
        }
        private void comboBoxHours2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxHours2EnableAl.SelectedIndex == 0)
            {
                this.groupBoxHours2Allarme.Enabled = false;
            }
            else if (this.comboBoxHours2EnableAl.SelectedIndex == 1)
            {
                this.groupBoxHours2Allarme.Enabled = true;
            }
        }
        private void comboBoxHours3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxHours3EnableAl.SelectedIndex == 0)
            {
                this.groupBoxHours3Allarme.Enabled = false;
            }
            else if (this.comboBoxHours3EnableAl.SelectedIndex == 1)
            {
                this.groupBoxHours3Allarme.Enabled = true;
            }
        }
        private void comboBoxHours4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxHours4EnableAl.SelectedIndex == 0)
            {
                this.groupBoxHours4Allarme.Enabled = false;
            }
            else if (this.comboBoxHours4EnableAl.SelectedIndex == 1)
            {
                this.groupBoxHours4Allarme.Enabled = true;
            }
        }
        /// <summary>
        /// Recipient picker for hours 1. conf.Hours1 is updated only when the dialog closes with
        /// OK.
        /// </summary>
        private void ButtonHours1DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Hours1);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Hours1 = formSelContatti.alGroup;
            }
        }
        private void ButtonHours2DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Hours2);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Hours2 = formSelContatti.alGroup;
            }
        }
        private void ButtonHours3DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Hours3);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Hours3 = formSelContatti.alGroup;
            }
        }
        private void ButtonHours4DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Hours4);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.Hours4 = formSelContatti.alGroup;
            }
        }






        

        private void comboBoxAckRing_SelectedIndexChanged(object sender, EventArgs e)
        {            
        }

        /// <summary>
        /// Ring activation drives both the UI and the ring timer held in conf.timers. Index 0
        /// disables the group box and clears the timer's protection and enabled flags. Index 1
        /// enables the group box and sets both flags. For any other index the timer is still put
        /// back and the grid rebuilt, with no change to its flags.
        /// </summary>
        private void comboBoxRingAttivazione_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The cast needs the entry at timer_ring_index to be a clsTimerCalendario; any other
            // type throws InvalidCastException here. The index must also be inside the list's
            // bounds.
            clsTimerCalendario t = (clsTimerCalendario)this.conf.timers[timer_ring_index];
            if (this.comboBoxRingAttivazione.SelectedIndex == 0)
            {
                this.groupBoxRingAttivazione.Enabled = false;
                t.setProtection(false);
                t.setEnabled(false);
            }
            else if (this.comboBoxRingAttivazione.SelectedIndex == 1)
            {
                this.groupBoxRingAttivazione.Enabled = true;
                t.setProtection(true);
                t.setEnabled(true);
            }
            // Removing and inserting at the same index puts t back in its original slot, so the
            // timer order, and the grid built from it, stay the same.
            this.conf.timers.RemoveAt(timer_ring_index);
            this.conf.timers.Insert(timer_ring_index, t);
            // Rebuilding the grid makes it show the new protection and enabled flags straight
            // after the combo changes.
            this.conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }







        /// <summary>
        /// Copies the selected unit text into all six temperature unit text boxes, so they always
        /// match the combo. SelectedItem is null when nothing is selected, and calling ToString on
        /// it would then throw, so the handler needs a selection.
        /// </summary>
        private void comboBoxUnitaMisuraCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.textBoxUnitaTemp1.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();
            this.textBoxUnitaTemp2.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();
            this.textBoxUnitaTemp3.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();
            this.textBoxUnitaTemp4.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();
            this.textBoxUnitaTemp5.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();
            this.textBoxUnitaTemp6.Text = this.comboBoxUnitaMisuraCaldaia.SelectedItem.ToString();

        }

        /// <summary>
        /// Comfort section of the boiler: index 0 disables its group box, index 1 enables it, and
        /// other indexes leave it unchanged.
        /// </summary>
        private void comboBoxComfortEnableCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxComfortEnableCaldaia.SelectedIndex == 0)
            {
                this.groupBoxComfortCaldaia.Enabled = false;
            }
            else if (this.comboBoxComfortEnableCaldaia.SelectedIndex == 1)
            {
                this.groupBoxComfortCaldaia.Enabled = true;
            }

        }

        private void comboBoxTMaxEnableCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTMaxEnableCaldaia.SelectedIndex == 0)
            {
                this.groupBoxTMaxCaldaia.Enabled = false;
            }
            else if (this.comboBoxTMaxEnableCaldaia.SelectedIndex == 1)
            {
                this.groupBoxTMaxCaldaia.Enabled = true;
            }

        }

        private void comboBoxTMinEnableCaldaia_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (this.comboBoxTMinEnableCaldaia.SelectedIndex == 0)
            {
                this.groupBoxTMinCaldaia.Enabled = false;
            }
            else if (this.comboBoxTMinEnableCaldaia.SelectedIndex == 1)
            {
                this.groupBoxTMinCaldaia.Enabled = true;
            }

        }

        /// <summary>
        /// Recipient picker for the boiler maximum-temperature alarm. conf.TempMax changes only on
        /// an OK result.
        /// </summary>
        private void ButtonTMaxDestinatariCaldaia_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.TempMax);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.TempMax = formSelContatti.alGroup;
            }

        }
        private void ButtonTMinDestinatariCaldaia_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti formSelContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.TempMin);
            if (formSelContatti.ShowDialog() == DialogResult.OK)
            {
                this.conf.TempMin = formSelContatti.alGroup;
            }
        }

        /// <summary>
        /// Leaving the max hysteresis field copies its value into the min hysteresis field, so
        /// after focus leaves either field the two are equal. For example, enter 3 in the max field
        /// and tab away, and the min field becomes 3. The copy happens only on Leave, not while
        /// typing. The value must fit the target control's range, or NumericUpDown throws.
        /// </summary>
        private void numericUpDownTMaxIsteresiCaldaia_Leave(object sender, EventArgs e)
        {
            this.numericUpDownTMinIsteresiCaldaia.Value = this.numericUpDownTMaxIsteresiCaldaia.Value;
        }

        /// <summary>
        /// Mirror of the handler above: leaving the min hysteresis field copies its value into the
        /// max field.
        /// </summary>
        private void numericUpDownTMinIsteresiCaldaia_Leave(object sender, EventArgs e)
        {
            this.numericUpDownTMaxIsteresiCaldaia.Value = this.numericUpDownTMinIsteresiCaldaia.Value;
        }






        /// <summary>
        /// Common failure path for SIM operations. It closes the port if it is still open, shows
        /// the SimError resource message owned by this form, re-enables the extended phonebook
        /// group box and resets the SIM progress bar to 0.
        /// </summary>
        private void simOperationFail(Exception ex = null)
        {
            if (this.mCom.Serial_isOpen())
            {
                this.mCom.Serial_Close();
            }
            EasyUtil.visualizzaMsg(Resources.SimError, this);
            this.GroupBoxRubricaEstesa.Enabled = true;                     
           
           
            this.ProgressBarSim.Value = 0;
           
        }
        /// <summary>
        /// Adds a number to the in-memory SIM phonebook list conf.simBook. Index 0 means the entry
        /// takes the slot from SimGetFirstFreeIndex, and any other value is used as the slot as
        /// given. The reserved flag is set only when riservata is true. For example, ("123", 0)
        /// takes the first free slot, while ("123", 7) uses slot 7.
        /// </summary>
        private void aggiungiSIMDatagrid(string numero, int index = 0, bool riservata = false)
        {
            Contact t = new Contact();
            t.contatto = numero;
            if (index == 0)
                t.indice = this.conf.SimGetFirstFreeIndex();
            else
                t.indice = index;
            if (riservata)
                t.reserved = true;
            // The entry is added only when checkNumeroDoppio returns true. When it returns false,
            // nothing is added and the caller gets no signal, because the method returns void.
            if (this.conf.checkNumeroDoppio(t))
                this.conf.simBook.Add(t);      
        }
        /// <summary>
        /// Removes the first simBook entry whose indice matches and returns at once, so at most one
        /// entry is removed. If no entry matches, the list is left as it was.
        /// </summary>
        private void cancellaSIMDatagrid(int index)
        {
            for (int i = 0; i < this.conf.simBook.Count; i++)
            {
                if (this.conf.simBook[i].indice == index)
                {
                    this.conf.simBook.RemoveAt(i);
                    return;
                }
            }
        }
        /// <summary>
        /// Prepares the serial Modbus link used by every SIM exchange. An already-open port is
        /// closed first, so the port is always reopened with the settings below.
        /// </summary>
        private void startComm()
        {
            if (this.mCom.Serial_isOpen())
                this.mCom.Serial_Close();
            // Opens the port at 115200 baud, no parity, 8 data bits, 1 stop bit and no handshake.
            this.mCom.Serial_Open(this.com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);
            // The RTU object is bound to mCom and given a slave address of 1, 5 retries and a
            // timeout of 500. This happens whether or not the open succeeded.
            this.mRtu.Modbus_setSerial(ref this.mCom);
            this.mRtu.nRetry = 5;
            this.mRtu.Address = 1;
            this.mRtu.Timeout = 500;
            // DTR and RTS are raised only on an open port. If the open failed, simOperationFail
            // shows the error. startComm returns nothing, so its callers carry on after a failed
            // open.
            if (this.mCom.Serial_isOpen())
            {
                this.mCom.setDTR(true);
                this.mCom.setRTS(true);
            }
            else
            {
                this.simOperationFail(null);
            }
        }
        /// <summary>
        /// Writes one SIM phonebook entry to the device, then polls its status. The method closes
        /// the port itself once polling ends, moves the given progress bar from 0 to 100, and
        /// returns the last status word read so the caller can test its bits.
        /// </summary>
        private int setNumeroRubrica(string numero, int index, ref ProgressBar bar)
        {
            this.startComm();
            bar.Value = 0;
            // The 12-register block written to 9000 is laid out as: [0] the SIM_SET command, [1]
            // the slot index, and [2..11] the number packed by stringaToRegistro into 10 registers
            // starting at offset 2.
            int[] array = new int[12];
            array[0] = procedura_guidata.SIM_SET;
            array[1] = index;
            EasyUtil.stringaToRegistro(numero, 10, ref array, 2);
            byte[] array2 = this.mRtu.Write_Multiple_Register(9000, 12, ref array);
            // An empty reply to the write means the device did not acknowledge it. The method
            // returns 8192 at once, which is the same value as one of the status bits that stop
            // the poll below, so the caller can read both cases the same way.
            if (array2.Length == 0)
            {
                return 8192;
            }
            bar.Value = 20;
            array[0] = 0;
            // The loop ends when bit 32768 is set, when any of bits 4096, 8192 or 16384 is set, or
            // when the bar reaches 90. The bar starts at 20 and grows by 2 per 500 ms poll, so the
            // loop makes at most 35 polls, about 17.5 seconds. The status word is cleared before
            // the loop so the first test does not see SIM_SET's bits.
            while (!((array[0] & 32768) == 32768) & bar.Value < 90)
            {
                array = this.mRtu.Read_Holding_Registers(9000, 1);
                if ((array[0] & 4096) == 4096 || (array[0] & 8192) == 8192 || (array[0] & 16384) == 16384)
                {
                    break;
                }
                Thread.Sleep(500);
                // The bar value doubles as the poll counter: it is what ends the wait when no
                // status bit ever arrives.
                bar.Value += 2;
            }
            this.mCom.Serial_Close();
            bar.Value = 100;
            // The caller gets the raw status word, which may hold the completion bit, one of the
            // stop bits, or neither if the loop ran out at 90.
            return array[0];
        }
        /// <summary>
        /// Reads back one SIM phonebook entry. It writes the caller's 2-register query to 9000 and
        /// polls that register until bit 32768 is set. The link must already be open, because this
        /// method neither calls startComm nor closes the port. It returns true only when the final
        /// 12-register read returns data.
        /// </summary>
        private bool getNumeroRubrica(int[] query, ref int[] values)
        {
            byte[] array = this.mRtu.Write_Multiple_Register(9000, 2, ref query);
            if (array.Length == 0)
            {
                return false;
            }
            // Writing values[0] needs the caller's array to have at least one element. Because
            // values is passed by ref, the caller receives the arrays read inside the method, not
            // its own array.
            values[0] = 0;
            int i = 0;
            // After a first 500 ms wait, the loop polls at most 10 times, 500 ms apart, so the
            // total wait is about 5.5 seconds. Bits 8192 or 4096 in the status word end the read
            // with false.
            Thread.Sleep(500);
            while (!((values[0] & 32768) == 32768) & i < 10)
            {
                values = this.mRtu.Read_Holding_Registers(9000, 1);
                if ((values[0] & 8192) == 8192)
                {
                    return false;
                }
                if ((values[0] & 4096) == 4096)
                {
                    return false;
                }
                if (i > 100)
                {
                    return false;
                }
                Thread.Sleep(500);
                i++;
            }
            // The loop can also end because i reached 10 without the completion bit. This check
            // turns that timeout into false.
            if ((values[0] & 32768) != 32768)
            {
                return false;
            }
            // On success, values is replaced with 12 registers from 9000: the status word followed
            // by the entry's data.
            values = this.mRtu.Read_Holding_Registers(9000, 12);
            return values.Length != 0;
        }
        /// <summary>
        /// Sends the SIM_CLEAR command to 9000, then polls until the device reports no remaining
        /// contacts. It returns true when the count reaches 0, and false when the command gets no
        /// reply, a read comes back empty, or 20 polls pass, which is about 10 seconds.
        /// </summary>
        private bool cleanRubrica(ref ProgressBar bar)
        {
            bar.Value = 0;
            this.startComm();
            int[] array;
            // An empty reply to the single-register write means the command was not acknowledged,
            // so the method returns false.
            byte[] array2 = this.mRtu.Write_Single_Register(9000, procedura_guidata.SIM_CLEAR);
            if (array2.Length == 0)
            {
                return false;
            }
            bar.Value = 10;
            for (int i = 0; i < 20; i++)
            {
                Thread.Sleep(500);
                // The register address is looked up by the label "simNumbers" on every poll. Two
                // registers are read starting there.
                int regFromLabel = this.registri.getRegFromLabel("simNumbers");
                array = this.mRtu.Read_Holding_Registers(regFromLabel, 2);
                if (array.Length == 0)
                {
                    return false;
                }
                // The remaining-contact count is the high byte of the second register. For
                // example, array[1] = 0x0300 gives (0x0300 & 0xFF00) >> 8 = 3 contacts left, so
                // polling continues.
                int contattiResidui = (array[1] & 65280) >> 8;
                if (contattiResidui == 0)
                {
                    return true;
                }
                // The bar starts at 10 and grows by 8 per poll. Math.Min keeps it at 100 at most,
                // since 20 polls would otherwise reach 170.
                bar.Value = Math.Min(bar.Value + 8, 100);
            }
            // Reached when 20 polls pass and the count is still not 0.
            return false;
        }
        
    }
}
