' Saves and loads the wizard's settings for eight inputs, plus the interface configuration, Modbus
' address and baud rate, as keys in one section of a *.zc8ai INI-style file. Saving reads the
' combo boxes, the numeric controls and the inVinizioScala/inVfineScala arrays and writes them
' with clsINI.INI_SCRIVI. Loading reads the same keys back with clsINI.INI_LEGGI while enChange is
' False, so the selection-change handlers ignore the half-filled controls. Combo boxes are stored
' as "text,index" by encodeCmb and restored from the index alone by decodeCmb. After a load chosen
' by the user, or when testing, the wizard jumps to a fixed step through stato and nuovaTab.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'stato: controllo sullo stato di avanzamento della procedura guidata 

    'chiave e sezione principali nei file INI
    Private sezMain As String

    'chiavi e sezione ingresso digitale 1 nei file INI
    Private KeyIn1mode As String
    Private KeyIn1inizioScala As String
    Private KeyIn1fineScala As String
    Private KeyIn1lowScala As String
    Private KeyIn1highScala As String
    ''' <summary>
    ''' Only inputs 1, 3, 5 and 7 have filter and Rej keys, and the save and load routines write and
    ''' read those keys for these four inputs only.
    ''' </summary>
    Private KeyIn1filter As String
    Private KeyIn1Rej As String


    'chiavi  ingresso digitale 2 nei file INI
    Private KeyIn2mode As String
    Private KeyIn2inizioScala As String
    Private KeyIn2fineScala As String
    Private KeyIn2lowScala As String
    Private KeyIn2highScala As String


    'chiavi/sezione ingresso digitale 3 nei file INI
    Private KeyIn3mode As String
    Private KeyIn3inizioScala As String
    Private KeyIn3fineScala As String
    Private KeyIn3lowScala As String
    Private KeyIn3highScala As String
    Private KeyIn3filter As String
    Private KeyIn3Rej As String

    'chiavi  ingresso digitale 4 nei file INI
    Private KeyIn4mode As String
    Private KeyIn4inizioScala As String
    Private KeyIn4fineScala As String
    Private KeyIn4lowScala As String
    Private KeyIn4highScala As String

    'chiavi/sezione ingresso digitale 5 nei file INI
    Private KeyIn5mode As String
    Private KeyIn5inizioScala As String
    Private KeyIn5fineScala As String
    Private KeyIn5lowScala As String
    Private KeyIn5highScala As String
    Private KeyIn5filter As String
    Private KeyIn5Rej As String

    'chiavi  ingresso digitale 6 nei file INI
    Private KeyIn6mode As String
    Private KeyIn6inizioScala As String
    Private KeyIn6fineScala As String
    Private KeyIn6lowScala As String
    Private KeyIn6highScala As String

    'chiavi/sezione ingresso digitale 7 nei file INI
    Private KeyIn7mode As String
    Private KeyIn7inizioScala As String
    Private KeyIn7fineScala As String
    Private KeyIn7lowScala As String
    Private KeyIn7highScala As String
    Private KeyIn7filter As String
    Private KeyIn7Rej As String

    'chiavi  ingresso digitale 8 nei file INI
    Private KeyIn8mode As String
    Private KeyIn8inizioScala As String
    Private KeyIn8fineScala As String
    Private KeyIn8lowScala As String
    Private KeyIn8highScala As String

    ''' <summary>
    ''' Global keys, kept in sezMain alongside the per-input keys. The loader reads them before the
    ''' inputs.
    ''' </summary>
    Private keyModConfiguration As String
    Private keyModAddr As String
    Private keyModBaud As String

    ''' <summary>
    ''' Index 0 to 7 maps to inputs 1 to 8. No control in this file sets these arrays; they are
    ''' written and read directly. Both must hold at least eight elements before a save or load, or
    ''' the indexing throws inside the handler's Try.
    ''' </summary>
    Private inVinizioScala() As Double
    Private inVfineScala() As Double

    'disabilita evento _SelectedIndexChanged. utilizzato durante il caricamento
    'dei dati da file.
    Private enChange As Boolean

    ''' <summary>
    ''' Writes every key from the current controls into a file chosen by the user. A cancelled
    ''' dialog writes nothing.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        'salva la configurazione su file
        Try
            Dim f As SaveFileDialog
            Dim fileconfig As String
            Dim fs As FileStream

            f = New SaveFileDialog()
            f.Title = My.Resources.Resources.SelSaveFile
            f.InitialDirectory = wkdir
            f.Filter = "(*.zc8ai) | *.zc8ai"

            If f.ShowDialog = DialogResult.OK Then
                fileconfig = f.FileName
                ' Any existing file is deleted and an empty one is created and closed. The writes
                ' that follow then start from a file with no keys left over from an earlier
                ' configuration.
                If System.IO.File.Exists(fileconfig) = True Then
                    System.IO.File.Delete(fileconfig)
                End If

                fs = File.Create(fileconfig)
                fs.Close()

                '########################### Scrivo IN1
                'aggiorno il file di configurazione

                'IN 1
                'scrivo nel file INI
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1Rej, encodeCmb(cmbIN1rej))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1filter, encodeCmb(cmbIN1filtro))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1mode, encodeCmb(cmbIN1tipo))
                ' Double and Decimal values become strings through VB's implicit conversion, which
                ' follows the current culture. The loader converts them back the same way, so the
                ' decimal separator must match on both sides.
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1inizioScala, inVinizioScala(0))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1fineScala, inVfineScala(0))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1lowScala, numIN1low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn1highScala, numIN1convHigh.Value)


                'IN 2
                'scrivo nel file INI
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn2mode, encodeCmb(cmbIN2tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn2inizioScala, inVinizioScala(1))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn2fineScala, inVfineScala(1))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn2lowScala, numIN2low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn2highScala, numIN2high.Value)


                'IN 3
                'scrivo nel file INI
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3Rej, encodeCmb(cmbIN3rej))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3filter, encodeCmb(cmbIN3filtro))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3mode, encodeCmb(cmbIN3tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3inizioScala, inVinizioScala(2))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3fineScala, inVfineScala(2))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3lowScala, numIN3low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn3highScala, numIN3high.Value)


                'IN 4
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn4mode, encodeCmb(cmbIN4tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn4inizioScala, inVinizioScala(3))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn4fineScala, inVfineScala(3))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn4lowScala, numIN4low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn4highScala, numIN4high.Value)

                'IN 5
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5Rej, encodeCmb(cmbIN5rej))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5filter, encodeCmb(cmbIN5filtro))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5mode, encodeCmb(cmbIN5tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5inizioScala, inVinizioScala(4))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5fineScala, inVfineScala(4))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5lowScala, numIN5low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn5highScala, numIN5high.Value)

                'IN 6
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn6mode, encodeCmb(cmbIN6tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn6inizioScala, inVinizioScala(5))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn6fineScala, inVfineScala(5))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn6lowScala, numIN6low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn6highScala, numIN6high.Value)

                'IN 7 
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7Rej, encodeCmb(cmbIN7rej))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7filter, encodeCmb(cmbIN7filtro))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7mode, encodeCmb(cmbIN7tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7inizioScala, inVinizioScala(6))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7fineScala, inVfineScala(6))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7lowScala, numIN7low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn7highScala, numIN7high.Value)

                'IN 8
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn8mode, encodeCmb(cmbIN8tipo))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn8inizioScala, inVinizioScala(7))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn8fineScala, inVfineScala(7))
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn8lowScala, numIN8low.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, KeyIn8highScala, numIN8high.Value)

                'configurazione ingresso interfaccia e indirizzo Modbus e Baud
                clsINI.INI_SCRIVI(fileconfig, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
                clsINI.INI_SCRIVI(fileconfig, sezMain, keyModAddr, NumericUpDownModbusNewAddr.Value)
                clsINI.INI_SCRIVI(fileconfig, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))


            End If

        Catch Exc As Exception
            ' An exception from any write, such as encodeCmb on a combo with nothing selected,
            ' skips the remaining keys and leaves the file only partly written.
            visualizzaMsgErrore(My.Resources.Resources.ErrSaveFile, Exc)

        End Try


    End Sub


    ''' <summary>
    ''' Builds "item text,index" for the selected item; for example, item "B" at index 2 gives
    ''' "B,2". With SelectedIndex = -1 the Items indexer throws, so every saved combo must have a
    ''' selection.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String
        s = ""

        s = c.Items(c.SelectedIndex)
        s = s + "," + String.Format("{0}", c.SelectedIndex)

        encodeCmb = s
    End Function


    ''' <summary>
    ''' Keeps only the text after the first comma and assigns it to SelectedIndex through implicit
    ''' conversion. "B,2" gives "2" and selects index 2. The text part is ignored, so reordering a
    ''' combo's items changes what an old file selects. Item text containing a comma breaks the
    ''' parse: "A,B,3" yields "B,3", which does not convert. A missing key read as "" makes IndexOf
    ''' return -1 and Substring(0) return "", and the conversion throws. The exception reaches the
    ''' caller's Catch.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Dim subs_s As String

        'extrazione della parte del codice che identifica l'indice
        subs_s = s.Substring(s.IndexOf(",") + 1)


        'assegnazione del valore di indice all'elemento combo
        c.SelectedIndex = subs_s


    End Sub

    ''' <summary>
    ''' Loads a user-chosen file and then jumps straight to step 9, with Avanti disabled and only
    ''' Indietro left to move back.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        'apre il file cfg
        Try
            Dim f As OpenFileDialog
            Dim fileconfig As String

            f = New System.Windows.Forms.OpenFileDialog
            f.CheckFileExists = True
            f.Multiselect = False
            f.Title = My.Resources.Resources.SelLoadFile
            f.InitialDirectory = wkdir
            f.Filter = "(*.zc8ai) | *.zc8ai"


            If f.ShowDialog = DialogResult.OK Then
                'se premuto OK nella finestra di dialogo
                fileconfig = f.FileName
                loadCfgFromFile(fileconfig)
                ' This runs only after loadCfgFromFile returns without error. On failure, stato
                ' and the visible tab stay as they were.
                stato = 9
                'nuova tab
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch Exc As Exception
            enChange = True
            visualizzaMsgErrore(My.Resources.Resources.ErrLoadFile, Exc)



        End Try


    End Sub

    ''' <summary>
    ''' Loads the file named by default_ini without any dialog. Unlike btnLoadFile_Click, it does
    ''' not change stato or the tab, and it reports errors with its own message.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        'apre il file cfg di default
        Try
            Dim fileconfig As String

            fileconfig = default_ini
            loadCfgFromFile(fileconfig)

        Catch Exc As Exception
            visualizzaMsgErrore(My.Resources.Resources.ErrLoadFileDef, Exc)

        End Try
    End Sub

    'carica la configurazione letta da un file nei controlli della form
    Private Sub loadCfgFromFile(ByRef f As String)
        ' Handlers are muted while controls are filled, so a half-loaded combination of inputs
        ' does not trigger reactions. It is set back to True when loading ends, even if a read fails.
        enChange = False
        ' Keys are applied in order: globals first, then IN1 to IN8. If one read or assignment
        ' throws, the controls already set keep their new values and the rest keep their old ones.
        Try

        'globali
        decodeCmb(cmbMBon, clsINI.INI_LEGGI(f, sezMain, keyModConfiguration, ""))
        ' Assigning a NumericUpDown value outside its Minimum/Maximum throws
        ' ArgumentOutOfRangeException. A missing key read as "" fails the conversion to Decimal.
        NumericUpDownModbusNewAddr.Value = clsINI.INI_LEGGI(f, sezMain, keyModAddr, "")
        decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(f, sezMain, keyModBaud, ""))

        'IN1
        decodeCmb(cmbIN1rej, clsINI.INI_LEGGI(f, sezMain, KeyIn1Rej, ""))
        decodeCmb(cmbIN1filtro, clsINI.INI_LEGGI(f, sezMain, KeyIn1filter, ""))
        decodeCmb(cmbIN1tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn1mode, ""))
        ' The scale start and end go only into the arrays, not into a control, so they show up
        ' only where other code reads inVinizioScala/inVfineScala.
        inVinizioScala(0) = clsINI.INI_LEGGI(f, sezMain, KeyIn1inizioScala, "")
        inVfineScala(0) = clsINI.INI_LEGGI(f, sezMain, KeyIn1fineScala, "")
        numIN1low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn1lowScala, "")
        numIN1convHigh.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn1highScala, "")


        'IN2
        decodeCmb(cmbIN2tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn2mode, ""))
        inVinizioScala(1) = clsINI.INI_LEGGI(f, sezMain, KeyIn2inizioScala, "")
        inVfineScala(1) = clsINI.INI_LEGGI(f, sezMain, KeyIn2fineScala, "")
        numIN2low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn2lowScala, "")
        numIN2high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn2highScala, "")

        'IN3
        decodeCmb(cmbIN3rej, clsINI.INI_LEGGI(f, sezMain, KeyIn3Rej, ""))
        decodeCmb(cmbIN3filtro, clsINI.INI_LEGGI(f, sezMain, KeyIn3filter, ""))
        decodeCmb(cmbIN3tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn3mode, ""))
        inVinizioScala(2) = clsINI.INI_LEGGI(f, sezMain, KeyIn3inizioScala, "")
        inVfineScala(2) = clsINI.INI_LEGGI(f, sezMain, KeyIn3fineScala, "")
        numIN3low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn3lowScala, "")
        numIN3high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn3highScala, "")

        'IN4 
        decodeCmb(cmbIN4tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn4mode, ""))
        inVinizioScala(3) = clsINI.INI_LEGGI(f, sezMain, KeyIn4inizioScala, "")
        inVfineScala(3) = clsINI.INI_LEGGI(f, sezMain, KeyIn4fineScala, "")
        numIN4low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn4lowScala, "")
        numIN4high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn4highScala, "")

        'IN5
        decodeCmb(cmbIN5rej, clsINI.INI_LEGGI(f, sezMain, KeyIn5Rej, ""))
        decodeCmb(cmbIN5filtro, clsINI.INI_LEGGI(f, sezMain, KeyIn5filter, ""))
        decodeCmb(cmbIN5tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn5mode, ""))
        inVinizioScala(4) = clsINI.INI_LEGGI(f, sezMain, KeyIn5inizioScala, "")
        inVfineScala(4) = clsINI.INI_LEGGI(f, sezMain, KeyIn5fineScala, "")
        numIN5low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn5lowScala, "")
        numIN5high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn5highScala, "")

        'IN 6 
        decodeCmb(cmbIN6tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn6mode, ""))
        inVinizioScala(5) = clsINI.INI_LEGGI(f, sezMain, KeyIn6inizioScala, "")
        inVfineScala(5) = clsINI.INI_LEGGI(f, sezMain, KeyIn6fineScala, "")
        numIN6low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn6lowScala, "")
        numIN6high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn6highScala, "")

        'IN7
        decodeCmb(cmbIN7rej, clsINI.INI_LEGGI(f, sezMain, KeyIn7Rej, ""))
        decodeCmb(cmbIN7filtro, clsINI.INI_LEGGI(f, sezMain, KeyIn7filter, ""))
        decodeCmb(cmbIN7tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn7mode, ""))
        inVinizioScala(6) = clsINI.INI_LEGGI(f, sezMain, KeyIn7inizioScala, "")
        inVfineScala(6) = clsINI.INI_LEGGI(f, sezMain, KeyIn7fineScala, "")
        numIN7low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn7lowScala, "")
        numIN7high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn7highScala, "")

        'IN 8
        decodeCmb(cmbIN8tipo, clsINI.INI_LEGGI(f, sezMain, KeyIn8mode, ""))
        inVinizioScala(7) = clsINI.INI_LEGGI(f, sezMain, KeyIn8inizioScala, "")
        inVfineScala(7) = clsINI.INI_LEGGI(f, sezMain, KeyIn8fineScala, "")
        numIN8low.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn8lowScala, "")
        numIN8high.Value = clsINI.INI_LEGGI(f, sezMain, KeyIn8highScala, "")

        Finally
            ' Runs on success and on failure alike, so the handlers are never left muted after a
            ' load attempt.
            enChange = True
        End Try
    End Sub

    ''' <summary>
    ''' Moves the wizard to step 10, disables Avanti and starts Timer4 once the new tab is shown.
    ''' Nothing here stops the timer.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        'nuovo stato: test configurazione
        stato = 10

        'nuova tab
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True

        Timer4.Start()

    End Sub


    ''' <summary>
    ''' Splits v into two words: the high part at reply(ind) and the low part at reply(ind + 1). For
    ''' example, v = 70000 gives 70000 \ 65536 = 1 and 70000 Mod 65536 = 4464. Each part fits in 16
    ''' bits only when v &lt; 2^32. At v ≥ 2^47 the high part exceeds Integer and the assignment
    ''' throws OverflowException. reply must have an element at ind + 1.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As ULong)

        reply(ind) = v \ 65536
        reply(ind + 1) = v Mod 65536

    End Sub

End Class
