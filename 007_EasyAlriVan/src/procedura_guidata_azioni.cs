/*
 * Keeps the wizard's action controls consistent. A default command time per output is copied into
 * every trigger's timer for that output, and each trigger's three command combos are loaded from
 * conf's action lists. The enable checkboxes switch their actions groups on or off, and each combo
 * change is passed to conf.checkTimedCommand together with its paired timer. The shared state is
 * the conf object: azioniOut1, azioniOut2 and azioniMisc feed both fillActions and the combo
 * handlers, and timeout1/timeout2 receive the default times. The handlers check each combo against
 * the list fillActions loaded it from, so the Comando/Comando2/Comando3 to Out1/Out2/Misc mapping
 * must stay the same in both places.
 */
using System;
using System.Net.Sockets;
using System.Net.NetworkInformation;
using System.Windows.Forms;
using Microsoft.Win32;
namespace Easy_AlriVan
{
        public partial class procedura_guidata : System.Windows.Forms.Form

        {

              
                /// <summary>
                /// Master time control for output 1: whenever its value changes, that value is
                /// pushed to every output-1 timer through setTempoComando.
                /// </summary>
                private void numericUpDownTempoComandoOUT1_ValueChanged(object sender, EventArgs e) {
                      // The cast reads the value from whichever control raised the event; if the
                      // handler were attached to a control that is not a NumericUpDown, the cast
                      // would throw InvalidCastException before anything is copied.
                      NumericUpDown nud = (NumericUpDown) sender;
                      // The 1 selects the output-1 group in setTempoComando, which ends by storing
                      // the value in conf.timeout1.
                      setTempoComando(nud.Value,1);
                    
                }
                /// <summary>
                /// Twin of the output-1 handler for output 2. It shares setTempoComando, so both
                /// outputs follow the same propagation rules.
                /// </summary>
                private void numericUpDownTempoComandoOUT2_ValueChanged(object sender, EventArgs e)
                {
                    NumericUpDown nud = (NumericUpDown)sender;
                    // The 2 selects the output-2 group, which ends in conf.timeout2.
                    setTempoComando(nud.Value, 2);

                }
                /// <summary>
                /// Copies one time value into every per-trigger timer of one output and then
                /// records it in conf. For example, val = 30 with lista = 1 sets all 38 output-1
                /// timers to 30 and then conf.timeout1 to 30. The user can still change individual
                /// timers later, until the master value changes again. The timers paired with the
                /// third, misc combos (the TempoComando3 and Timer3 controls) are not in either
                /// group, so this method never changes them.
                /// </summary>
                private void setTempoComando(decimal val, int lista)
                {
                    // Only 1 and 2 are handled; any other lista value matches neither branch and
                    // returns with no control and no conf field changed.
                    if (lista == 1)
                    {

                        // Assigning NumericUpDown.Value outside that control's Minimum..Maximum
                        // throws ArgumentOutOfRangeException. Every target control must therefore
                        // accept any value the master control can produce, or the copy stops
                        // partway through. Assigning a value that differs from the current one
                        // also raises that control's ValueChanged event.
                        numericUpDownDigIn1TempoComandoAl.Value = val;
                        numericUpDownDigIn2TempoComandoAl.Value = val;
                        numericUpDownDigIn3TempoComandoAl.Value = val;
                        numericUpDownDigIn4TempoComandoAl.Value = val;
                        // Analog input 1 has four thresholds (high, low, max, min), and each has
                        // its own timer, so all four receive the same default.
                        numericUpDownInAn1ComandoTimerAlHigh.Value = val;
                        numericUpDownInAn1ComandoTimerAlLow.Value = val;
                        numericUpDownInAn1ComandoTimerAlMax.Value = val;
                        numericUpDownInAn1ComandoTimerAlMin.Value = val;
                        // Analog input 2 repeats the same four thresholds.
                        numericUpDownInAn2ComandoTimerAlHigh.Value = val;
                        numericUpDownInAn2ComandoTimerAlLow.Value = val;
                        numericUpDownInAn2ComandoTimerAlMax.Value = val;
                        numericUpDownInAn2ComandoTimerAlMin.Value = val;

                        // Counters, totals, blackout, deltas, leaks and hours follow. Their names
                        // vary (the Leak controls have no "Al" suffix), but every one belongs to
                        // the output-1 group.
                        numericUpDownCont1TempoComandoAl.Value = val;
                        numericUpDownCont2TempoComandoAl.Value = val;
                        numericUpDownCont3TempoComandoAl.Value = val;
                        numericUpDownCont4TempoComandoAl.Value = val;
                        numericUpDownTot1TempoComandoAl.Value = val;
                        numericUpDownTot2TempoComandoAl.Value = val;
                        numericUpDownTot3TempoComandoAl.Value = val;
                        numericUpDownTot4TempoComandoAl.Value = val;
                        numericUpDownBlackoutTempoComandoAl.Value = val;
                        numericUpDownDelta1TempoComandoAl.Value = val;
                        numericUpDownDelta2TempoComandoAl.Value = val;
                        numericUpDownDelta3TempoComandoAl.Value = val;
                        numericUpDownDelta4TempoComandoAl.Value = val;
                        numericUpDownLeak1TempoComando.Value = val;
                        numericUpDownLeak2TempoComando.Value = val;
                        numericUpDownLeak3TempoComando.Value = val;
                        numericUpDownLeak4TempoComando.Value = val;
                        numericUpDownHours1TempoComandoAl.Value = val;
                        numericUpDownHours2TempoComandoAl.Value = val;
                        numericUpDownHours3TempoComandoAl.Value = val;
                        numericUpDownHours4TempoComandoAl.Value = val;

                        // The ring command time and the fast-out time are part of the output-1
                        // group as well.
                        numericUpDownRingCommand1Time.Value = val;
                        NumUpDownTempoFastOut1.Value = val;

                        // The comfort and boiler TMax/TMin timers complete the output-1 group.
                        numericUpDownTempoComandoTcomfort1.Value = val;
                        numericUpDownTMaxTempoComando1Caldaia.Value = val;
                        numericUpDownTMinTempoComando1Caldaia.Value = val;
                        // The value is written to conf only after every control. If an earlier
                        // assignment throws, the controls already set keep the new value, while
                        // conf.timeout1 keeps its old one.
                        conf.timeout1 = val;
                        
                    }
                    else if (lista == 2)
                    {

                        // Same sequence as output 1, using the controls with a "2" in the name;
                        // both groups hold the same 38 timers, in the same order.
                        numericUpDownDigIn1TempoComando2Al.Value = val;
                        numericUpDownDigIn2TempoComando2Al.Value = val;
                        numericUpDownDigIn3TempoComando2Al.Value = val;
                        numericUpDownDigIn4TempoComando2Al.Value = val;
                        // Analog input 1 thresholds for output 2.
                        numericUpDownInAn1ComandoTimer2AlHigh.Value = val;
                        numericUpDownInAn1ComandoTimer2AlLow.Value = val;
                        numericUpDownInAn1ComandoTimer2AlMax.Value = val;
                        numericUpDownInAn1ComandoTimer2AlMin.Value = val;
                        // Analog input 2 thresholds for output 2.
                        numericUpDownInAn2ComandoTimer2AlHigh.Value = val;
                        numericUpDownInAn2ComandoTimer2AlLow.Value = val;
                        numericUpDownInAn2ComandoTimer2AlMax.Value = val;
                        numericUpDownInAn2ComandoTimer2AlMin.Value = val;

                        // Counters through hours for output 2, matching the output-1 block entry
                        // for entry.
                        numericUpDownCont1TempoComando2Al.Value = val;
                        numericUpDownCont2TempoComando2Al.Value = val;
                        numericUpDownCont3TempoComando2Al.Value = val;
                        numericUpDownCont4TempoComando2Al.Value = val;
                        numericUpDownTot1TempoComando2Al.Value = val;
                        numericUpDownTot2TempoComando2Al.Value = val;
                        numericUpDownTot3TempoComando2Al.Value = val;
                        numericUpDownTot4TempoComando2Al.Value = val;
                        numericUpDownBlackoutTempoComando2Al.Value = val;
                        numericUpDownDelta1TempoComando2Al.Value = val;
                        numericUpDownDelta2TempoComando2Al.Value = val;
                        numericUpDownDelta3TempoComando2Al.Value = val;
                        numericUpDownDelta4TempoComando2Al.Value = val;
                        numericUpDownLeak1TempoComando2.Value = val;
                        numericUpDownLeak2TempoComando2.Value = val;
                        numericUpDownLeak3TempoComando2.Value = val;
                        numericUpDownLeak4TempoComando2.Value = val;
                        numericUpDownHours1TempoComando2Al.Value = val;
                        numericUpDownHours2TempoComando2Al.Value = val;
                        numericUpDownHours3TempoComando2Al.Value = val;
                        numericUpDownHours4TempoComando2Al.Value = val;
                        // The ring time and fast-out time for output 2.
                        numericUpDownRingCommand2Time.Value = val;
                        NumUpDownTempoFastOut2.Value = val;
                        // The comfort and boiler timers for output 2.
                        numericUpDownTempoComandoTcomfort2.Value = val;
                        numericUpDownTMaxTempoComando2Caldaia.Value = val;
                        numericUpDownTMinTempoComando2Caldaia.Value = val;
                        // As in the output-1 branch, conf.timeout2 changes only after all output-2
                        // controls have accepted the value.
                        conf.timeout2 = val;
                    }
                
                
                }

            

                /// <summary>
                /// Loads the action choices into every trigger's command combos. Each trigger has
                /// three combos: the plain one gets conf.azioniOut1, the "2" one gets
                /// conf.azioniOut2 and the "3" one gets conf.azioniMisc. The combo handlers later
                /// pass these same lists to conf.checkTimedCommand, so a combo must be filled from
                /// the list its handler checks against.
                /// </summary>
                private void fillActions()
                {   //dig 1
                    // Both the combo field and the list field are passed by ref, so insertCommand
                    // can reassign either field, not only change its contents.
                    conf.insertCommand(ref comboBoxDigIn1ComandoAl, ref conf.azioniOut1);
                    // The second combo of each trigger always takes the output-2 list.
                    conf.insertCommand(ref comboBoxDigIn1Comando2Al, ref conf.azioniOut2);
                    // The third combo of each trigger always takes the misc list; its timer lies
                    // outside the groups that setTempoComando updates.
                    conf.insertCommand(ref comboBoxDigIn1Comando3Al, ref conf.azioniMisc);
                  

                    //dig 2
                    conf.insertCommand(ref comboBoxDigIn2ComandoAl, ref conf.azioniOut1);
                    // Digital input 2 uses the same three-way mapping.
                    conf.insertCommand(ref comboBoxDigIn2Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDigIn2Comando3Al, ref conf.azioniMisc);
                
                    //dig 3
                    conf.insertCommand(ref comboBoxDigIn3ComandoAl, ref conf.azioniOut1);
                    // Digital input 3.
                    conf.insertCommand(ref comboBoxDigIn3Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDigIn3Comando3Al, ref conf.azioniMisc);
                  
                    //dig 4
                    conf.insertCommand(ref comboBoxDigIn4ComandoAl, ref conf.azioniOut1);
                    // Digital input 4.
                    conf.insertCommand(ref comboBoxDigIn4Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDigIn4Comando3Al, ref conf.azioniMisc);
                  
                    //analog_in1_high
                    conf.insertCommand(ref ComboBoxInAn1ComandoAlHigh, ref conf.azioniOut1);
                    // Analog input 1 has a separate combo triple for each threshold (high, low,
                    // max, min), matching the four timers that setTempoComando sets for it.
                    conf.insertCommand(ref ComboBoxInAn1Comando2AlHigh, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn1Comando3AlHigh, ref conf.azioniMisc);
              
                    //analog_in1_Low
                    conf.insertCommand(ref ComboBoxInAn1ComandoAlLow, ref conf.azioniOut1);
                    // Analog input 1 low threshold.
                    conf.insertCommand(ref ComboBoxInAn1Comando2AlLow, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn1Comando3AlLow, ref conf.azioniMisc);

                    //analog_in1_Max
                    conf.insertCommand(ref ComboBoxInAn1ComandoAlMax, ref conf.azioniOut1);
                    // Analog input 1 max threshold.
                    conf.insertCommand(ref ComboBoxInAn1Comando2AlMax, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn1Comando3AlMax, ref conf.azioniMisc);
                
                    //analog_in1_Min
                    conf.insertCommand(ref ComboBoxInAn1ComandoAlMin, ref conf.azioniOut1);
                    // Analog input 1 min threshold.
                    conf.insertCommand(ref ComboBoxInAn1Comando2AlMin, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn1Comando3AlMin, ref conf.azioniMisc);
                    //analog_in2_high
                    conf.insertCommand(ref ComboBoxInAn2ComandoAlHigh, ref conf.azioniOut1);
                    // Analog input 2 repeats the four-threshold layout.
                    conf.insertCommand(ref ComboBoxInAn2Comando2AlHigh, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn2Comando3AlHigh, ref conf.azioniMisc);
               
                    //analog_in2_Low
                    conf.insertCommand(ref ComboBoxInAn2ComandoAlLow, ref conf.azioniOut1);
                    conf.insertCommand(ref ComboBoxInAn2Comando2AlLow, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn2Comando3AlLow, ref conf.azioniMisc);
                    
                    //analog_in2_Max
                    conf.insertCommand(ref ComboBoxInAn2ComandoAlMax, ref conf.azioniOut1);
                    conf.insertCommand(ref ComboBoxInAn2Comando2AlMax, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn2Comando3AlMax, ref conf.azioniMisc);
                
                    //analog_in2_Min
                    conf.insertCommand(ref ComboBoxInAn2ComandoAlMin, ref conf.azioniOut1);
                    conf.insertCommand(ref ComboBoxInAn2Comando2AlMin, ref conf.azioniOut2);
                    conf.insertCommand(ref ComboBoxInAn2Comando3AlMin, ref conf.azioniMisc);
                    
                    //blackout
                    conf.insertCommand(ref comboBoxBlackoutComandoAl, ref conf.azioniOut1);
                    // The blackout event has its own triple, matching its single timer in
                    // setTempoComando.
                    conf.insertCommand(ref comboBoxBlackoutComando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxBlackoutComando3Al, ref conf.azioniMisc);
                   
                    //cont1
                    conf.insertCommand(ref comboBoxCont1ComandoAl, ref conf.azioniOut1);
                    // Counter 2 triple; counters 1 to 4 follow the same pattern.
                    conf.insertCommand(ref comboBoxCont1Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxCont1Comando3Al, ref conf.azioniMisc);
                    
                    //cont2
                    conf.insertCommand(ref comboBoxCont2ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxCont2Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxCont2Comando3Al, ref conf.azioniMisc);
                
                    //cont3
                    conf.insertCommand(ref comboBoxCont3ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxCont3Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxCont3Comando3Al, ref conf.azioniMisc);
                    
                    //cont4
                    conf.insertCommand(ref comboBoxCont4ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxCont4Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxCont4Comando3Al, ref conf.azioniMisc);
                
                    //tot1
                    conf.insertCommand(ref comboBoxTot1ComandoAl, ref conf.azioniOut1);
                    // Total 1 triple; totals 1 to 4 follow the same pattern.
                    conf.insertCommand(ref comboBoxTot1Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTot1Comando3Al, ref conf.azioniMisc);
                 
                    //tot2
                    conf.insertCommand(ref comboBoxTot2ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxTot2Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTot2Comando3Al, ref conf.azioniMisc);
                   //tot3
                    conf.insertCommand(ref comboBoxTot3ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxTot3Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTot3Comando3Al, ref conf.azioniMisc);
                    
                    //tot4
                    conf.insertCommand(ref comboBoxTot4ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxTot4Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTot4Comando3Al, ref conf.azioniMisc);
                
                    // The delta triggers have no heading comment but follow the same
                    // Out1/Out2/Misc order.
                    conf.insertCommand(ref comboBoxDelta1ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxDelta1Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDelta1Comando3Al, ref conf.azioniMisc);
                    
                    conf.insertCommand(ref comboBoxDelta2ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxDelta2Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDelta2Comando3Al, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxDelta3ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxDelta3Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDelta3Comando3Al, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxDelta4ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxDelta4Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxDelta4Comando3Al, ref conf.azioniMisc);
                
                    // The leak combos drop the "Al" suffix, but the plain, 2 and 3 names still map
                    // to Out1, Out2 and Misc.
                    conf.insertCommand(ref comboBoxLeak1Comando, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxLeak1Comando2, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxLeak1Comando3, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxLeak2Comando, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxLeak2Comando2, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxLeak2Comando3, ref conf.azioniMisc);
                   
                    conf.insertCommand(ref comboBoxLeak3Comando, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxLeak3Comando2, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxLeak3Comando3, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxLeak4Comando, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxLeak4Comando2, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxLeak4Comando3, ref conf.azioniMisc);
               
                    // Hours triggers 1 to 4.
                    conf.insertCommand(ref comboBoxHours1ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxHours1Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxHours1Comando3Al, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxHours2ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxHours2Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxHours2Comando3Al, ref conf.azioniMisc);
                    
                    conf.insertCommand(ref comboBoxHours3ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxHours3Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxHours3Comando3Al, ref conf.azioniMisc);
                
                    conf.insertCommand(ref comboBoxHours4ComandoAl, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxHours4Comando2Al, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxHours4Comando3Al, ref conf.azioniMisc);
                    
                    // Here the numbers 1, 2 and 3 on the ring command combos mean Out1, Out2 and
                    // Misc, the same roles that Comando/Comando2/Comando3 have elsewhere.
                    conf.insertCommand(ref comboBoxRingCommand1, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxRingCommand2, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxRingCommand3, ref conf.azioniMisc);
             
                    // The boiler TMax and TMin triggers close the list, so every trigger with a
                    // timer in setTempoComando also gets its combos filled.
                    conf.insertCommand(ref comboBoxTMaxComando1Caldaia, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxTMaxComando2Caldaia, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTMaxComando3Caldaia, ref conf.azioniMisc);
                    
                    conf.insertCommand(ref comboBoxTMinComando1Caldaia, ref conf.azioniOut1);
                    conf.insertCommand(ref comboBoxTMinComando2Caldaia, ref conf.azioniOut2);
                    conf.insertCommand(ref comboBoxTMinComando3Caldaia, ref conf.azioniMisc);
                
                }
                /// <summary>
                /// Enables the digital input 1 actions group only while its execute checkbox is
                /// ticked. The effect is the same as assigning Checked to Enabled. A disabled
                /// GroupBox disables all its child controls, so its combos and timers cannot be
                /// edited, but their values are kept.
                /// </summary>
                private void checkBoxDigIn1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    // The state is read from the field, not from sender, so the group always
                    // follows this checkbox whatever control raised the event.
                    if (checkBoxDigIn1EseguiComandoAl.Checked)
                    {
                        groupBoxDigIn1Azioni.Enabled = true;


                    }
                    else
                    {
                        groupBoxDigIn1Azioni.Enabled = false;
                    }
                }
                /// <summary>
                /// Same enable rule for digital input 2.
                /// </summary>
                private void checkBoxDigIn2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxDigIn2EseguiComandoAl.Checked)
                    {
                        groupBoxDigIn2Azioni.Enabled = true;


                    }
                    else
                    {
                        groupBoxDigIn2Azioni.Enabled = false;
                    }

                }
                /// <summary>
                /// Same enable rule for digital input 3.
                /// </summary>
                private void checkBoxDigIn3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxDigIn3EseguiComandoAl.Checked)
                    {
                        groupBoxDigIn3Azioni.Enabled = true;


                    }
                    else
                    {
                        groupBoxDigIn3Azioni.Enabled = false;
                    }

                }
                /// <summary>
                /// Same enable rule for digital input 4.
                /// </summary>
                private void checkBoxDigIn4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxDigIn4EseguiComandoAl.Checked)
                    {
                        groupBoxDigIn4Azioni.Enabled = true;


                    }
                    else
                    {
                        groupBoxDigIn4Azioni.Enabled = false;
                    }
                }
                /// <summary>
                /// On a new selection in the output-1 command combo of digital input 1,
                /// conf.checkTimedCommand gets the combo, its paired timer and the list the combo
                /// was filled from. The timer naming pairs Comando with TempoComando, Comando2 with
                /// TempoComando2 and Comando3 with TempoComando3.
                /// </summary>
                private void comboBoxDigIn1ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Every argument is passed by ref, so conf can change the combo, the timer or
                    // the list directly.
                    conf.checkTimedCommand(ref comboBoxDigIn1ComandoAl, ref numericUpDownDigIn1TempoComandoAl, ref conf.azioniOut1);
                }
                private void comboBoxDigIn1Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // The output-2 combo is paired with its "2" timer and conf.azioniOut2.
                    conf.checkTimedCommand(ref comboBoxDigIn1Comando2Al, ref numericUpDownDigIn1TempoComando2Al, ref conf.azioniOut2);
                }
                private void comboBoxDigIn1Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // The misc combo is paired with TempoComando3, a timer that the master time
                    // controls never set.
                    conf.checkTimedCommand(ref comboBoxDigIn1Comando3Al, ref numericUpDownDigIn1TempoComando3Al, ref conf.azioniMisc);
                }
                /// <summary>
                /// Digital input 2 handlers repeat the Out1/Out2/Misc pairing.
                /// </summary>
                private void comboBoxDigIn2ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn2ComandoAl, ref numericUpDownDigIn2TempoComandoAl, ref conf.azioniOut1);
                }
                private void comboBoxDigIn2Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn2Comando2Al, ref numericUpDownDigIn2TempoComando2Al, ref conf.azioniOut2);
                }
                private void comboBoxDigIn2Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn2Comando3Al, ref numericUpDownDigIn2TempoComando3Al, ref conf.azioniMisc);
                }
                /// <summary>
                /// Digital input 3 handlers.
                /// </summary>
                private void comboBoxDigIn3ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn3ComandoAl, ref numericUpDownDigIn3TempoComandoAl, ref conf.azioniOut1);
                }
                private void comboBoxDigIn3Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn3Comando2Al, ref numericUpDownDigIn3TempoComando2Al, ref conf.azioniOut2);
                }
                private void comboBoxDigIn3Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn3Comando3Al, ref numericUpDownDigIn3TempoComando3Al, ref conf.azioniMisc);
                }
                /// <summary>
                /// Digital input 4 handlers.
                /// </summary>
                private void comboBoxDigIn4ComandoAl_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn4ComandoAl, ref numericUpDownDigIn4TempoComandoAl, ref conf.azioniOut1);
                }
                private void comboBoxDigIn4Comando2Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn4Comando2Al, ref numericUpDownDigIn4TempoComando2Al, ref conf.azioniOut2);
                }
                private void comboBoxDigIn4Comando3Al_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref comboBoxDigIn4Comando3Al, ref numericUpDownDigIn4TempoComando3Al, ref conf.azioniMisc);
                }
                /// <summary>
                /// Enables the analog input 1 high-threshold actions group while its checkbox is
                /// ticked; each of the four thresholds has its own checkbox and group.
                /// </summary>
                private void CheckBoxComandoInAn1AlHigh_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn1AlHigh.Checked)
                    {
                        groupBoxInAn1AzioniAlHigh.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn1AzioniAlHigh.Enabled = false;
                    }

                }
                /// <summary>
                /// Low threshold of analog input 1.
                /// </summary>
                private void CheckBoxComandoInAn1AlLow_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn1AlLow.Checked)
                    {
                        groupBoxInAn1AzioniAlLow.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn1AzioniAlLow.Enabled = false;
                    }

                }
                /// <summary>
                /// Max threshold of analog input 1.
                /// </summary>
                private void CheckBoxComandoInAn1AlMax_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn1AlMax.Checked)
                    {
                        groupBoxInAn1AzioniAlMax.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn1AzioniAlMax.Enabled = false;
                    }

                }
                /// <summary>
                /// Min threshold of analog input 1.
                /// </summary>
                private void CheckBoxComandoInAn1AlMin_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn1AlMin.Checked)
                    {
                        groupBoxInAn1AzioniAlMin.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn1AzioniAlMin.Enabled = false;
                    }

                }

                /// <summary>
                /// Analog input 2 repeats the four enable handlers.
                /// </summary>
                private void CheckBoxComandoInAn2AlHigh_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn2AlHigh.Checked)
                    {
                        groupBoxInAn2AzioniAlHigh.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn2AzioniAlHigh.Enabled = false;
                    }

                }
                /// <summary>
                /// Low threshold of analog input 2.
                /// </summary>
                private void CheckBoxComandoInAn2AlLow_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn2AlLow.Checked)
                    {
                        groupBoxInAn2AzioniAlLow.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn2AzioniAlLow.Enabled = false;
                    }

                }
                /// <summary>
                /// Max threshold of analog input 2.
                /// </summary>
                private void CheckBoxComandoInAn2AlMax_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn2AlMax.Checked)
                    {
                        groupBoxInAn2AzioniAlMax.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn2AzioniAlMax.Enabled = false;
                    }

                }
                /// <summary>
                /// Min threshold of analog input 2.
                /// </summary>
                private void CheckBoxComandoInAn2AlMin_CheckedChanged(object sender, EventArgs e)
                {
                    if (CheckBoxComandoInAn2AlMin.Checked)
                    {
                        groupBoxInAn2AzioniAlMin.Enabled = true;
                    }
                    else
                    {
                        groupBoxInAn2AzioniAlMin.Enabled = false;
                    }

                }

                /// <summary>
                /// The analog combos pair with timers named ComandoTimer, ComandoTimer2 and
                /// ComandoTimer3 plus the threshold suffix. For example, the high combo for output
                /// 1 is paired with numericUpDownInAn1ComandoTimerAlHigh.
                /// </summary>
                private void ComboBoxInAn1ComandoAlHigh_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlHigh, ref numericUpDownInAn1ComandoTimerAlHigh, ref conf.azioniOut1);
                }
                /// <summary>
                /// Output-2 high combo with its Timer2 and conf.azioniOut2.
                /// </summary>
                private void ComboBoxInAn1Comando2AlHigh_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlHigh, ref numericUpDownInAn1ComandoTimer2AlHigh, ref conf.azioniOut2);
                }
                /// <summary>
                /// Misc high combo with its Timer3, which setTempoComando does not change.
                /// </summary>
                private void ComboBoxInAn1Comando3AlHigh_SelectedIndexChanged(object sender, EventArgs e)
                {

                    conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlHigh, ref numericUpDownInAn1ComandoTimer3AlHigh, ref conf.azioniMisc);
                }
                private void ComboBoxInAn1ComandoAlLow_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // The low threshold follows the same pairing.
                    conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlLow, ref numericUpDownInAn1ComandoTimerAlLow, ref conf.azioniOut1);
                }

                private void ComboBoxInAn1Comando2AlLow_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlLow, ref numericUpDownInAn1ComandoTimer2AlLow, ref conf.azioniOut2);
                }
                /// <summary>
                /// Makes the same checkTimedCommand call for the analog-1 low misc combo and its
                /// Timer3AlLow, whenever the event this handler is attached to is raised.
                /// </summary>
                private void ComboBoxInAn1Comando3AlLow_BackColorChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlLow, ref numericUpDownInAn1ComandoTimer3AlLow, ref conf.azioniMisc);
                }
                private void ComboBoxInAn1ComandoAlMax_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Max threshold pairing for analog input 1.
                    conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlMax, ref numericUpDownInAn1ComandoTimerAlMax, ref conf.azioniOut1);
                }
                private void ComboBoxInAn1Comando2AlMax_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlMax, ref numericUpDownInAn1ComandoTimer2AlMax, ref conf.azioniOut2);
                }

                private void ComboBoxInAn1Comando3AlMax_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlMax, ref numericUpDownInAn1ComandoTimer3AlMax, ref conf.azioniMisc);
                }
                private void ComboBoxInAn1ComandoAlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Min threshold pairing for analog input 1.
                    conf.checkTimedCommand(ref ComboBoxInAn1ComandoAlMin, ref numericUpDownInAn1ComandoTimerAlMin, ref conf.azioniOut1);
                }
                private void ComboBoxInAn1Comando2AlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando2AlMin, ref numericUpDownInAn1ComandoTimer2AlMin, ref conf.azioniOut2);
                }
                private void ComboBoxInAn1Comando3AlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn1Comando3AlMin, ref numericUpDownInAn1ComandoTimer3AlMin, ref conf.azioniMisc);
                }

                //Analog in2
                private void ComboBoxInAn2ComandoAlHigh_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Analog input 2 handlers repeat the analog input 1 pairing, with InAn2
                    // controls throughout.
                    conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlHigh, ref numericUpDownInAn2ComandoTimerAlHigh, ref conf.azioniOut1);
                }
                private void ComboBoxInAn2Comando2AlHigh_SelectedIndexChanged(object def, EventArgs e)
                {
                    // The first parameter is unused, so its name has no effect; the combo is
                    // referenced directly.
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlHigh, ref numericUpDownInAn2ComandoTimer2AlHigh, ref conf.azioniOut2);
                }
                private void ComboBoxInAn2Comando3AlHigh_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlHigh, ref numericUpDownInAn2ComandoTimer3AlHigh, ref conf.azioniMisc);
                }
                private void ComboBoxInAn2ComandoAlLow_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Low threshold of analog input 2.
                    conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlLow, ref numericUpDownInAn2ComandoTimerAlLow, ref conf.azioniOut1);
                }
                private void ComboBoxInAn2Comando2AlLow_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlLow, ref numericUpDownInAn2ComandoTimer2AlLow, ref conf.azioniOut2);
                }
                private void ComboBoxInAn2Comando3AlLow_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlLow, ref numericUpDownInAn2ComandoTimer3AlLow, ref conf.azioniMisc);
                }
                private void ComboBoxInAn2ComandoAlMax_SelectedIndexChanged(object sender,  EventArgs e)
                {
                    // Max threshold of analog input 2.
                    conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlMax, ref numericUpDownInAn2ComandoTimerAlMax, ref conf.azioniOut1);
                }
                private void ComboBoxInAn2Comando2AlMax_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlMax, ref numericUpDownInAn2ComandoTimer2AlMax, ref conf.azioniOut2);
                }
                private void ComboBoxInAn2Comando3AlMax_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlMax, ref numericUpDownInAn2ComandoTimer3AlMax, ref conf.azioniMisc);
                }
                private void ComboBoxInAn2ComandoAlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // Min threshold of analog input 2.
                    conf.checkTimedCommand(ref ComboBoxInAn2ComandoAlMin, ref numericUpDownInAn2ComandoTimerAlMin, ref conf.azioniOut1);
                }
                private void ComboBoxInAn2Comando2AlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando2AlMin, ref numericUpDownInAn2ComandoTimer2AlMin, ref conf.azioniOut2);
                }
                    
                private void ComboBoxInAn2Comando3AlMin_SelectedIndexChanged(object sender, EventArgs e)
                {
                    // The misc min combo of analog input 2 is the last combo handled in this part
                    // of the form.
                    conf.checkTimedCommand(ref ComboBoxInAn2Comando3AlMin, ref numericUpDownInAn2ComandoTimer3AlMin, ref conf.azioniMisc);
                }
                /////////////////events handler

                //COUNTERS

                private void checkBoxCont1EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    // Enables counter 1's actions group while its checkbox is ticked, using the
                    // same rule as the digital and analog groups.
                    if (checkBoxCont1EseguiComandoAl.Checked)
                    {
                        // While the group is enabled, the counter's combos and timers accept input
                        // again, and the values they held while disabled are kept.
                        groupBoxCont1Azioni.Enabled = true;
                    }
                    else
                    {
                        groupBoxCont1Azioni.Enabled = false;
                    }
                }
                /// <summary>
                /// Same enable rule for counter 2.
                /// </summary>
                private void checkBoxCont2EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxCont2EseguiComandoAl.Checked)
                    {
                        groupBoxCont2Azioni.Enabled = true;
                    }
                    else
                    {
                        groupBoxCont2Azioni.Enabled = false;
                    }
                }
                /// <summary>
                /// Same enable rule for counter 3.
                /// </summary>
                private void checkBoxCont3EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxCont3EseguiComandoAl.Checked)
                    {
                        groupBoxCont3Azioni.Enabled = true;
                    }
                    else
                    {
                        groupBoxCont3Azioni.Enabled = false;
                    }
                }
                /// <summary>
                /// Same enable rule for counter 4.
                /// </summary>
                private void checkBoxCont4EseguiComandoAl_CheckedChanged(object sender, EventArgs e)
                {
                    if (checkBoxCont4EseguiComandoAl.Checked)
                    {
                        groupBoxCont4Azioni.Enabled = true;
                    }
                    else
                    {
                        groupBoxCont4Azioni.Enabled = false;
                    }
                }
        }
}
