using System.IO.Ports;
using System;
using System.Windows.Forms;

namespace Easy_AlriVan
{
	public partial class procedura_guidata: Form
	{
		//Timer1 manager
		#region Timer1 Parser
		private int[] sendModTimer1()
		{
			int[] sendData = new int[10];
			//Azzero il vettore
			for (int i = 0; i < sendData.Length; i++)
			{
				sendData[i] = 0x00;
			}

			int[] regVal = new int[2];
			//Abilito il timer 1 con le impostazioni selezionate
			sendData[0] = 0x8000;

			//Controllo il tipo di timer
			if (ComboBoxTipoTimer.SelectedIndex == 1) //Giornaliero
			{
				sendData[0] |= 0x0001;
			} else if (ComboBoxTipoTimer.SelectedIndex == 2) //Settimanale
			{
				if (checkBoxInvioDom.Checked) sendData[0] |= 0x0002;
				if (checkBoxInvioLun.Checked) sendData[0] |= 0x0004;
				if (checkBoxInvioMar.Checked) sendData[0] |= 0x0008;
				if (checkBoxInvioMer.Checked) sendData[0] |= 0x0010;
				if (checkBoxInvioGio.Checked) sendData[0] |= 0x0020;
				if (checkBoxInvioVen.Checked) sendData[0] |= 0x0040;
				if (checkBoxInvioSab.Checked) sendData[0] |= 0x0080;
			} else if (ComboBoxTipoTimer.SelectedIndex == 3) //Mensile
			{
				sendData[0] |= 0x0100;
			}

			//Preparo il campo numeri di slot
			int slotTimerValue = (int)(this.NumericUpDownTempoAcquisizioneLogger.Value * 60);
			EasyUtil.int32ToRegistro(slotTimerValue, ref regVal);
			sendData[4] = regVal[0];
			sendData[5] = regVal[1];

			//Preparo il campo numeri di campionamenti
			int campionTimerValue = 0;

			switch (ComboBoxTipoTimer.SelectedIndex)
			{
				//Timer periodico
				case 0:
					sendData[1] = (int)(NumericUpDownTimerMinuti.Value / NumericUpDownTempoAcquisizioneLogger.Value);
				break;

				//Timer giornaliero
				case 1:
					sendData[1] = (int)(new decimal(1440) / NumericUpDownTempoAcquisizioneLogger.Value);
					campionTimerValue = (int)( (numericUpDownMinutiTimerGiornaliero.Value * 60) + (numericUpDownOraTimerGiornaliero.Value * 3600));
				break;

				//Timer settimanale
				case 2:
					sendData[1] = 0;
					campionTimerValue = (int)( (NumericUpDownMinutiTimerSettimanale.Value * 60) + (NumericUpDownOreTimerSettimanale.Value * 3600));
				break;

				//Timer mensile
				case 3:
					sendData[1] = 0;
					campionTimerValue = (int)( (NumericUpDownMinutiTimerMensile.Value * 60) + (NumericUpDownOreTimerMensile.Value * 3600) + ((NumericUpDownGiornoTimerMensile.Value - 1) * 86400));
				break;
			}

			EasyUtil.int32ToRegistro(campionTimerValue, ref regVal);
			sendData[2] = regVal[0];
			sendData[3] = regVal[1];
			return sendData;
		}

		private void readModTimer1(int[] values)
		{
			int campionTimerValue = 0;
			if ((values[0] & 0x0001) == 0x0001) //Giornaliero
			{
				this.ComboBoxTipoTimer.SelectedIndex = 1;
			} else if ((values[0] & 0x00FF) != 0) //settimanale
			{
				this.ComboBoxTipoTimer.SelectedIndex = 2;
				if ((values[0] & 0x0002) == 0x0002) this.checkBoxInvioDom.Checked = true;
				else this.checkBoxInvioDom.Checked = false;
				if ((values[0] & 0x0004) == 0x0004) this.checkBoxInvioLun.Checked = true;
				else this.checkBoxInvioLun.Checked = false;
				if ((values[0] & 0x0008) == 0x0008) this.checkBoxInvioMar.Checked = true;
				else this.checkBoxInvioMar.Checked = false;
				if ((values[0] & 0x0010) == 0x0010) this.checkBoxInvioMer.Checked = true;
				else this.checkBoxInvioMer.Checked = false;
				if ((values[0] & 0x0020) == 0x0020) this.checkBoxInvioGio.Checked = true;
				else this.checkBoxInvioGio.Checked = false;
				if ((values[0] & 0x0040) == 0x0040) this.checkBoxInvioVen.Checked = true;
				else this.checkBoxInvioVen.Checked = false;
				if ((values[0] & 0x0080) == 0x0080) this.checkBoxInvioSab.Checked = true;
				else this.checkBoxInvioSab.Checked = false;
			} else if ((values[0] & 0x0100) == 0x0100) //mensile
			{
				this.ComboBoxTipoTimer.SelectedIndex = 3;
			} else //Periodico
			{
				this.ComboBoxTipoTimer.SelectedIndex = 0;
			}
			int[] fieldSlot = new int[2];
			fieldSlot[0] = values[4];
			fieldSlot[1] = values[5];
			//Attivo il timer ogni quanto il logger effettua la lettura
			if (EasyUtil.registroToInt32(ref fieldSlot) >= 60)
				this.NumericUpDownTempoAcquisizioneLogger.Value = (EasyUtil.registroToInt32(ref fieldSlot) / 60);
			else
				this.NumericUpDownTempoAcquisizioneLogger.Value = 1;
			fieldSlot[0] = values[2];
			fieldSlot[1] = values[3];
			campionTimerValue = EasyUtil.registroToInt32(ref fieldSlot);

			switch (ComboBoxTipoTimer.SelectedIndex)
			{
				//Timer periodico
				case 0:
					try
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * values[1];
					}
					catch
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
					}
				break;

				//Timer giornaliero
				case 1:
					numericUpDownOraTimerGiornaliero.Value = campionTimerValue / 3600;
					campionTimerValue %= 3600;
					numericUpDownMinutiTimerGiornaliero.Value = campionTimerValue / 60;
				break;

				//Timer settimanale
				case 2:
					campionTimerValue %= 86400; //one day seconds
					NumericUpDownOreTimerSettimanale.Value = campionTimerValue / 3600;
					campionTimerValue %= 3600;
					NumericUpDownMinutiTimerSettimanale.Value = campionTimerValue / 60;
				break;

				//Timer mensile
				case 3:
					try
					{
                        NumericUpDownGiornoTimerMensile.Value = campionTimerValue / 86400 + 1;
						campionTimerValue %= 86400; //one day seconds
						NumericUpDownOreTimerMensile.Value = campionTimerValue / 3600;
						campionTimerValue %= 3600;
						NumericUpDownMinutiTimerMensile.Value = campionTimerValue / 60;
					}
					catch
					{
					}
				break;
			}
		}

		private void readTimer1(int[] values)
		{
			int campionTimerValue = 0;
			if ((values[0] & 0x0001) == 0x0001) //Giornaliero
			{
				this.ComboBoxTipoTimer.SelectedIndex = 1;
			} else if ((values[0] & 0x00FF) != 0) //settimanale
			{
				this.ComboBoxTipoTimer.SelectedIndex = 2;
				if ((values[0] & 0x0002) == 0x0002) this.checkBoxInvioDom.Checked = true;
				else this.checkBoxInvioDom.Checked = false;
				if ((values[0] & 0x0004) == 0x0004) this.checkBoxInvioLun.Checked = true;
				else this.checkBoxInvioLun.Checked = false;
				if ((values[0] & 0x0008) == 0x0008) this.checkBoxInvioMar.Checked = true;
				else this.checkBoxInvioMar.Checked = false;
				if ((values[0] & 0x0010) == 0x0010) this.checkBoxInvioMer.Checked = true;
				else this.checkBoxInvioMer.Checked = false;
				if ((values[0] & 0x0020) == 0x0020) this.checkBoxInvioGio.Checked = true;
				else this.checkBoxInvioGio.Checked = false;
				if ((values[0] & 0x0040) == 0x0040) this.checkBoxInvioVen.Checked = true;
				else this.checkBoxInvioVen.Checked = false;
				if ((values[0] & 0x0080) == 0x0080) this.checkBoxInvioSab.Checked = true;
				else this.checkBoxInvioSab.Checked = false;
			} else if ((values[0] & 0x0100) == 0x0100) //mensile
			{
				this.ComboBoxTipoTimer.SelectedIndex = 3;
			} else //Periodico
			{
				this.ComboBoxTipoTimer.SelectedIndex = 0;
			}
			int[] fieldSlot = new int[2];
			fieldSlot[0] = values[6];
			fieldSlot[1] = values[7];
			//Attivo il timer ogni quanto il logger effettua la lettura
			if (EasyUtil.registroToInt32(ref fieldSlot) >= 60)
				this.NumericUpDownTempoAcquisizioneLogger.Value = (EasyUtil.registroToInt32(ref fieldSlot) / 60);
			else
				this.NumericUpDownTempoAcquisizioneLogger.Value = 1;
			fieldSlot[0] = values[4];
			fieldSlot[1] = values[5];
			campionTimerValue = EasyUtil.registroToInt32(ref fieldSlot);

			switch (ComboBoxTipoTimer.SelectedIndex)
			{
				//Timer periodico
				case 0:
					try
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * values[2];
					}
					catch
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
					}
				break;

				//Timer giornaliero
				case 1:
					numericUpDownOraTimerGiornaliero.Value = campionTimerValue / 3600;
					campionTimerValue %= 3600;
					numericUpDownMinutiTimerGiornaliero.Value = campionTimerValue / 60;
				break;

				//Timer settimanale
				case 2:
					campionTimerValue %= 86400; //one day seconds
					NumericUpDownOreTimerSettimanale.Value = campionTimerValue / 3600;
					campionTimerValue %= 3600;
					NumericUpDownMinutiTimerSettimanale.Value = campionTimerValue / 60;
				break;

				//Timer mensile
				case 3:
					try
					{
                        NumericUpDownGiornoTimerMensile.Value = campionTimerValue / 86400 + 1;
						campionTimerValue %= 86400; //one day seconds
						NumericUpDownOreTimerMensile.Value = campionTimerValue / 3600;
						campionTimerValue %= 3600;
						NumericUpDownMinutiTimerMensile.Value = campionTimerValue / 60;
					}
					catch
					{
					}
				break;
			}
		}

		private void saveLogTimer()
		{
            DataTypes.clsTimerPeriodo temp;
            temp = (DataTypes.clsTimerPeriodo)conf.timers[0];

			//Abilito il timer 1 con le impostazioni selezionate
			int valFlag = 0x4000;
			temp.enabled = false;
			if (ComboBoxEnableLogger.SelectedIndex == 1 | this.checkUsoTimerLogger())
			{
				valFlag |= 0x8000;
				temp.enabled = true;
			}

			//Controllo il tipo di timer
			if (ComboBoxTipoTimer.SelectedIndex == 1) //Giornaliero
			{
				valFlag |= 0x0001;
			}
			else if (ComboBoxTipoTimer.SelectedIndex == 2) //Settimanale
			{
				if (checkBoxInvioDom.Checked) valFlag |= 0x0002;
				if (checkBoxInvioLun.Checked) valFlag |= 0x0004;
				if (checkBoxInvioMar.Checked) valFlag |= 0x0008;
				if (checkBoxInvioMer.Checked) valFlag |= 0x0010;
				if (checkBoxInvioGio.Checked) valFlag |= 0x0020;
				if (checkBoxInvioVen.Checked) valFlag |= 0x0040;
				if (checkBoxInvioSab.Checked) valFlag |= 0x0080;
			} else if (ComboBoxTipoTimer.SelectedIndex == 3) //Mensile
			{
				valFlag |= 0x0100;
			}

			//Preparo il campo numeri di slot
			int slotTimerValue = (int)(this.NumericUpDownTempoAcquisizioneLogger.Value * 60);
			temp.flags = valFlag;
            temp.slotTime = (uint)slotTimerValue;

			//Preparo il campo numeri di campionamenti
			uint campionTimerValue = 0;
            int slottiLog = 0;
			switch (ComboBoxTipoTimer.SelectedIndex)
			{
				//Timer periodico
				case 0:
					slottiLog = (int)(NumericUpDownTimerMinuti.Value / NumericUpDownTempoAcquisizioneLogger.Value);
				break;

				//Timer giornaliero
				case 1:
					slottiLog = (int)(1440 / NumericUpDownTempoAcquisizioneLogger.Value);
					campionTimerValue = (uint)((numericUpDownMinutiTimerGiornaliero.Value * 60) + (numericUpDownOraTimerGiornaliero.Value * 3600));
				break;

				//Timer settimanale
				case 2:
					slottiLog = 0;
					campionTimerValue = (uint)( (NumericUpDownMinutiTimerSettimanale.Value * 60) + (NumericUpDownOreTimerSettimanale.Value * 3600));
				break;

				//Timer mensile
				case 3:
					slottiLog = 0;
					campionTimerValue = (uint)((NumericUpDownMinutiTimerMensile.Value * 60) + (NumericUpDownOreTimerMensile.Value * 3600) + ((NumericUpDownGiornoTimerMensile.Value - 1) * 86400));
				break;
			}
            temp.offset = campionTimerValue;
            temp.slots = (int)slottiLog;
            conf.timers.RemoveAt(0);
			conf.timers.Insert(0, temp);
		}

		private void readLogTimer()
		{
            DataTypes.clsTimerPeriodo temp;
            temp = (DataTypes.clsTimerPeriodo)conf.timers[0];

            int val;
            uint campionTimerValue;
			val = (int)temp.flags;

			if ((val & 0x8000) == 0x8000)
			{
				ComboBoxEnableLogger.SelectedIndex = 1;
			}
			else
			{
				ComboBoxEnableLogger.SelectedIndex = 0;
			}
			if ((val & 0x0001) == 0x0001) //Giornaliero
			{
				this.ComboBoxTipoTimer.SelectedIndex = 1;
			} else if ((val & 0x00FF) != 0) //settimanale
			{
				this.ComboBoxTipoTimer.SelectedIndex = 2;
				if ((val & 0x0002) == 0x0002) this.checkBoxInvioDom.Checked = true;
				else this.checkBoxInvioDom.Checked = false;
				if ((val & 0x0004) == 0x0004) this.checkBoxInvioLun.Checked = true;
				else this.checkBoxInvioLun.Checked = false;
				if ((val & 0x0008) == 0x0008) this.checkBoxInvioMar.Checked = true;
				else this.checkBoxInvioMar.Checked = false;
				if ((val & 0x0010) == 0x0010) this.checkBoxInvioMer.Checked = true;
				else this.checkBoxInvioMer.Checked = false;
				if ((val & 0x0020) == 0x0020) this.checkBoxInvioGio.Checked = true;
				else this.checkBoxInvioGio.Checked = false;
				if ((val & 0x0040) == 0x0040) this.checkBoxInvioVen.Checked = true;
				else this.checkBoxInvioVen.Checked = false;
				if ((val & 0x0080) == 0x0080) this.checkBoxInvioSab.Checked = true;
				else this.checkBoxInvioSab.Checked = false;
			} else if ((val & 0x0100) == 0x0100) //mensile
			{
				this.ComboBoxTipoTimer.SelectedIndex = 3;
			} else //Periodico
			{
				this.ComboBoxTipoTimer.SelectedIndex = 0;
			}
			//Attivo il timer ogni quanto il logger effettua la lettura
			val = (int)temp.slotTime;
			if (val >= 60)
				this.NumericUpDownTempoAcquisizioneLogger.Value = (val / 60);
			else
				this.NumericUpDownTempoAcquisizioneLogger.Value = 1;
			campionTimerValue = temp.offset;
			switch (ComboBoxTipoTimer.SelectedIndex)
			{
				//Timer periodico
				case 0:
					try
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * temp.slots;
					}
					catch
					{
						NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
					}
				break;

				//Timer giornaliero
				case 1:
					numericUpDownOraTimerGiornaliero.Value = (int)(campionTimerValue / 3600);
					campionTimerValue %= 3600;
					numericUpDownMinutiTimerGiornaliero.Value = (int)(campionTimerValue / 60);
				break;

				//Timer settimanale
				case 2:
					campionTimerValue %= 86400; //one day seconds
					NumericUpDownOreTimerSettimanale.Value = (int)(campionTimerValue / 3600);
					campionTimerValue %= 3600;
					NumericUpDownMinutiTimerSettimanale.Value = (int)(campionTimerValue / 60);
				break;

				//Timer mensile
				case 3:
					try
					{
                        NumericUpDownGiornoTimerMensile.Value = (int)(campionTimerValue / 86400 + 1);
						campionTimerValue %= 86400; //one day seconds
						NumericUpDownOreTimerMensile.Value = (int)(campionTimerValue / 3600);
						campionTimerValue %= 3600;
						NumericUpDownMinutiTimerMensile.Value = (int)(campionTimerValue / 60);
					}
					catch
					{
					}
				break;
			}
		}
		#endregion

		//Timer Action Management
		#region Timer Action Parser
		private void timerActionToReg(ref int[] values, int[,] dayAct, int index)
		{
			int minVal = index + (dayAct.GetLength(0) * dayAct.GetLength(1));
			if (values.Length < minVal) EasyUtil.redim(ref values, minVal);

			for (int i = 0; i < dayAct.GetLength(0); i++)
			{
				values[index + (2 * i)] = dayAct[i, 0];
				values[index + ((2 * i) + 1)] = dayAct[i, 1];
			}
		}

		private int[,] regToTimerAction(int[] values, int index)
		{
			int x = 4;
			int y = 2;
			if (values.Length < index + (x * y)) return null;
			int[,] returner = new int[x, y];
			for (int i = 0; i < x; i++)
			{
				returner[i, 0] = values[index + 2 * i];
				returner[i, 1] = values[index + (2 * i) + 1];
			}
			return returner;
		}
        #endregion

        //Timer parser management
        #region Timer Parser
        private void setTimerPeriodico(int[] values, ref DataTypes.clsTimerPeriodo timer)
        {
            timer.flags = values[0];
            if ((values[0] & 0x8000) == 0x8000)
            {
                timer.enabled = true;
            }
            else
            {
                timer.enabled = false;
            }
            timer.runLogLevel = values[1];
            timer.slots = values[2];
            timer.subslots = values[3];
            timer.offset = EasyUtil.registroToUInt32(ref values, 4);
            timer.slotTime = EasyUtil.registroToUInt32(ref values, 6);

            timer.start = EasyUtil.registroToUInt32(ref values, 8);
            timer.stop = EasyUtil.registroToUInt32(ref values, 10);
        }

        private bool checkUsoTimerLogger()
        {
            if (comboBoxLeak1Enable.SelectedIndex == 1 |
                comboBoxLeak2Enable.SelectedIndex == 1 |
                comboBoxLeak3Enable.SelectedIndex == 1 |
                comboBoxLeak4Enable.SelectedIndex == 1 |
                comboBoxDelta1EnableAl.SelectedIndex == 1 |
                comboBoxDelta2EnableAl.SelectedIndex == 1 |
                comboBoxDelta3EnableAl.SelectedIndex == 1 |
                comboBoxDelta4EnableAl.SelectedIndex == 1
                )
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        #endregion

        //Modbus management
        #region Modbus Parser
        private int setModbusFlags(DataTypes.LetturaModbus mod)
		{
			int flags = 0;
			if (mod.enLog)
			{
				flags = 0x81;
			}
			else
			{
				flags = 0x80;
			}
			return flags;
		}
        private bool readModbusFlags(ref DataTypes.LetturaModbus thisRead, int flags)
        {
            if ((flags & 0x01) != 0)
            {
                thisRead.enLog = true;
            }

            if ((flags & 0x80) != 0)
            {
                return true;
            }
            return false;
        }
		#endregion

		//RS485 Management
		#region RS485 Parser
		private int setRS485Flags(ComboBox baud, ComboBox stop, ComboBox parity, ComboBox enable)
		{
			int flags = 0;
			if (enable.SelectedIndex == 1)
                flags |= 0x80;

			// bit preparto per la velocità
			flags |= 0x08;
			flags |= (baud.SelectedIndex) << 8;

			// bit per lo stop		
			if (stop.SelectedIndex == 1) flags |= 0x04;
			//bit per la parità
			if (parity.SelectedIndex == 1) flags |= 0x03;
			else if (parity.SelectedIndex == 2) flags |= 0x01;
			return flags;
		}
		private void readRS485Flags(ref ComboBox baud, ref ComboBox stop, ref ComboBox parity, ref ComboBox enable,int flags)
		{
			if ((flags & 0x0080) != 0)
			{
				enable.SelectedIndex = 1;
			}
			else
			{
				enable.SelectedIndex = 0;
			}
			if ((flags & 0x0001) == 0)
			{
				parity.SelectedIndex = 0;
			} else if ((flags & 0x0002) == 0)
			{                
                parity.SelectedIndex = 2;
            } else
			{				
                parity.SelectedIndex = 1;
            }
			if ((flags & 0x0004) == 0)
			{
				stop.SelectedIndex = 0;
			}
			else
			{
				stop.SelectedIndex = 1;
			}
			baud.SelectedIndex = (int)((flags & 0xFF00) >> 8);
		}
		#endregion

		//Modem Timezone
		#region Modem timezone
		private int setModTimezone()
		{
			int val = 0;
			val += comboOperatoreSIM.SelectedIndex;
			byte valGMT = 0;
			if (ComboBoxGMT.SelectedIndex - 9 < 0)
			{
				valGMT += (byte)((9 - ComboBoxGMT.SelectedIndex) * 4);
				valGMT += 64;
			}
			else
			{
				valGMT += (byte)((ComboBoxGMT.SelectedIndex - 9) * 4);
			}
			valGMT += 128;
			val += (((int)valGMT) << 8);
			return val;
		}

		private void readModTimezone(int val)
		{
			this.comboOperatoreSIM.SelectedIndex = (val & 0xFF);
			byte valGMT = (byte)((val & 0xFF00) >> 8);
			if ((valGMT & 64) != 0)
			{
                ComboBoxGMT.SelectedIndex = 9 - (valGMT & 63) / 4;
			}
			else
			{
                ComboBoxGMT.SelectedIndex = 9 + (valGMT & 63) / 4;
			}
		}
		#endregion

		//RTC management
		#region RTC Parser
		private int[] sendModData()
		{
			int[] returner = new int[5];
			returner[0] = 0x06;
			returner[1] = (int)NumUpDownYear.Value + 2000;
			returner[2] = (int)NumUpDownMonth.Value;
			returner[3] = (int)NumUpDownDay.Value + ((int)NumUpDownHour.Value << 8);
			returner[4] = (int)NumUpDownMinute.Value + ((int)NumUpDownSecond.Value << 8);
			return returner;
		}

		private void readModData(int[] values)
		{
			if (values[0] > 1999) NumUpDownYear.Value = values[0] - 2000;
			else NumUpDownYear.Value = 0;
			NumUpDownMonth.Value = values[1] & 0xFF;
			NumUpDownDay.Value = values[2] & 0xFF;
			NumUpDownHour.Value = (values[2] & 0xFF00) >> 8;
			NumUpDownMinute.Value = values[3] & 0xFF;
			NumUpDownSecond.Value = (values[3] & 0xFF00) >> 8;
		}
        #region RTC scandiway time
        #region private bool isOraLegale()
        private bool isOraLegale()
        {
            DateTime dt = new DateTime((int)NumUpDownYear.Value + 2000,
                (int)NumUpDownMonth.Value, (int)NumUpDownDay.Value,
                (int)NumUpDownHour.Value, (int)NumUpDownMinute.Value, (int)NumUpDownSecond.Value);
            String gmt = ComboBoxGMT.SelectedItem.ToString();
            String[] tory = gmt.Split(':');
            dt = dt.AddHours(-1 * Convert.ToDouble(tory[0]));
            if (dt.IsDaylightSavingTime())
            {
                return true;
            }
            else
            {
                return false;
            }
        }
        #endregion
        #region private int sendModRTCFlags()
        private int sendModRTCFlags()
        {
            int value = 0;
            if (ComboBoxOraLegale.SelectedIndex == 1) value += 0x10;
            if (isOraLegale()) value += 0x20;
            if (ComboBoxClockSync.SelectedIndex == 1)
            {
                switch (ComboBoxClockSyncTime.SelectedIndex)
                {
                    case 0: value += 0x01000000; break;
                    case 1: value += 0x02000000; break;
                    case 2: value += 0x04000000; break;
                    case 3: value += 0x08000000; break;
                    default: break;                    
                }
            }
            return value;
        }
        #endregion
        #region private void readModRTCFlags(int valore)
        private void readModRTCFlags(int valore)
        {
            if ((valore & 0x10) != 0)
            {
                ComboBoxOraLegale.SelectedIndex = 1;
            }
            else
            {
                ComboBoxOraLegale.SelectedIndex = 0;
            }
            switch ((valore & 0x0F000000) >> 24)
            {
                case 1:
                    ComboBoxClockSyncTime.SelectedIndex = 0;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 2:
                    ComboBoxClockSyncTime.SelectedIndex = 1;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 4:
                    ComboBoxClockSyncTime.SelectedIndex = 2;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 8:
                    ComboBoxClockSyncTime.SelectedIndex = 3;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                default:
                    ComboBoxClockSync.SelectedIndex = 0;
                    ComboBoxClockSyncTime.SelectedIndex = 0;
                    break;
            }
        }
        #endregion
        #endregion
        #endregion
        #region LOG Log Parser
        private uint sendModLOGFlags()
		{
			uint flags = 0;
			if (ComboBoxEnableLogger.SelectedIndex == 1)
			{
                if (comboBoxErrorReport.SelectedIndex == 1) flags |= 0x80000100;
				if (checkBoxSmsLog.Checked) flags |= 0x01000000;
				if (checkBoxInvioFtp.Checked) flags |= 0x02000000;
				if (checkBoxInvioMail.Checked) flags |= 0x04000000;
				if (checkBoxSaveSd.Checked) flags |= 0x08000000;
			}
			flags |= 0x40000000;
			flags |= 0x80000000;
			return flags;
		}

		private void readModLOGFlags(int valore)
		{
			if ((valore & 0x0100) != 0)
            {
                this.comboBoxErrorReport.SelectedIndex = 1;
            }
			else
			{
                this.comboBoxErrorReport.SelectedIndex = 0;
            }
            if ((valore & 0x01000000) != 0)
            {
                this.checkBoxSmsLog.Checked = true;
            }
            else
            {
                this.checkBoxSmsLog.Checked = false;
            }
			if ((valore & 0x02000000) != 0)
			{
				this.checkBoxInvioFtp.Checked = true;
			}
			else
			{
				this.checkBoxInvioFtp.Checked = false;
			}
			if ((valore & 0x04000000) != 0)
			{
				this.checkBoxInvioMail.Checked = true;
			}
			else
			{
				this.checkBoxInvioMail.Checked = false;
			}
			if ((valore & 0x08000000) != 0)
			{
				this.checkBoxSaveSd.Checked = true;
			}
			else
			{
				this.checkBoxSaveSd.Checked = false;
			}
			
			if ((valore & 0x80000000) != 0)
			{
				this.ComboBoxEnableLogger.SelectedIndex = 1;
			}
			else
			{
				this.ComboBoxEnableLogger.SelectedIndex = 0;
			}
		}
		#endregion
		//Fast Comand Parser
		#region Fast Comand Parser
		private int[] sendComandiVeloci(bool normOpen)
		{
			int[] returner = new int[8 * 4];
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast0, ref conf.comandiVeloci, normOpen), ref returner, 0);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast1, ref conf.comandiVeloci, normOpen), ref returner, 2);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast2, ref conf.comandiVeloci, normOpen), ref returner, 4);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast3, ref conf.comandiVeloci, normOpen), ref returner, 6);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast4, ref conf.comandiVeloci, normOpen), ref returner, 8);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast5, ref conf.comandiVeloci, normOpen), ref returner, 10);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast6, ref conf.comandiVeloci, normOpen), ref returner, 12);
			EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast7, ref conf.comandiVeloci, normOpen), ref returner, 14);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast8, ref conf.comandiVeloci, normOpen), ref returner, 16);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast9, ref conf.comandiVeloci, normOpen), ref returner, 18);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast10, ref conf.comandiVeloci, normOpen), ref returner, 20);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast11, ref conf.comandiVeloci, normOpen), ref returner, 22);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast12, ref conf.comandiVeloci, normOpen), ref returner, 24);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast13, ref conf.comandiVeloci, normOpen), ref returner, 26);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast14, ref conf.comandiVeloci, normOpen), ref returner, 28);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref ComboBoxFast15, ref conf.comandiVeloci, normOpen), ref returner, 30);
            return returner;
		}

		private void readComandiVeloci(ref int[] values, bool normOpen)
		{
            conf.findActionCode(ref ComboBoxFast0, EasyUtil.registroToUInt32(ref values, 0), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast1, EasyUtil.registroToUInt32(ref values, 2), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast2,  EasyUtil.registroToUInt32(ref values, 4), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast3,  EasyUtil.registroToUInt32(ref values, 6), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast4,  EasyUtil.registroToUInt32(ref values, 8), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast5,  EasyUtil.registroToUInt32(ref values, 10), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast6,  EasyUtil.registroToUInt32(ref values, 12), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast7,  EasyUtil.registroToUInt32(ref values, 14), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast8,  EasyUtil.registroToUInt32(ref values, 16), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast9,  EasyUtil.registroToUInt32(ref values, 18), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast10, EasyUtil.registroToUInt32(ref values, 20), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast11, EasyUtil.registroToUInt32(ref values, 22), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast12, EasyUtil.registroToUInt32(ref values, 24), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast13, EasyUtil.registroToUInt32(ref values, 26), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast14, EasyUtil.registroToUInt32(ref values, 28), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref ComboBoxFast15, EasyUtil.registroToUInt32(ref values, 30), normOpen, ref conf.comandiVeloci);
		}
		#endregion

		#region caldaia
		private void setFlagsCaldaia(ref int valore)
		{
			if (comboBoxUnitaMisuraCaldaia.SelectedIndex == 0)
			{
				valore &= (0xFFFE);
			}
			else if (comboBoxUnitaMisuraCaldaia.SelectedIndex == 1)
			{
				valore |= 0x0001;
			}
			valore |= 0x0002; //operazioni invio SMS saltate!
		}

		private void setFlagsComfort(ref int[] values)
		{
			if (comboBoxComfortEnableCaldaia.SelectedIndex == 0) //Disabilitato
			{
				values[1] &= 0x7FFF;
			}
			else if (comboBoxComfortEnableCaldaia.SelectedIndex == 1) //Abilitato
			{
				values[1] |= 0x8000;
			}
		}
		private void setOperatoreComfort(ref int[] values, bool isAccensione)
		{
			if (comboBoxComfortEnableCaldaia.SelectedIndex == 0) //Disabilitato
			{
				values[0] &= 0xFF0F;
			}
			else if (comboBoxComfortEnableCaldaia.SelectedIndex == 1) //Abilitato
			{
				values[0] &= 0xFF00;
				values[0] |= 0x00C9; //READ_TEMP_TYPE | VISUAL_READ | ENABLE
			}
			uint actionCode = 0;
			bool isNormOpen = false;
			if (comboBoxTipoDigIn.SelectedIndex == 1)
                isNormOpen = true;
			if (isAccensione) //accensione
			{
                actionCode = conf.getActionCode(ref comboBoxComandoAccensioneCaldaia, ref conf.comandiVeloci, isNormOpen);
            }
            else
            {
                actionCode = conf.getActionCode(ref comboBoxComandoSpegnimentoCaldaia, ref conf.comandiVeloci, isNormOpen);
            }
			int[] tempArr = new int[2];
			EasyUtil.Uint32ToRegistro(actionCode, ref tempArr, 0);
			values[2] = tempArr[0];
			values[3] = tempArr[1];
		}
		
		private void readFlagsCaldaia(int valore)
		{
			if ((valore & 0x0001) != 0)
			{
				comboBoxUnitaMisuraCaldaia.SelectedIndex = 1;
			}
			else
			{
				comboBoxUnitaMisuraCaldaia.SelectedIndex = 0;
			}
		}

		private void readTemperaturaComfort(int high, int low)
		{
			numericUpDownTempComfortCaldaia.Value = Convert.ToDecimal(((double)(high + low) / 20.0));
			try
			{
				numericUpDownIsteresiComfortCaldaia.Value = Convert.ToDecimal(((high - low) / 20.0));
			}
            catch (Exception)
            {
                numericUpDownIsteresiComfortCaldaia.Value = numericUpDownIsteresiComfortCaldaia.Minimum;
            }
        }
        #endregion
    }
}
