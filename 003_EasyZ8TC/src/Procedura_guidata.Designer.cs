using EasyZ8TC.My;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EasyZ8TC
{
    public partial class Procedura_guidata : Form
    {
        private void btnLoadFile_Click(object sender, EventArgs e)
        {
            try
            {
                OpenFileDialog openFileDialog = new OpenFileDialog();
                openFileDialog.CheckFileExists = true;
                openFileDialog.Multiselect = false;
                openFileDialog.Title = My.Resources.Resources.SelLoadFile;
                openFileDialog.InitialDirectory = this.wkdir;
                openFileDialog.Filter = "(*.z8tc) | *.z8tc";
                if (openFileDialog.ShowDialog() == DialogResult.OK)
                {
                    string fileName = openFileDialog.FileName;
                    ComboBox comboBox = this.cmbMBon;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModConfiguration, ""));
                    this.cmbMBon = comboBox;
                    this.NumericUpDownModbusNewAddr.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModAddr, ""));
                    comboBox = this.ComboBoxNewBaud;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModBaud, ""));
                    this.ComboBoxNewBaud = comboBox;
                    comboBox = this.ComboBoxNewParity;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModParity, ""));
                    this.ComboBoxNewParity = comboBox;
                    this.NumericUpDownModbusDelayResponse.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModResponse, ""));
                    comboBox = this.ComboBoxTipo1;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType1, ""));
                    this.ComboBoxTipo1 = comboBox;
                    comboBox = this.ComboBoxTipo2;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType2, ""));
                    this.ComboBoxTipo2 = comboBox;
                    comboBox = this.ComboBoxTipo3;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType3, ""));
                    this.ComboBoxTipo3 = comboBox;
                    comboBox = this.ComboBoxTipo4;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType4, ""));
                    this.ComboBoxTipo4 = comboBox;
                    comboBox = this.ComboBoxTipo5;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType5, ""));
                    this.ComboBoxTipo5 = comboBox;
                    comboBox = this.ComboBoxTipo6;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType6, ""));
                    this.ComboBoxTipo6 = comboBox;
                    comboBox = this.ComboBoxTipo7;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType7, ""));
                    this.ComboBoxTipo7 = comboBox;
                    comboBox = this.ComboBoxTipo8;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType8, ""));
                    this.ComboBoxTipo8 = comboBox;
                    comboBox = this.ComboBoxUnitaMisura1_2;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit1_2, ""));
                    this.ComboBoxUnitaMisura1_2 = comboBox;
                    comboBox = this.ComboBoxUnitaMisura3_4;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit3_4, ""));
                    this.ComboBoxUnitaMisura3_4 = comboBox;
                    comboBox = this.ComboBoxUnitaMisura5_6;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit5_6, ""));
                    this.ComboBoxUnitaMisura5_6 = comboBox;
                    comboBox = this.ComboBoxUnitaMisura7_8;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit7_8, ""));
                    this.ComboBoxUnitaMisura7_8 = comboBox;
                    comboBox = this.ComboBoxCompensazioneGiuntoFreddo1_2;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation1_2, ""));
                    this.ComboBoxCompensazioneGiuntoFreddo1_2 = comboBox;
                    comboBox = this.ComboBoxCompensazioneGiuntoFreddo3_4;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation3_4, ""));
                    this.ComboBoxCompensazioneGiuntoFreddo3_4 = comboBox;
                    comboBox = this.ComboBoxCompensazioneGiuntoFreddo5_6;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation5_6, ""));
                    this.ComboBoxCompensazioneGiuntoFreddo5_6 = comboBox;
                    comboBox = this.ComboBoxCompensazioneGiuntoFreddo7_8;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation7_8, ""));
                    this.ComboBoxCompensazioneGiuntoFreddo7_8 = comboBox;
                    comboBox = this.ComboBoxReiezioneFreqRete;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFrequency, ""));
                    this.ComboBoxReiezioneFreqRete = comboBox;
                    comboBox = this.ComboBoxFiltraggio1_2;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter1_2, ""));
                    this.ComboBoxFiltraggio1_2 = comboBox;
                    comboBox = this.ComboBoxFiltraggio3_4;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter3_4, ""));
                    this.ComboBoxFiltraggio3_4 = comboBox;
                    comboBox = this.ComboBoxFiltraggio5_6;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter5_6, ""));
                    this.ComboBoxFiltraggio5_6 = comboBox;
                    comboBox = this.ComboBoxFiltraggio7_8;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter7_8, ""));
                    this.ComboBoxFiltraggio7_8 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto1;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction1, ""));
                    this.ComboBoxComportamentoGuasto1 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto2;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction2, ""));
                    this.ComboBoxComportamentoGuasto2 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto3;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction3, ""));
                    this.ComboBoxComportamentoGuasto3 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto4;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction4, ""));
                    this.ComboBoxComportamentoGuasto4 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto5;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction5, ""));
                    this.ComboBoxComportamentoGuasto5 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto6;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction6, ""));
                    this.ComboBoxComportamentoGuasto6 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto7;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction7, ""));
                    this.ComboBoxComportamentoGuasto7 = comboBox;
                    comboBox = this.ComboBoxComportamentoGuasto8;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction8, ""));
                    this.ComboBoxComportamentoGuasto8 = comboBox;
                    this.NumericUpDownForzaturaVal1.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault1, ""));
                    this.NumericUpDownForzaturaVal2.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault2, ""));
                    this.NumericUpDownForzaturaVal3.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault3, ""));
                    this.NumericUpDownForzaturaVal4.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault4, ""));
                    this.NumericUpDownForzaturaVal5.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault5, ""));
                    this.NumericUpDownForzaturaVal6.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault6, ""));
                    this.NumericUpDownForzaturaVal7.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault7, ""));
                    this.NumericUpDownForzaturaVal8.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault8, ""));
                    comboBox = this.ComboBoxTipoFloatingPoint;
                    this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFloatingPointType, ""));
                    this.ComboBoxTipoFloatingPoint = comboBox;
                    this.stato = 9;
                    this.nuovaTab();
                    this.btnIndietro.Enabled = true;
                    this.btnAvanti.Enabled = false;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception projectError = ex;
                this.visualizzaMsgErrore(My.Resources.Resources.ErrLoadFile, projectError);
                ProjectData.ClearProjectError();
            }
        }

        private void loadCfgDefFromFile()
        {
            try
            {
                string fileName = Procedura_guidata.default_ini;
                ComboBox comboBox = this.cmbMBon;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModConfiguration, ""));
                this.cmbMBon = comboBox;
                this.NumericUpDownModbusNewAddr.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModAddr, ""));
                comboBox = this.ComboBoxNewBaud;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModBaud, ""));
                this.ComboBoxNewBaud = comboBox;
                comboBox = this.ComboBoxNewParity;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModParity, ""));
                this.ComboBoxNewParity = comboBox;
                this.NumericUpDownModbusDelayResponse.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.keyModResponse, ""));
                comboBox = this.ComboBoxTipo1;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType1, ""));
                this.ComboBoxTipo1 = comboBox;
                comboBox = this.ComboBoxTipo2;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType2, ""));
                this.ComboBoxTipo2 = comboBox;
                comboBox = this.ComboBoxTipo3;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType3, ""));
                this.ComboBoxTipo3 = comboBox;
                comboBox = this.ComboBoxTipo4;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType4, ""));
                this.ComboBoxTipo4 = comboBox;
                comboBox = this.ComboBoxTipo5;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType5, ""));
                this.ComboBoxTipo5 = comboBox;
                comboBox = this.ComboBoxTipo6;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType6, ""));
                this.ComboBoxTipo6 = comboBox;
                comboBox = this.ComboBoxTipo7;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType7, ""));
                this.ComboBoxTipo7 = comboBox;
                comboBox = this.ComboBoxTipo8;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyInputType8, ""));
                this.ComboBoxTipo8 = comboBox;
                comboBox = this.ComboBoxUnitaMisura1_2;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit1_2, ""));
                this.ComboBoxUnitaMisura1_2 = comboBox;
                comboBox = this.ComboBoxUnitaMisura3_4;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit3_4, ""));
                this.ComboBoxUnitaMisura3_4 = comboBox;
                comboBox = this.ComboBoxUnitaMisura5_6;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit5_6, ""));
                this.ComboBoxUnitaMisura5_6 = comboBox;
                comboBox = this.ComboBoxUnitaMisura7_8;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyUnit7_8, ""));
                this.ComboBoxUnitaMisura7_8 = comboBox;
                comboBox = this.ComboBoxCompensazioneGiuntoFreddo1_2;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation1_2, ""));
                this.ComboBoxCompensazioneGiuntoFreddo1_2 = comboBox;
                comboBox = this.ComboBoxCompensazioneGiuntoFreddo3_4;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation3_4, ""));
                this.ComboBoxCompensazioneGiuntoFreddo3_4 = comboBox;
                comboBox = this.ComboBoxCompensazioneGiuntoFreddo5_6;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation5_6, ""));
                this.ComboBoxCompensazioneGiuntoFreddo5_6 = comboBox;
                comboBox = this.ComboBoxCompensazioneGiuntoFreddo7_8;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyCompensation7_8, ""));
                this.ComboBoxCompensazioneGiuntoFreddo7_8 = comboBox;
                comboBox = this.ComboBoxReiezioneFreqRete;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFrequency, ""));
                this.ComboBoxReiezioneFreqRete = comboBox;
                comboBox = this.ComboBoxFiltraggio1_2;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter1_2, ""));
                this.ComboBoxFiltraggio1_2 = comboBox;
                comboBox = this.ComboBoxFiltraggio3_4;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter3_4, ""));
                this.ComboBoxFiltraggio3_4 = comboBox;
                comboBox = this.ComboBoxFiltraggio5_6;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter5_6, ""));
                this.ComboBoxFiltraggio5_6 = comboBox;
                comboBox = this.ComboBoxFiltraggio7_8;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFilter7_8, ""));
                this.ComboBoxFiltraggio7_8 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto1;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction1, ""));
                this.ComboBoxComportamentoGuasto1 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto2;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction2, ""));
                this.ComboBoxComportamentoGuasto2 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto3;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction3, ""));
                this.ComboBoxComportamentoGuasto3 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto4;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction4, ""));
                this.ComboBoxComportamentoGuasto4 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto5;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction5, ""));
                this.ComboBoxComportamentoGuasto5 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto6;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction6, ""));
                this.ComboBoxComportamentoGuasto6 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto7;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction7, ""));
                this.ComboBoxComportamentoGuasto7 = comboBox;
                comboBox = this.ComboBoxComportamentoGuasto8;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailAction8, ""));
                this.ComboBoxComportamentoGuasto8 = comboBox;
                this.NumericUpDownForzaturaVal1.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault1, ""));
                this.NumericUpDownForzaturaVal2.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault2, ""));
                this.NumericUpDownForzaturaVal3.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault3, ""));
                this.NumericUpDownForzaturaVal4.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault4, ""));
                this.NumericUpDownForzaturaVal5.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault5, ""));
                this.NumericUpDownForzaturaVal6.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault6, ""));
                this.NumericUpDownForzaturaVal7.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault7, ""));
                this.NumericUpDownForzaturaVal8.Value = Conversions.ToDecimal(clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFailVault8, ""));
                comboBox = this.ComboBoxTipoFloatingPoint;
                this.decodeCmb(ref comboBox, clsINI.INI_LEGGI(fileName, this.sezMain, this.KeyFloatingPointType, ""));
                this.ComboBoxTipoFloatingPoint = comboBox;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception projectError = ex;
                this.visualizzaMsgErrore(My.Resources.Resources.ErrLoadFileDef, projectError);
                ProjectData.ClearProjectError();
            }
        }

        private void btnTestCfg_Click(object sender, EventArgs e)
        {
            this.stato = 10;
            this.nuovaTab();
            this.btnAvanti.Enabled = false;
            this.btnIndietro.Enabled = true;
            this.Timer4.Start();
        }

        private void setUnsignedLong(ref int[] reply, int ind, ulong v)
        {
            reply[ind] = checked((int)((long)v / 65536L));
            reply[checked(ind + 1)] = Convert.ToInt32(decimal.Remainder(new decimal(v), 65536m));
        }
    }
}
