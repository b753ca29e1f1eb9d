/*
 * Drives a step-by-step setup wizard for three module types over a Modbus RTU serial link. The
 * integer field stato indexes the tabs array, and nuovaTab shows exactly one page, tabs[stato].
 * The Back and Next handlers move stato through a fixed graph of steps and set the two buttons for
 * each step. Device search probes the serial ports with checkConnected, which sets moduloTipo and
 * fw. Those two fields then pick the status text, the file filters and the default configuration
 * file used later. Wizard settings such as the working directory and the language are kept in an
 * INI file through clsINI.
 */
using System;
using System.Threading;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using System.IO.Ports;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;


namespace Easy_ZE_4DI2AI2DO
{
	public partial class Procedura_guidata: System.Windows.Forms.Form
	{
		
		/// <summary>
		/// Section and key names passed to clsINI.INI_LEGGI and INI_SCRIVI; a changed value points
		/// the code at a different INI entry.
		/// </summary>
		public static string sezGenerale = "GENERAL";
		public static string sezHelp = "HELP-";
		public static string keyWkDir = "WORKING DIR";
		public static string keyLang = "LANGUAGE";
		public static string keyStart = "FIRSTSTART";
		public static string keyUpdate = "UPDATE";
		public static string keyUpdateName = "UPDATE-NAME";
		
		/// <summary>
		/// Module type codes stored in moduloTipo by checkConnected. Any value other than
		/// moduloZE4DI2AI2DO and moduloZE2AI is handled by the final else branches, so it is
		/// treated as moduloZ4DI2AI2DO.
		/// </summary>
		public static int moduloZE4DI2AI2DO = 0;
		public static int moduloZE2AI = 1;
		public static int moduloZ4DI2AI2DO = 2;
		
		/// <summary>
		/// Default configuration file for each module type, under a fixed subfolder of the user's
		/// Personal folder; loadCfgDefFromFile picks one of these paths by moduloTipo.
		/// </summary>
		public static string default_ini_ze4di2ai2do = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), @"Dratefen\\Easy_ZE_HW2\\default.ze4di2ai2dohw2");
		
		public static string default_ini_ze2ai = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), @"Dratefen\\Easy_ZE_HW2\\default.ze2aihw2");
		public static string default_ini_z4di2ai2do = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), @"Dratefen\\Easy_ZE_HW2\\default.z4di2ai2dohw2");
		
		/// <summary>
		/// Empties the menu strip and adds back only FileToolStripMenuItem1.
		/// </summary>
		public void EasySetupInit()
		{
			MenuStrip1.Items.Clear();
			MenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[]{this.FileToolStripMenuItem1});
		}

		/// <summary>
		/// Opens frmVisualizzaMessaggio in mode 2 with this form's location and size, and returns
		/// true only when the dialog closes with DialogResult.OK; any other result, including
		/// Cancel, gives false.
		/// </summary>
		public bool visualizzaConfermaMsg(string s)
		{
			frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(2, s, this.Location, (System.Drawing.Point)this.Size);
			if (msg.ShowDialog() == System.Windows.Forms.DialogResult.OK) return true;
			return false;
		}

		/// <summary>
		/// Shows a modal message in mode 1 and ignores the dialog result.
		/// </summary>
		public void visualizzaMsg(string s)
		{
			frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(1, s, this.Location, (System.Drawing.Point)this.Size);
			msg.ShowDialog();
		}
		
		/// <summary>
		/// Shows the message first; when ex is not null, a second modal dialog follows with the
		/// whole ex.ToString() text, stack trace included.
		/// </summary>
		public void visualizzaMsgErrore(string s, Exception ex)
		{
			frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(1, s, this.Location, (System.Drawing.Point)this.Size);
			msg.ShowDialog();
			if (! object.ReferenceEquals(ex, null))
			{
				frmVisualizzaMessaggio msg1 = new frmVisualizzaMessaggio(1, ex.ToString(), this.Location, (System.Drawing.Point)this.Size);
				msg1.ShowDialog();
			}
		}
		
		//########MENU'######################################################
		
		private void Procedura_guidata_Load(System.Object sender, System.EventArgs e)
		{
			int i;
			
			// Moves every page out of the TabControl into tabs, in design order. The array length
			// works out to TabCount, and each pass takes page 0, so tabs[i] ends up holding the
			// i-th designed page.
			this.tabs = new TabPage[Tab.TabCount - 1 + 1];
			for (i = 0; i <= this.tabs.Length - 1; i++)
			{
				this.tabs[i] = Tab.TabPages[0];
				Tab.TabPages.RemoveAt(0);
			}

			// From here on the TabControl holds exactly one page; nuovaTab depends on this because
			// it always removes index 0.
			this.stato = 0;
			Tab.TabPages.Add(tabs[stato]);
			Tab.TabPages[0].Text = "";

			this.btnIndietro.Enabled = false;
			this.btnAvanti.Enabled = false;
			this.ButtonHome.Enabled = true;
			this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			System.Version v = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;
			// Minor and Build are joined with no separator, so version 2.1.3 is shown as "VER
			// 2.13".
			this.Label_version.Text = string.Format("VER {0}.{1}{2}", v.Major, v.Minor, v.Build);

			// If the key is missing, wkdir is an empty string; it is later used as the initial
			// directory of the file dialogs.
			this.wkdir = clsINI.INI_LEGGI(this.inifile, sezGenerale, keyWkDir, "");
			
			this.gb4851.ForeColor = System.Drawing.Color.White;
			
		}
		
		/// <summary>
		/// Writes the chosen culture to the INI file only when the dialog returns OK. The parameter
		/// b only decides whether the avvertimentoRestart message is shown afterwards.
		/// </summary>
		private void cambiaLingua(bool b)
		{
			frmSelezioneLinguaggio langForm = new frmSelezioneLinguaggio(this.cult);
			
			if (langForm.ShowDialog() == System.Windows.Forms.DialogResult.OK) {
				clsINI.INI_SCRIVI(inifile, sezGenerale , keyLang, langForm.cult);
				if (b)
				{
					this.visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.avvertimentoRestart);
				}
			}
		}

		
		private void Procedura_guidata_FormClosed(System.Object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			
		}
		
	
		//########GESTIONE BARRA DEI MENU'###################################
		//##########################################################
		
		//tasto avanti
		private void btnAvanti_Click(System.Object sender, System.EventArgs e)
		{
			// Next transitions: 0→1, 5→12, 12→13 (or 12→6 for moduloZE2AI), 13→14, 14→3, 3→4, 4→6.
			// In any other state stato stays the same, and nuovaTab simply shows the current page
			// again.
			if (this.stato == 0)
			{
				this.stato = 1;
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = false;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			}
			else if (this.stato == 5)
			{                    
				// The baud selections are saved when leaving step 5; btnNuovaCfg_Click restores
				// them the next time a new configuration is started.
				this.lastBaudRateIndex1 = this.cmb485baud1.SelectedIndex;
				this.lastBaudRateIndex2 = this.cmb485baud2.SelectedIndex;
				this.stato = 12;
				this.btnAvanti.Enabled = true;
				this.btnIndietro.Enabled = true;
			}
			else if (this.stato == 12)
			{
				// moduloZE2AI skips steps 13, 14, 3 and 4 and goes straight to the final step 6.
				if(this.moduloTipo != moduloZE2AI)
				{
					this.stato = 13;
					this.btnAvanti.Enabled = true;
					this.btnIndietro.Enabled = true;
				}
				else
				{
					this.stato = 6;
					this.btnAvanti.Enabled = false;
					this.btnIndietro.Enabled = true;
				}
			}
            else if (this.stato == 13)
            {
                this.stato = 14;
                this.btnAvanti.Enabled = true;
                this.btnIndietro.Enabled = true;
            }
            else if (this.stato == 14)
			{
				this.stato = 3;
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = true;
			}
			else if (this.stato == 3)
			{
				this.stato = 4;
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = true;
				this.setTCP2onoff();
			}
			else if (this.stato == 4)
			{
				this.stato = 6;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
			}
			// Runs after every branch, so the page always matches the new stato.
			this.nuovaTab();
		}
		
		/// <summary>
		/// The text is the connected-module resource followed by the raw firmware register value;
		/// for example, fw = 12 gives "... FW:12".
		/// </summary>
		private void showStatoConnesso()
		{
			if (this.moduloTipo == moduloZE4DI2AI2DO)
			{
				this.txtStato.Text = System.String.Format("{0} FW:{1}", Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE4DI2AI2DO , this.fw);
			}
			else if (this.moduloTipo == moduloZE2AI)
			{
				this.txtStato.Text = System.String.Format("{0} FW:{1}", Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE2AI, this.fw);
			}
			else
			{
				this.txtStato.Text = System.String.Format("{0} FW:{1}", Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZ4DI2AI2DO, this.fw);
			}
		}
		
		private void showStatoDisconnesso()
		{
			this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
		}
		
		//nuova Tab
		private void nuovaTab()
		{
			// Relies on exactly one page being present; with an empty TabControl, RemoveAt(0)
			// would throw ArgumentOutOfRangeException.
			Tab.TabPages.RemoveAt(0);
			Tab.TabPages.Add(tabs[stato]);
			Tab.TabPages[0].Text = "";
		}
		
		
		//ricerca offline dei dispositivi
		private bool ricercaOffline()
		{
			// Probes the ports in descending name order and stops at the first one that answers.
			// Whether or not a device answers, the status is set to not connected and false is
			// returned.
			int i;
			string[] ricautComs = new string[0];
			
			ricautComs = this.mCom.Get_Serial();
			
			Array.Sort(ricautComs);
			Array.Reverse(ricautComs);
			if (ricautComs.Length > 0)
			{
				for (i = 0; i <= ricautComs.Length - 1; i++)
				{
					if (this.checkConnected(ricautComs[i]))
					{
						txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
						return false;
					}
				}
			}
			txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			return false;
		}
		
		
		private void btnRicercaAut_Click(System.Object sender, System.EventArgs e)
		{
			// These flags decide where a successful search leads: firmware update (11), test (10)
			// or connected (7). Clearing both here makes this button end at step 7.
			this.uploadFirmware = false;
			this.testMode = false;
			this.startRicercaAut();
		}
		
		private void startRicercaAut()
		{
			int i;
			
			// Shows the search page (step 2) and leaves offline mode first, so the buttons
			// disabled by a previous offline session are enabled again.
			this.stato = 2;
			this.nuovaTab();
			this.setOffline(false);
			
			this.btnIndietro.Enabled = false;
			this.btnAvanti.Enabled = false;
			
			this.pBarRicercaAut.Value = 0;
			
			this.ricautComs = this.mCom.Get_Serial();
			
			// Sorting and then reversing probes the ports in descending ordinal order, for example
			// COM3 before COM1.
			Array.Sort(ricautComs);
			Array.Reverse(ricautComs);
			if (ricautComs.Length > 0)
			{
				// With more than 10 ports, the user picks one in frmRicercaMan instead of scanning
				// them all. With 1 to 10 ports, TimerRA scans them one per tick.
				if (this.ricautComs.Length > 10)
				{
					//anche pulsante manuale + segnalazione su programmazione
					frmRicercaMan frmRicMan = new frmRicercaMan(this.Location, (System.Drawing.Point)this.Size);
					if (frmRicMan.ShowDialog() == System.Windows.Forms.DialogResult.OK)
					{
						if (!(this.checkConnected(frmRicMan.getCom())))
						{
							this.visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.NonTrovatoZ);
							this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
							this.stato = 1;
							this.nuovaTab();
							this.btnIndietro.Enabled = true;
							this.btnAvanti.Enabled = false;
						}
						else
						{
							// Records the position of the chosen port in the sorted list;
							// Array.IndexOf returns -1 if the name is not in the list.
							this.ricautIndCom = Array.IndexOf(this.ricautComs, frmRicMan.getCom());
							if(this.uploadFirmware)
							{
								this.stato=11;
								this.barUpdate.Visible = false;
								this.txtFwCode.Visible  = false;
								this.lblFwCode.Visible = false;
								this.stopUpdate.Visible = false;
	                            this.btnSendUpdateFw.Enabled = false;
								this.txtFWVersion.Text = System.String.Format("{0}", this.fw);
								this.btnIndietro.Enabled = true;
								this.btnAvanti.Enabled = false;
								this.nuovaTab();
								this.showStatoConnesso();
							}
							else if (this.testMode)
							{
								// Test mode needs a working Modbus exchange through receiveModbus
								// before it starts TimerTest; if that fails, the wizard goes back
								// to step 1.
								if (receiveModbus())
								{
									this.stato=10;
									this.pBarTest.Visible = true;
									this.btnIndietro.Enabled = true;
									this.btnAvanti.Enabled = false;
									this.nuovaTab();
									this.showStatoConnesso();
									this.initStatus();
									this.TimerTest.Start();
								}
								else
								{
									this.visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.NonTrovatoZ);
									this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
									this.stato = 1;
									this.nuovaTab();
									this.btnIndietro.Enabled = true;
									this.btnAvanti.Enabled = false;
								}
							}
							else
							{
								this.stato = 7;
								this.btnIndietro.Enabled = true;
								this.btnAvanti.Enabled = false;
								this.nuovaTab();
								
								if(this.moduloTipo == moduloZE4DI2AI2DO)
								{
									visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE4DI2AI2DO);
								}
								else if(this.moduloTipo == moduloZE2AI)
								{
									visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE2AI);
								}
								else
								{
									visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZ4DI2AI2DO);
								}
								
								this.showStatoConnesso();
							}
						}
                    }
					else
					{
						this.stato = 1;
						this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
						this.nuovaTab();
						this.btnIndietro.Enabled = true;
						this.btnAvanti.Enabled = false;
					}
				}
				else
				{
					// Starts the timed scan at the first port in the sorted list; TimerRA_Tick
					// advances ricautIndCom.
					this.ricautIndCom = 0;
					this.TimerRA.Start();
				}
			}
			else
			{
				// No serial ports were found, so the wizard goes back to step 1 with Next
				// disabled.
				this.stato = 1;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
				this.nuovaTab();
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = false;
			}
		}
		
      /// <summary>
      /// Calls Read_Holding_Registers on mRtu through late binding, with start register 0 and count
      /// 2, then sets fw and moduloTipo in the same way as checkConnected. It returns true whatever
      /// the reply, and a type byte that matches nothing leaves moduloTipo unchanged.
      /// </summary>
      private object readVersion(object mRtu)
      {
          int[] reply = new int[0];
          reply = (int[]) Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(mRtu, null, "Read_Holding_Registers", new object[] { 0, 2}, null, null, null);
          if (reply.Length == 2) {
              this.fw = reply[1];
              if ((reply[0] / 0x100) == 136) {
                  this.moduloTipo = moduloZE4DI2AI2DO;
              } else if ((reply[0] / 0x100) == 137) {
                  this.moduloTipo = moduloZE2AI;
              } else if ((reply[0] / 0x100) == 135) {
                  this.moduloTipo = moduloZ4DI2AI2DO;
              }
          }
          return true;
      }
		
		/// <summary>
		/// Closes any port left open, opens com, points mRtu at it (slave address 1, one retry) and
		/// reads holding registers 0 and 1. It returns true only when register 0 carries a known
		/// type byte. The port is closed on every path, so callers must open it again to talk to
		/// the device.
		/// </summary>
		private bool checkConnected(string com)
      {
          try {
              if (this.mCom.Serial_isOpen()) {
                  this.mCom.Serial_Close();
              }
              this.mCom.Serial_Open(com, 0x9600, Parity.None, 8, StopBits.Two, 200, Handshake.None);
              this.mRtu.Modbus_setSerial(ref mCom);
              this.mRtu.nRetry = 1;
              this.mRtu.Timeout = 0x3e8;
              this.mRtu.Address = 1;
              int[] reply = new int[0];
              // reply[0] carries the module type in its high byte and reply[1] the firmware value.
              reply = this.mRtu.Read_Holding_Registers(0, 2);
              // fw is updated whenever two registers come back, even if the type byte matches
              // nothing; in that case moduloTipo keeps its previous value.
              if (reply.Length == 2) {
                  this.fw = reply[1];
                  // Integer division by 0x100 keeps the high byte; for example, 0x8801 / 0x100 =
                  // 0x88 = 136, which selects moduloZE4DI2AI2DO.
                  if ((reply[0] / 0x100) == 136) {
                      this.moduloTipo = moduloZE4DI2AI2DO;
                      this.mCom.Serial_Close();
                      return true;
                  }
                  if ((reply[0] / 0x100) == 137) {
                      this.moduloTipo = moduloZE2AI;
                      this.mCom.Serial_Close();
                      return true;
                  }
                  if ((reply[0] / 0x100) == 135) {
                      this.moduloTipo = moduloZ4DI2AI2DO;
                      this.mCom.Serial_Close();
                      return true;
                  }
              }
              this.mCom.Serial_Close();
              return false;
          } catch (Exception) {
              try {
                  if (this.mCom.Serial_isOpen()) {
                      this.mCom.Serial_Close();
                  }
              } catch (Exception) {
              }
              return false;
          }
      }

		//tasto indietro
		private void btnIndietro_Click(System.Object sender, System.EventArgs e)
		{
			// Back transitions: 1→0, 3→14, 4→3, 5→1, 6→4, 7→1, 8→7, 9→8, 10→1, 11→1, 12→5, 13→12,
			// 14→13, 15→1.
			if (this.stato == 1)
			{
				this.stato = 0;
				this.btnIndietro.Enabled = false;
				this.btnAvanti.Enabled = false;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			}
			else if (this.stato == 3)
			{
				this.stato = 14;
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = false;
			}
			else if (this.stato == 4)
			{
				this.stato = 3;
				this.initMac();
				this.btnIndietro.Enabled = true;
				this.btnAvanti.Enabled = true;
			}
			else if (this.stato == 5)
			{
				// Both branches go to step 1; only the Next button differs, and it stays disabled
				// for moduloZ4DI2AI2DO.
				if(this.moduloTipo != moduloZ4DI2AI2DO){
					this.stato = 1;
					this.btnAvanti.Enabled = true;
					this.btnIndietro.Enabled = true;
				}else{
					this.stato = 1;
					this.btnAvanti.Enabled = false;
					this.btnIndietro.Enabled = true;
				}
				
			}
			else if (this.stato == 6)
			{
				// Both branches set the same values, so Back from step 6 goes to step 4 for every
				// module type, moduloZE2AI included.
				if(this.moduloTipo != moduloZE2AI)
				{
					this.stato = 4;
					this.btnAvanti.Enabled = true;
					this.btnIndietro.Enabled = true;
				}
				else
				{
					this.stato = 4;
					this.btnAvanti.Enabled = true;
					this.btnIndietro.Enabled = true;
				}
			}
			else if (this.stato == 7)
			{
				this.stato = 1;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			}
			else if (this.stato == 8)
			{
				this.stato = 7;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
			}
			else if (this.stato == 9)
			{
				this.stato = 8;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
			}
			else if (this.stato == 11)
			{
				this.stato = 1;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			}
			else if (this.stato == 10)
			{
				// The test timer is stopped before leaving step 10, so it no longer ticks once the
				// test page is gone.
				this.TimerTest.Stop();
				this.stato = 1;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
				this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
			}
			else if (this.stato == 12)
			{
				this.stato = 5;
				this.btnAvanti.Enabled = true;
				this.btnIndietro.Enabled = true;
			}
			else if (this.stato == 13)
			{
				this.stato = 12;
				this.btnAvanti.Enabled = true;
				this.btnIndietro.Enabled = true;
			}
            else if (this.stato == 14)
            {
                this.stato = 13;
                this.btnAvanti.Enabled = true;
                this.btnIndietro.Enabled = true;
            }
            else if (this.stato == 15)
			{
				this.stato = 1;
				this.btnAvanti.Enabled = false;
				this.btnIndietro.Enabled = true;
			}
			this.nuovaTab();
		}
		
		
		private void btnOffline_Click(System.Object sender, System.EventArgs e)
		{
			// Step 15 is the offline page; Back returns to step 1.
			this.stato = 15;
			this.nuovaTab();
			this.btnIndietro.Enabled = true;
			this.btnAvanti.Enabled = false;
			this.setOffline(true);
		}
		
		private void setOffline(bool b)
		{
			// Offline mode disables the load-from-device and send-configuration buttons and keeps
			// btnSendStrum enabled. Online mode enables all three.
			this.offline = b;
			if(b)
			{
				this.btnLoadStrum.Enabled = false;
				this.btnSendStrum.Enabled = true;
				this.Btn_InviaCfg.Enabled = false;
			}
			else
			{
				this.Btn_InviaCfg.Enabled = true;
				this.btnLoadStrum.Enabled = true;
				this.btnSendStrum.Enabled = true;
			}
		}
		private void TimerRA_Tick(System.Object sender, System.EventArgs e)
		{
			// Stops the timer before probing, which can block for the serial timeouts, so another
			// tick cannot start during the probe. The timer is restarted only when another port is
			// still to be tried.
			TimerRA.Stop();
			
			// Progress is computed before the current port is probed; for example, with 3 ports
			// the indexes 0, 1 and 2 give 0, 33 and 67 percent (66.67 rounded). The bar does not
			// reach 100 during the scan.
			this.pBarRicercaAut.Value = Convert.ToInt32(System.Math.Round((double)(this.ricautIndCom * 100) / ricautComs.Length));
			if (!checkConnected(this.ricautComs[this.ricautIndCom]))
			{
				this.ricautIndCom = this.ricautIndCom + 1;
				// After the last port fails, the search ends with a not-found message and a return
				// to step 1.
				if (this.ricautIndCom == this.ricautComs.Length)
				{
					this.visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.NonTrovatoZ);
					this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
					this.stato = 1;
					this.nuovaTab();
					this.btnIndietro.Enabled = true;
					this.btnAvanti.Enabled = false;
				}
				else
				{
					this.TimerRA.Start();
				}
			}
			else
			{
				// A port answered, so the flags set before the search choose the next step in the
				// same way as the manual-selection path in startRicercaAut.
				if(this.uploadFirmware)
				{
					this.stato=11;
					this.barUpdate.Visible = false;
					this.txtFwCode.Visible  = false;
					this.lblFwCode.Visible = false;
					this.stopUpdate.Visible = false;
                    this.btnSendUpdateFw.Enabled = false;
                    this.txtFWVersion.Text = System.String.Format("{0}", this.fw);
					this.btnIndietro.Enabled = true;
					this.btnAvanti.Enabled = false;
					this.nuovaTab();
					this.showStatoConnesso();
				}
				else if (testMode)
				{
					if (receiveModbus())
					{
						this.stato=10;
						this.pBarTest.Visible = true;
						this.btnIndietro.Enabled = true;
						this.btnAvanti.Enabled = false;
						this.nuovaTab();
						this.showStatoConnesso();
						this.initStatus();
						this.TimerTest.Start();
					}
					else
					{
						this.visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.NonTrovatoZ);
						this.txtStato.Text = Easy_ZE_4DI2AI2DO.My.Resources.Resources.StNonConnesso;
						this.stato = 1;
						this.nuovaTab();
						this.btnIndietro.Enabled = true;
						this.btnAvanti.Enabled = false;
					}
				}
				else
				{
					this.stato = 7;
					this.btnIndietro.Enabled = true;
					this.btnAvanti.Enabled = false;
					this.nuovaTab();
					
					if(this.moduloTipo == moduloZE4DI2AI2DO)
					{
						visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE4DI2AI2DO);
					}
					else if(this.moduloTipo == moduloZE2AI)
					{
						visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZE2AI);
					}
					else
					{
						visualizzaMsg(Easy_ZE_4DI2AI2DO.My.Resources.Resources.StConnessoZ4DI2AI2DO);
					}
					this.showStatoConnesso();
				}
			}
		}
		
		private void btnNuovaCfg_Click(System.Object sender, System.EventArgs e)
		{
			// Both branches choose step 5, the first configuration page, for every module type.
			if(this.moduloTipo == moduloZ4DI2AI2DO)
			{
				this.stato = 5;
			}
			else
			{
				this.stato = 5;
			}
			
			this.initMac();
			this.btnIndietro.Enabled = true;
			this.btnAvanti.Enabled = true;
			
			// Loads the defaults for the detected module type first, so the baud selections below
			// override whatever the file set.
			this.loadCfgDefFromFile();
			 
			// IIf returns the default index only when it equals the last index, so the result is
			// lastBaudRateIndex1 in both cases. A negative or out-of-range index makes the
			// SelectedIndex setter throw.
			this.cmb485baud1.SelectedIndex = Convert.ToInt32(Interaction.IIf(this.defaultBaudRateIndex1 == this.lastBaudRateIndex1, this.defaultBaudRateIndex1,this.lastBaudRateIndex1));
			this.cmb485baud2.SelectedIndex = Convert.ToInt32(Interaction.IIf(this.defaultBaudRateIndex2 == this.lastBaudRateIndex2, this.defaultBaudRateIndex2, this.lastBaudRateIndex2));
			
			this.nuovaTab();
		}
		
		private void btnSaveCfgFile_Click(System.Object sender, System.EventArgs e)
		{
			try
			{
				//path
				System.Windows.Forms.SaveFileDialog saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
				saveFileDialog1.Title = Easy_ZE_4DI2AI2DO.My.Resources.Resources.SelSaveFile;
				saveFileDialog1.InitialDirectory = this.wkdir;
				// The file extension and filter follow moduloTipo, so each module type only sees
				// its own configuration files.
				if(this.moduloTipo == moduloZE4DI2AI2DO){
					saveFileDialog1.Filter = "(*.ze4di2ai2dohw2) | *.ze4di2ai2dohw2";
				}else if(this.moduloTipo == moduloZE2AI){
					saveFileDialog1.Filter = "(*.ze2aihw2) | *.ze2aihw2";
				}else {
					saveFileDialog1.Filter = "(*.z4di2ai2dohw2) | *.z4di2ai2dohw2";
				}
				
				if (saveFileDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK)
				{
					string path = saveFileDialog1.FileName;
					// Any existing file is deleted and replaced by a new empty one, and its handle
					// is closed before saveCFG opens the path to write the configuration.
					if (System.IO.File.Exists(path))
					{
						System.IO.File.Delete(path);
					}
					System.IO.File.Create(path).Close();
					this.saveCFG(ref path);
				}
			}
			catch (Exception ex)
			{
				visualizzaMsgErrore(Easy_ZE_4DI2AI2DO.My.Resources.Resources.ErrSaveFile, ex);
			}
		}

		/// <summary>
		/// Stores a combo box as "text,index"; for example, item "A" at index 2 gives "A,2". With
		/// no selection (SelectedIndex -1), Items[-1] throws.
		/// </summary>
		private string encodeCmb(ref ComboBox c)
		{
			return (c.Items[c.SelectedIndex]).ToString() + "," + System.String.Format("{0}", c.SelectedIndex);
		}
		/// <summary>
		/// Only the part after the first comma is parsed, and the text before it is ignored. That
		/// part must be a valid integer index, otherwise Convert.ToInt32 or the SelectedIndex
		/// setter throws.
		/// </summary>
		private void decodeCmb(ref ComboBox c, string s)
		{
			string str;
			str = s.Substring(s.IndexOf(",") + 1);
			c.SelectedIndex = Convert.ToInt32(str);
		}
		
		private void btnLoadFile_Click(System.Object sender, System.EventArgs e)
		{
			try
			{
				System.Windows.Forms.OpenFileDialog loadFileDialog = new System.Windows.Forms.OpenFileDialog();
				// CheckFileExists makes the dialog reject a path that does not exist before
				// loadCfg is called.
				loadFileDialog.CheckFileExists = true;
				loadFileDialog.Multiselect = false;
				loadFileDialog.Title = Easy_ZE_4DI2AI2DO.My.Resources.Resources.SelLoadFile;
				loadFileDialog.InitialDirectory = this.wkdir;
				
				if(this.moduloTipo == moduloZE4DI2AI2DO){
					loadFileDialog.Filter = "(*.ze4di2ai2dohw2) | *.ze4di2ai2dohw2";
				}else if(this.moduloTipo == moduloZE2AI){
					loadFileDialog.Filter = "(*.ze2aihw2) | *.ze2aihw2";
				}else {
					loadFileDialog.Filter = "(*.z4di2ai2dohw2) | *.z4di2ai2dohw2";
				}
				
				if (loadFileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
				{
					
					
					string path = loadFileDialog.FileName;
					
					// If loadCfg throws, the catch below reports the error and the wizard stays on
					// the current step.
					this.loadCfg(ref path);
					
					// A loaded file leads to step 9; Back from step 9 goes to step 8.
					this.stato = 9;
					this.nuovaTab();
					this.btnIndietro.Enabled = true;
					this.btnAvanti.Enabled = false;
					
				}
			}
			catch (Exception ex)
			{
				visualizzaMsgErrore(Easy_ZE_4DI2AI2DO.My.Resources.Resources.ErrLoadFile, ex);
			}
		}
		
		/// <summary>
		/// Loads the default configuration file for the current moduloTipo. Any failure, such as a
		/// missing file, is reported to the user but not thrown again, so btnNuovaCfg_Click
		/// continues with the controls as they are.
		/// </summary>
		private void loadCfgDefFromFile()
		{
			try
			{
				string path;
				
				if(this.moduloTipo == moduloZE4DI2AI2DO){
					path = default_ini_ze4di2ai2do;
				}else if(this.moduloTipo == moduloZE2AI){
					path = default_ini_ze2ai;
				}else {
					path = default_ini_z4di2ai2do;
				}
				
				loadCfg(ref path);
			}
			catch (Exception ex)
			{
				visualizzaMsgErrore(Easy_ZE_4DI2AI2DO.My.Resources.Resources.ErrLoadFileDef, ex);
			}
		}
		
		private void btnTestCfg_Click(System.Object sender, System.EventArgs e)
		{
			// Jumps directly to the test page (step 10) with Next disabled; Back from there stops
			// TimerTest and returns to step 1.
			this.stato = 10;
			this.nuovaTab();
			this.btnAvanti.Enabled = false;
			this.btnIndietro.Enabled = true;
		}

        /// <summary>
        /// Writes v into two consecutive int slots, high 16-bit word first, as Modbus register
        /// pairs. Example: v = 74565 (0x12345) gives reply[ind] = 1 and reply[ind + 1] = 9029
        /// (0x2345).
        /// </summary>
        private void setUnsignedLong(ref int[] reply, int ind, ulong v)
        {
            // Convert.ToInt64 throws OverflowException when v exceeds long.MaxValue, and
            // Convert.ToInt32 throws when the high word does not fit in an int. reply must have
            // room at ind + 1.
            reply[ind + 0] = Convert.ToInt32(Convert.ToInt64(v) / 0x10000);
            reply[ind + 1] = Convert.ToInt32(Decimal.Remainder(v, 0x10000));
        }
	}
}
