using System;
using System.Windows.Forms;
using Controlli;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        /// <summary>
        /// Ripristina i controlli dopo un errore di invio, chiude la porta seriale e, se richiesto, visualizza un messaggio di errore.
        /// </summary>
        /// <param name="ex">L'istanza di Exception che ha causato l'errore.</param>
        /// <param name="sh">Indica se visualizzare il messaggio di errore.</param>
        public void sendModbusError(Exception ex, bool sh)
        {
            // Re-enable all three send buttons so the user can retry the send after the failure.
            btnChangeCfg.Enabled = true;
            btnSendStrum.Enabled = true;
            Btn_InviaCfg.Enabled = true;
            pBar3.Value = 0;
            pBar3.Visible = false;

            pBar1.Value = 0;
            pBar1.Visible = false;

            // Close only if open; any exception from closing is swallowed so a port that fails to
            // close cannot stop the error message below.
            if (this.mCom.Serial_isOpen())
            {
                try
                {
                    mCom.Serial_Close();
                }
                catch (Exception)
                {
                }
            }

            if (sh)
            {
                // Shown only when sh is true, after the controls are reset.
                EasyUtil.visualizzaMsgErrore(Resources.SendErr, this, ex);
            }
        }
    }
}
