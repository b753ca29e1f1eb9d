using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
#if EASY_ALRIVAN
using Easy_AlriVan.DataTypes;
#else
using Easy_MyAlarm2.DataTypes;
#endif

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Scelta dei destinatari di un allarme: i contatti telefonici e e-mail, ciascuno con la sua spunta, spuntati
    /// quando il loro gruppo e' nella maschera ricevuta. Dopo OK alGroup e' l'OR dei gruppi dei contatti spuntati.
    /// </summary>
    public class frmSelezioneContatti : Form
    {
        public uint alGroup;
        private CheckedListBox listaContatti;
        private List<Contact> contatti = new List<Contact>();

        public frmSelezioneContatti(ref List<Contact> telefoni, ref List<Contact> mail, uint gruppo)
        {
            alGroup = gruppo;
            Text = Properties.Resources.Contatto;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
            MaximizeBox = false;
            MinimizeBox = false;
            ClientSize = new Size(360, 300);

            listaContatti = new CheckedListBox();
            listaContatti.CheckOnClick = true;
            listaContatti.SetBounds(10, 10, 340, 240);
            contatti.AddRange(telefoni);
            contatti.AddRange(mail);
            foreach (Contact c in contatti)
            {
                listaContatti.Items.Add(c.contatto + "  (" + Properties.Resources.Gruppo + " 0x" + c.group.ToString("X") + ")", (c.group & gruppo) != 0);
            }

            Button btnOK = new Button();
            btnOK.Text = "OK";
            btnOK.SetBounds(190, 262, 75, 25);
            btnOK.DialogResult = DialogResult.OK;
            Button btnAnnulla = new Button();
            btnAnnulla.Text = "Cancel";
            btnAnnulla.DialogResult = DialogResult.Cancel;
            btnAnnulla.SetBounds(275, 262, 75, 25);

            Controls.AddRange(new Control[] { listaContatti, btnOK, btnAnnulla });
            AcceptButton = btnOK;
            CancelButton = btnAnnulla;
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            if (DialogResult == DialogResult.OK)
            {
                alGroup = 0;
                foreach (int i in listaContatti.CheckedIndices) alGroup |= contatti[i].group;
            }
            base.OnFormClosing(e);
        }
    }
}
