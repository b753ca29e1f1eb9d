using System;
using System.Drawing;
using System.Windows.Forms;

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Richiesta del nuovo valore di un contatore o totalizzatore nella pagina di test: un campo numerico, OK e Annulla.
    /// Dopo OK il valore scelto e' in valore.
    /// </summary>
    public class frmSetTest : Form
    {
        public int valore;
        private NumericUpDown numValore;

        public frmSetTest(string titolo, int valore)
        {
            this.valore = valore;
            Text = titolo;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
            MaximizeBox = false;
            MinimizeBox = false;
            ClientSize = new Size(260, 90);

            numValore = new NumericUpDown();
            numValore.Minimum = int.MinValue;
            numValore.Maximum = int.MaxValue;
            numValore.Value = valore;
            numValore.SetBounds(15, 15, 230, 20);

            Button btnOK = new Button();
            btnOK.Text = "OK";
            btnOK.SetBounds(90, 50, 75, 25);
            btnOK.DialogResult = DialogResult.OK;
            Button btnAnnulla = new Button();
            btnAnnulla.Text = "Cancel";
            btnAnnulla.DialogResult = DialogResult.Cancel;
            btnAnnulla.SetBounds(170, 50, 75, 25);

            Controls.AddRange(new Control[] { numValore, btnOK, btnAnnulla });
            AcceptButton = btnOK;
            CancelButton = btnAnnulla;
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            if (DialogResult == DialogResult.OK) valore = (int)numValore.Value;
            base.OnFormClosing(e);
        }
    }
}
