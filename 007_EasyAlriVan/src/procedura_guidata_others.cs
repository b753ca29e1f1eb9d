/*
 * Helper routines for the wizard form: they fill command combos from conf.comandiVeloci, run a
 * blocking progress-bar wait, and snap the logger sampling value so 1440 divides evenly by it.
 * They also change a NumericUpDown's decimal places and step a decimal count down as magnitudes
 * grow. They work only through the form's controls and conf.
 */
using System;
using System.IO.Ports;
using System.Net.NetworkInformation;
using System.Threading;
using System.Timers;
using System.Windows.Forms;
using Easy_AlriVan.Properties;
using Timer = System.Windows.Forms.Timer;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Loads comandiVeloci into the sixteen fast-command combos and both Caldaia on/off combos.
        /// The Caldaia change handlers check their selection against this same list.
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
        /// Sleeps the calling thread in 100 ms steps for secondi seconds while moving bar from
        /// start toward stop. For example, start 0, stop 50 and secondi 2 give 20 steps with values
        /// 0, 2, 5 up to 47, so stop itself is never set. With secondi 0 only start is set.
        /// </summary>
        private void attesaInutile(ref System.Windows.Forms.ProgressBar bar, int start, int stop, int secondi)
        {
            int progressiveMS = secondi * 1000;
            int delta = 0;

            bar.Value = start;
            while (delta < progressiveMS)
            {
                bar.Value = start + (stop - start) * delta / progressiveMS;
                delta = delta + 100;
                System.Threading.Thread.Sleep(100);
            }

            return;
        }


        /// <summary>
        /// Makes 1440 divided by the value a whole number. The value is stepped up by one until the
        /// quotient is integral, then set to 1440 over that quotient and reported. For example, 7
        /// becomes 8, since 1440/8 = 180.
        /// </summary>
        private void checkTime_slot()
        {
            if (NumericUpDownTempoAcquisizioneLogger.Value <= 1440)
            {
                decimal dummy = 1440 / NumericUpDownTempoAcquisizioneLogger.Value;
                double dummyD = (double)dummy;
                if (dummyD != Math.Round(dummyD))
                {
                    bool trovato = false;
                    while (!trovato)
                    {
                        NumericUpDownTempoAcquisizioneLogger.Value++;
                        dummy = 1440 / NumericUpDownTempoAcquisizioneLogger.Value;
                        dummyD = (double)dummy;
                        if (dummyD == Math.Round(dummyD))
                        {
                            NumericUpDownTempoAcquisizioneLogger.Value = (decimal)(1440 / dummyD);
                            trovato = true;
                        }
                    }
                    EasyUtil.visualizzaMsg(Resources.tempoCampionamentoErr +
                                           NumericUpDownTempoAcquisizioneLogger.Value, this);
                }


            }
            else
            {
                // Above 1440 the value is left unchanged and the timer type combo is reset to its
                // first entry.
                EasyUtil.visualizzaMsg(Resources.tempoCampionamentoErr2, this);
                ComboBoxTipoTimer.SelectedIndex = 0;
            }
        }


        /// <summary>
        /// Sets DecimalPlaces to val and, when places increase, divides Value by 10 to the
        /// difference. For example, going from 2 to 3 places turns 12.34 into 1.234. Fewer places
        /// leave Value as it was.
        /// </summary>
        private void numBoxCambioDecimale(NumericUpDown num, int val, bool master = false)
        {
            int delta = val - num.DecimalPlaces;
            num.DecimalPlaces = val;
            if (delta > 0)
            {
                num.Value = num.Value / ((decimal)EasyUtil.power(10, delta));
            }
        }

        /// <summary>
        /// Lowers dec by one when num's magnitude exceeds the limit for the current count: 32 at 3,
        /// 327 at 2, 3276 at 1. Only one step happens per call, so 400 at 3 decimals drops to 2,
        /// not 1.
        /// </summary>
        private void scalaIncremento(NumericUpDown num, NumericUpDown dec)
        {
            if (Math.Abs(num.Value) > 32 && dec.Value == 3)
            {
                dec.Value = 2;
            }
            else
            {
                if (Math.Abs(num.Value) > 327 && dec.Value == 2)
                {
                    dec.Value = 1;
                }
                else
                {
                    if (Math.Abs(num.Value) > 3276 && dec.Value == 1)
                    {
                        dec.Value = 0;
                    }
                }
            }
        }

        
    }

}
