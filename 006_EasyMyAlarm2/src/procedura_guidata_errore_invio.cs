/*
 * Resets the wizard after a failed Modbus send by re-enabling the send buttons, clearing and
 * hiding both progress bars, closing any open serial port and optionally showing the error.
 */
using System;
using System.Windows.Forms;
using System.Net.Sockets;
using Controlli;
using System.ComponentModel;

using Microsoft.Win32;
using System.IO.Ports;



namespace Easy_MyAlarm2
{
	/// <summary>
	/// Description of procedura_guidata.
	/// </summary>
	public partial class procedura_guidata : Form
	{
		public void sendModbusError(Exception ex, bool sh)
		{
			btnChangeCfg.Enabled = true;
			btnSendStrum.Enabled = true;
			Btn_InviaCfg.Enabled = true;
			pBar3.Value = 0;
			pBar3.Visible = false;
			pBar1.Value = 0;
			pBar1.Visible = false;

			if (mCom.Serial_isOpen())
			{
				// Close errors are swallowed so the optional error message still runs.
				try{mCom.Serial_Close();}
				catch(System.Exception){}
			}
			
			// When sh is false the cleanup runs without a dialog.
			if(sh)
				EasyUtil.visualizzaMsgErrore(Easy_MyAlarm2.Properties.Resources.SendErr, this, ex);
		}

		
	}
}
