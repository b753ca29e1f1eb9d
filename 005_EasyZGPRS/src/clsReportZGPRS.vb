''' <summary>
''' Keeps a flat set of text values, grouped into regions, that other code sets and reads back; the
''' class does no parsing, formatting or output of its own. Every property is a plain pass-through:
''' the getter returns its private field and the setter overwrites it, with no validation, trimming
''' or change notification. Most settings are stored as an info_ field and a stp_ field with a
''' shared suffix, but nothing here links the two, so keeping a pair consistent is up to the caller.
''' There is no constructor, so each String and array field starts as Nothing until assigned.
''' </summary>
Public Class clsReportZGPRS


#Region "Testata"
    ''' <summary>
    ''' The header values default to Nothing like every field here. Visual Basic's &amp; operator
    ''' treats Nothing as an empty string, so concatenating an unset header yields "", but calling a
    ''' String method such as .Length or .Trim on it throws NullReferenceException.
    ''' </summary>
    Private versione As String

    Public Property dsVersione() As String
        Get
            Return versione
        End Get
        Set(ByVal Value As String)
            versione = Value
        End Set
    End Property

    Private titolo As String

    Public Property dsTitolo() As String
        Get
            Return titolo
        End Get
        Set(ByVal Value As String)
            titolo = Value
        End Set
    End Property

    ''' <summary>
    ''' Despite the field name, this is an unparsed String; no date type or format is enforced, so
    ''' "2024-1-1", "01/01" or any other text is returned exactly as it was set.
    ''' </summary>
    Private data As String

    Public Property dsData() As String
        Get
            Return data
        End Get
        Set(ByVal Value As String)
            data = Value
        End Set
    End Property
#End Region

#Region "Impostazioni di rete e connessione"
    ''' <summary>
    ''' Every setting in this region comes as an info_/stp_ pair with the same suffix, and the two
    ''' halves are independent: assigning dsStpCmuxEn leaves dsInfoCmuxEn unchanged, and the reverse
    ''' holds too.
    ''' </summary>
    Private info_cmux_en As String
    Public Property dsInfoCmuxEn() As String
        Get
            Return info_cmux_en
        End Get
        Set(ByVal Value As String)
            info_cmux_en = Value
        End Set
    End Property
    Private stp_cmux_en As String
    Public Property dsStpCmuxEn() As String
        Get
            Return stp_cmux_en
        End Get
        Set(ByVal Value As String)
            stp_cmux_en = Value
        End Set
    End Property
    ''' <summary>
    ''' The baud value is held as text, not a number. A caller that needs it as an integer must
    ''' parse it and handle Nothing or non-numeric input, because nothing here rejects a value such
    ''' as "fast" or "".
    ''' </summary>
    Private info_cmux_baud As String
    Public Property dsInfoCmuxBaud() As String
        Get
            Return info_cmux_baud
        End Get
        Set(ByVal Value As String)
            info_cmux_baud = Value
        End Set
    End Property
    Private stp_cmux_baud As String
    Public Property dsStpCmuxBaud() As String
        Get
            Return stp_cmux_baud
        End Get
        Set(ByVal Value As String)
            stp_cmux_baud = Value
        End Set
    End Property
    Private info_mode As String
    Public Property dsInfoMode() As String
        Get
            Return info_mode
        End Get
        Set(ByVal Value As String)
            info_mode = Value
        End Set
    End Property
    Private stp_mode As String
    Public Property dsStpMode() As String
        Get
            Return stp_mode
        End Get
        Set(ByVal Value As String)
            stp_mode = Value
        End Set
    End Property
    ''' <summary>
    ''' Delay values are also plain text, with no unit or range enforced here; "0", "-5" and "" are
    ''' all stored and returned unchanged, so any range check has to happen where the value is
    ''' converted.
    ''' </summary>
    Private info_delay As String
    Public Property dsInfoDelay() As String
        Get
            Return info_delay
        End Get
        Set(ByVal Value As String)
            info_delay = Value
        End Set
    End Property
    Private stp_delay As String
    Public Property dsStpDelay() As String
        Get
            Return stp_delay
        End Get
        Set(ByVal Value As String)
            stp_delay = Value
        End Set
    End Property

#End Region

#Region "Impostazioni Tone"

    ''' <summary>
    ''' This region mixes scalar strings with two String arrays, stp_pyo and stp_pyo_cmt;
    ''' info_pyo_prot and stp_pyo_prot are an ordinary independent pair like those in the network
    ''' region.
    ''' </summary>
    Private info_pyo_prot As String
    Public Property dsInfoPyoProt() As String
        Get
            Return info_pyo_prot
        End Get
        Set(ByVal Value As String)
            info_pyo_prot = Value
        End Set
    End Property

    Private stp_pyo_prot As String
    Public Property dsStpPyoProt() As String
        Get
            Return stp_pyo_prot
        End Get
        Set(ByVal Value As String)
            stp_pyo_prot = Value
        End Set
    End Property

    Private info_pyo As String
    Public Property dsInfoPyo() As String
        Get
            Return info_pyo
        End Get
        Set(ByVal Value As String)
            info_pyo = Value
        End Set
    End Property

    ''' <summary>
    ''' The property hands out and accepts the array reference itself, not a copy. After dsStpPyo =
    ''' arr, running arr(0) = "x" also changes what dsStpPyo(0) returns, and a caller that edits the
    ''' returned array is editing this object's state.
    ''' </summary>
    Private stp_pyo() As String
    Public Property dsStpPyo() As String()
        Get
            Return stp_pyo
        End Get
        Set(ByVal Value As String())
            stp_pyo = Value
        End Set
    End Property

    ''' <summary>
    ''' This array is separate from stp_pyo, and nothing ties their lengths. Code that pairs them by
    ''' index, such as stp_pyo(i) with stp_pyo_cmt(i), must check both bounds: with 3 entries in one
    ''' and 2 in the other, i = 2 throws IndexOutOfRangeException on the shorter array.
    ''' </summary>
    Private stp_pyo_cmt() As String
    Public Property dsStpPyoCmt() As String()
        Get
            Return stp_pyo_cmt
        End Get
        Set(ByVal value() As String)
            stp_pyo_cmt = value
        End Set
    End Property

    ''' <summary>
    ''' info_pythonlist is a single String rather than an array, unlike stp_pyo next to it; any list
    ''' structure inside the text is the caller's to build and split.
    ''' </summary>
    Private info_pythonlist As String
    Public Property dsInfoPythonList() As String
        Get
            Return info_pythonlist
        End Get
        Set(ByVal Value As String)
            info_pythonlist = Value
        End Set
    End Property

#End Region


#Region "Impostazioni GSM (SMS, Dominio, NomeTel)"

    ''' <summary>
    ''' info_modemList has no stp_ counterpart in this class, unlike most settings in this region.
    ''' </summary>
    Private info_modemList As String
    Public Property dsInfoModemList() As String
        Get
            Return info_modemList
        End Get
        Set(ByVal Value As String)
            info_modemList = Value
        End Set
    End Property

    ''' <summary>
    ''' The info_ and stp_ halves of this setting differ only in the capital letter of their suffix;
    ''' they are still two separate fields with independent values.
    ''' </summary>
    Private info_centroServizi As String
    Public Property dsInfoCentroServizi() As String
        Get
            Return info_centroServizi
        End Get
        Set(ByVal Value As String)
            info_centroServizi = Value
        End Set
    End Property

    Private stp_CentroServizi As String
    Public Property dsStpCentroServizi() As String
        Get
            Return stp_CentroServizi
        End Get
        Set(ByVal Value As String)
            stp_CentroServizi = Value
        End Set
    End Property

    ''' <summary>
    ''' APN and IP values are kept as raw text; no hostname or address format is checked, so an
    ''' invalid IP such as "999.1.1" is stored without complaint.
    ''' </summary>
    Private info_gprsApn As String
    Public Property dsInfoGprsApn() As String
        Get
            Return info_gprsApn
        End Get
        Set(ByVal Value As String)
            info_gprsApn = Value
        End Set
    End Property
    Private stp_gprsApn As String
    Public Property dsStpGprsApn() As String
        Get
            Return stp_gprsApn
        End Get
        Set(ByVal Value As String)
            stp_gprsApn = Value
        End Set
    End Property

    Private info_gprsIp As String
    Public Property dsInfoGprsIp() As String
        Get
            Return info_gprsIp
        End Get
        Set(ByVal Value As String)
            info_gprsIp = Value
        End Set
    End Property
    Private stp_gprsIp As String
    Public Property dsStpGprsIp() As String
        Get
            Return stp_gprsIp
        End Get
        Set(ByVal Value As String)
            stp_gprsIp = Value
        End Set
    End Property

    ''' <summary>
    ''' The four SMTP settings that follow (server, sender, user, psw) are each an info_/stp_ pair
    ''' stored exactly as set, with no encoding or transformation applied by this class.
    ''' </summary>
    Private info_SMTPserver As String
    Public Property dsInfoSMTPserver() As String
        Get
            Return info_SMTPserver
        End Get
        Set(ByVal Value As String)
            info_SMTPserver = Value
        End Set
    End Property
    Private stp_SMTPserver As String
    Public Property dsStpSMTPserver() As String
        Get
            Return stp_SMTPserver
        End Get
        Set(ByVal Value As String)
            stp_SMTPserver = Value
        End Set
    End Property

    Private info_SMTPsender As String
    Public Property dsInfoSMTPsender() As String
        Get
            Return info_SMTPsender
        End Get
        Set(ByVal Value As String)
            info_SMTPsender = Value
        End Set
    End Property
    Private stp_SMTPsender As String
    Public Property dsStpSMTPsender() As String
        Get
            Return stp_SMTPsender
        End Get
        Set(ByVal Value As String)
            stp_SMTPsender = Value
        End Set
    End Property

    Private info_SMTPuser As String
    Public Property dsInfoSMTPuser() As String
        Get
            Return info_SMTPuser
        End Get
        Set(ByVal Value As String)
            info_SMTPuser = Value
        End Set
    End Property
    Private stp_SMTPuser As String
    Public Property dsStpSMTPuser() As String
        Get
            Return stp_SMTPuser
        End Get
        Set(ByVal Value As String)
            stp_SMTPuser = Value
        End Set
    End Property

    Private info_SMTPpsw As String
    Public Property dsInfoSMTPpsw() As String
        Get
            Return info_SMTPpsw
        End Get
        Set(ByVal Value As String)
            info_SMTPpsw = Value
        End Set
    End Property
    Private stp_SMTPpsw As String
    Public Property dsStpSMTPpsw() As String
        Get
            Return stp_SMTPpsw
        End Get
        Set(ByVal Value As String)
            stp_SMTPpsw = Value
        End Set
    End Property

    ''' <summary>
    ''' Keeping the PIN as a String preserves leading zeros: "0123" comes back as "0123", while
    ''' converting it to Integer would give 123. Any conversion should happen only where a number is
    ''' truly needed.
    ''' </summary>
    Private info_PIN As String
    Public Property dsInfoPIN() As String
        Get
            Return info_PIN
        End Get
        Set(ByVal Value As String)
            info_PIN = Value
        End Set
    End Property
    Private stp_PIN As String
    Public Property dsStpPIN() As String
        Get
            Return stp_PIN
        End Get
        Set(ByVal Value As String)
            stp_PIN = Value
        End Set
    End Property
    Private info_AdmPW As String
    Public Property dsInfoAdmPW() As String
        Get
            Return info_AdmPW
        End Get
        Set(ByVal Value As String)
            info_AdmPW = Value
        End Set
    End Property
    Private stp_AdmPW As String
    Public Property dsStpAdmPW() As String
        Get
            Return stp_AdmPW
        End Get
        Set(ByVal Value As String)
            stp_AdmPW = Value
        End Set
    End Property
    ''' <summary>
    ''' The admin number is text, so a leading "+" or leading zeros survive a set/get round trip
    ''' unchanged.
    ''' </summary>
    Private info_AdmNum As String
    Public Property dsInfoAdmNum() As String
        Get
            Return info_AdmNum
        End Get
        Set(ByVal Value As String)
            info_AdmNum = Value
        End Set
    End Property
    Private stp_AdmNum As String
    Public Property dsStpAdmNum() As String
        Get
            Return stp_AdmNum
        End Get
        Set(ByVal Value As String)
            stp_AdmNum = Value
        End Set
    End Property
    ''' <summary>
    ''' info_UserList is a scalar String, while the array next to it, stp_Utenti, does not share its
    ''' suffix; the info_/stp_ naming rule of the other settings does not apply to this pair.
    ''' </summary>
    Private info_UserList As String
    Public Property dsInfoUserList() As String
        Get
            Return info_UserList
        End Get
        Set(ByVal Value As String)
            info_UserList = Value
        End Set
    End Property
    ''' <summary>
    ''' An empty array and Nothing are different states here. After dsStpUtenti = New String() {},
    ''' .Length returns 0, but before any assignment .Length throws, so readers should test for
    ''' Nothing first. The reference-sharing note on dsStpPyo also applies.
    ''' </summary>
    Private stp_Utenti() As String
    Public Property dsStpUtenti() As String()
        Get
            Return stp_Utenti
        End Get
        Set(ByVal Value As String())
            stp_Utenti = Value
        End Set
    End Property
    ''' <summary>
    ''' info_ImpostazioneUtenti has no stp_ counterpart.
    ''' </summary>
    Private info_ImpostazioneUtenti As String
    Public Property dsInfoImpostazioneUtenti() As String
        Get
            Return info_ImpostazioneUtenti
        End Get
        Set(ByVal Value As String)
            info_ImpostazioneUtenti = Value
        End Set
    End Property
#End Region

#Region "Impostazioni Orologio"
    ''' <summary>
    ''' In this region only the GMT and SyncNTP settings come as info_/stp_ pairs;
    ''' info_impoOrologio, info_SmsAvvio, info_SincroPrimoSms, info_OraLegale, info_SyncAvvio and
    ''' info_NTPList stand alone.
    ''' </summary>
    Private info_impoOrologio As String
    Public Property dsInfoImpoOrologio() As String
        Get
            Return info_impoOrologio
        End Get
        Set(ByVal Value As String)
            info_impoOrologio = Value
        End Set
    End Property
    Private info_SmsAvvio As String
    Public Property dsInfoSmsAvvio() As String
        Get
            Return info_SmsAvvio
        End Get
        Set(ByVal Value As String)
            info_SmsAvvio = Value
        End Set
    End Property
    Private info_SincroPrimoSms As String
    Public Property dsInfoSincroPrimoSms() As String
        Get
            Return info_SincroPrimoSms
        End Get
        Set(ByVal Value As String)
            info_SincroPrimoSms = Value
        End Set
    End Property
    ''' <summary>
    ''' The offset is compared as text if compared at all: "+1", "1" and "01" are three different
    ''' strings, so code that matches on this value must normalise it first.
    ''' </summary>
    Private info_GMT As String
    Public Property dsInfoGMT() As String
        Get
            Return info_GMT
        End Get
        Set(ByVal Value As String)
            info_GMT = Value
        End Set
    End Property
    Private stp_GMT As String
    Public Property dsStpGMT() As String
        Get
            Return stp_GMT
        End Get
        Set(ByVal Value As String)
            stp_GMT = Value
        End Set
    End Property
    Private info_SyncNTP As String
    Public Property dsInfoSyncNTP() As String
        Get
            Return info_SyncNTP
        End Get
        Set(ByVal Value As String)
            info_SyncNTP = Value
        End Set
    End Property
    Private stp_syncNTP As String
    Public Property dsStpSyncNTP() As String
        Get
            Return stp_syncNTP
        End Get
        Set(ByVal Value As String)
            stp_syncNTP = Value
        End Set
    End Property
    ''' <summary>
    ''' stp_ServerNTP is an array with no length limit and no check on its entries. Like the other
    ''' array properties, the getter returns the shared reference, and before assignment it returns
    ''' Nothing.
    ''' </summary>
    Private stp_ServerNTP() As String
    Public Property dsStpServerNTP() As String()
        Get
            Return stp_ServerNTP
        End Get
        Set(ByVal Value As String())
            stp_ServerNTP = Value
        End Set
    End Property
    Private info_OraLegale As String
    Public Property dsInfoOraLegale() As String
        Get
            Return info_OraLegale
        End Get
        Set(ByVal Value As String)
            info_OraLegale = Value
        End Set
    End Property
    Private info_SyncAvvio As String
    Public Property dsInfoSyncAvvio() As String
        Get
            Return info_SyncAvvio
        End Get
        Set(ByVal Value As String)
            info_SyncAvvio = Value
        End Set
    End Property
    Private info_NTPList As String
    Public Property dsInfoNTPList() As String
        Get
            Return info_NTPList
        End Get
        Set(ByVal Value As String)
            info_NTPList = Value
        End Set
    End Property
#End Region

#Region "Configurazione Allarmi"
    ''' <summary>
    ''' The two alarms are modelled as separately numbered fields rather than arrays, so a loop over
    ''' alarm indices cannot reach them. Supporting a third alarm means adding new fields and
    ''' properties by hand.
    ''' </summary>
    Private info_ConfAllarmi As String
    Public Property dsInfoConfAllarmi() As String
        Get
            Return info_ConfAllarmi
        End Get
        Set(ByVal Value As String)
            info_ConfAllarmi = Value
        End Set
    End Property
    Private info_Allarme1 As String
    Public Property dsInfoAllarme1() As String
        Get
            Return info_Allarme1
        End Get
        Set(ByVal Value As String)
            info_Allarme1 = Value
        End Set
    End Property
    Private info_Allarme2 As String
    Public Property dsInfoAllarme2() As String
        Get
            Return info_Allarme2
        End Get
        Set(ByVal Value As String)
            info_Allarme2 = Value
        End Set
    End Property
    ''' <summary>
    ''' The unnumbered info_ fields here each have two numbered stp_ fields, but the suffixes are
    ''' not always repeated: info_RitardoAttiva goes with stp_RitardoAttivaz1/2, info_InvioRientro
    ''' with stp_NotificaRientro1/2, and info_Inibizione with stp_InibizioneAl1/2. Search by both
    ''' names when changing one.
    ''' </summary>
    Private info_StatoNormale As String
    Public Property dsInfoStatoNormale() As String
        Get
            Return info_StatoNormale
        End Get
        Set(ByVal Value As String)
            info_StatoNormale = Value
        End Set
    End Property

    Private info_RitardoAttiva As String
    Public Property dsInfoRitardoAttiva() As String
        Get
            Return info_RitardoAttiva
        End Get
        Set(ByVal Value As String)
            info_RitardoAttiva = Value
        End Set
    End Property

    Private info_InvioRientro As String
    Public Property dsInfoInvioRientro() As String
        Get
            Return info_InvioRientro
        End Get
        Set(ByVal Value As String)
            info_InvioRientro = Value
        End Set
    End Property

    Private info_Inibizione As String
    Public Property dsInfoInibizione() As String
        Get
            Return info_Inibizione
        End Get
        Set(ByVal Value As String)
            info_Inibizione = Value
        End Set
    End Property
    ''' <summary>
    ''' The enabled flags are Strings, not Booleans; "True", "1" and "" are all accepted, so code
    ''' reading them must agree on the text it expects.
    ''' </summary>
    Private info_AllarmeAbilitato1 As String
    Public Property dsInfoAllarmeAbilitato1() As String
        Get
            Return info_AllarmeAbilitato1
        End Get
        Set(ByVal Value As String)
            info_AllarmeAbilitato1 = Value
        End Set
    End Property
    Private info_AllarmeAbilitato2 As String
    Public Property dsInfoAllarmeAbilitato2() As String
        Get
            Return info_AllarmeAbilitato2
        End Get
        Set(ByVal Value As String)
            info_AllarmeAbilitato2 = Value
        End Set
    End Property
    ''' <summary>
    ''' The numbered fields are independent: setting stp_StatoNormale1 leaves stp_StatoNormale2 as
    ''' Nothing until it is assigned separately.
    ''' </summary>
    Private stp_StatoNormale1 As String
    Public Property dsStpStatoNormale1() As String
        Get
            Return stp_StatoNormale1
        End Get
        Set(ByVal Value As String)
            stp_StatoNormale1 = Value
        End Set
    End Property
    Private stp_StatoNormale2 As String
    Public Property dsStpStatoNormale2() As String
        Get
            Return stp_StatoNormale2
        End Get
        Set(ByVal Value As String)
            stp_StatoNormale2 = Value
        End Set
    End Property
    Private stp_RitardoAttivaz1 As String
    Public Property dsStpRitardoAttivaz1() As String
        Get
            Return stp_RitardoAttivaz1
        End Get
        Set(ByVal Value As String)
            stp_RitardoAttivaz1 = Value
        End Set
    End Property
    Private stp_RitardoAttivaz2 As String
    Public Property dsStpRitardoAttivaz2() As String
        Get
            Return stp_RitardoAttivaz2
        End Get
        Set(ByVal Value As String)
            stp_RitardoAttivaz2 = Value
        End Set
    End Property
    Private stp_NotificaRientro1 As String
    Public Property dsStpNotificaRientro1() As String
        Get
            Return stp_NotificaRientro1
        End Get
        Set(ByVal Value As String)
            stp_NotificaRientro1 = Value
        End Set
    End Property
    Private stp_NotificaRientro2 As String
    Public Property dsStpNotificaRientro2() As String
        Get
            Return stp_NotificaRientro2
        End Get
        Set(ByVal Value As String)
            stp_NotificaRientro2 = Value
        End Set
    End Property
    Private stp_InibizioneAl1 As String
    Public Property dsStpInibizioneAl1() As String
        Get
            Return stp_InibizioneAl1
        End Get
        Set(ByVal Value As String)
            stp_InibizioneAl1 = Value
        End Set
    End Property
    Private stp_InibizioneAl2 As String
    Public Property dsStpInibizioneAl2() As String
        Get
            Return stp_InibizioneAl2
        End Get
        Set(ByVal Value As String)
            stp_InibizioneAl2 = Value
        End Set
    End Property
    ''' <summary>
    ''' info_StatoAllarme has no stp_ counterpart.
    ''' </summary>
    Private info_StatoAllarme As String
    Public Property dsInfoStatoAllarme() As String
        Get
            Return info_StatoAllarme
        End Get
        Set(ByVal Value As String)
            info_StatoAllarme = Value
        End Set
    End Property
#End Region

#Region "Configurazione Uscite"
    ''' <summary>
    ''' This region mirrors the alarm layout. Each unnumbered info_ field (for example
    ''' info_ChiusuraUscita) has stp_ fields numbered 1 and 2 that do repeat its suffix, and
    ''' info_Uscita1/2 stand alone.
    ''' </summary>
    Private info_ConfUscite As String
    Public Property dsInfoConfUscite() As String
        Get
            Return info_ConfUscite
        End Get
        Set(ByVal Value As String)
            info_ConfUscite = Value
        End Set
    End Property
    Private info_Uscita1 As String
    Public Property dsInfoUscita1() As String
        Get
            Return info_Uscita1
        End Get
        Set(ByVal Value As String)
            info_Uscita1 = Value
        End Set
    End Property
    Private info_Uscita2 As String
    Public Property dsInfoUscita2() As String
        Get
            Return info_Uscita2
        End Get
        Set(ByVal Value As String)
            info_Uscita2 = Value
        End Set
    End Property
    Private info_ChiusuraUscita As String
    Public Property dsInfoChiusuraUscita() As String
        Get
            Return info_ChiusuraUscita
        End Get
        Set(ByVal Value As String)
            info_ChiusuraUscita = Value
        End Set
    End Property
    Private info_RitardoChiusura As String
    Public Property dsInfoRitardoChiusura() As String
        Get
            Return info_RitardoChiusura
        End Get
        Set(ByVal Value As String)
            info_RitardoChiusura = Value
        End Set
    End Property
    Private info_AperturaUscita As String
    Public Property dsInfoAperturaUscita() As String
        Get
            Return info_AperturaUscita
        End Get
        Set(ByVal Value As String)
            info_AperturaUscita = Value
        End Set
    End Property
    Private info_RitardoApertura As String
    Public Property dsInfoRitardoApertura() As String
        Get
            Return info_RitardoApertura
        End Get
        Set(ByVal Value As String)
            info_RitardoApertura = Value
        End Set
    End Property
    Private info_ComandabileSms As String
    Public Property dsInfoComandabileSms() As String
        Get
            Return info_ComandabileSms
        End Get
        Set(ByVal Value As String)
            info_ComandabileSms = Value
        End Set
    End Property
    ''' <summary>
    ''' The logic-inversion setting is stored as text, so there is no Boolean conversion and no
    ''' fixed set of allowed values.
    ''' </summary>
    Private info_InversioneLogica As String
    Public Property dsInfoInversioneLogica() As String
        Get
            Return info_InversioneLogica
        End Get
        Set(ByVal Value As String)
            info_InversioneLogica = Value
        End Set
    End Property
    Private stp_ChiusuraUscita1 As String
    Public Property dsStpChiusuraUscita1() As String
        Get
            Return stp_ChiusuraUscita1
        End Get
        Set(ByVal Value As String)
            stp_ChiusuraUscita1 = Value
        End Set
    End Property
    Private stp_ChiusuraUscita2 As String
    Public Property dsStpChiusuraUscita2() As String
        Get
            Return stp_ChiusuraUscita2
        End Get
        Set(ByVal Value As String)
            stp_ChiusuraUscita2 = Value
        End Set
    End Property
    Private stp_RitardoChiusura1 As String
    Public Property dsStpRitardoChiusura1() As String
        Get
            Return stp_RitardoChiusura1
        End Get
        Set(ByVal Value As String)
            stp_RitardoChiusura1 = Value
        End Set
    End Property
    Private stp_RitardoChiusura2 As String
    Public Property dsStpRitardoChiusura2() As String
        Get
            Return stp_RitardoChiusura2
        End Get
        Set(ByVal Value As String)
            stp_RitardoChiusura2 = Value
        End Set
    End Property
    Private stp_AperturaUscita1 As String
    Public Property dsStpAperturaUscita1() As String
        Get
            Return stp_AperturaUscita1
        End Get
        Set(ByVal Value As String)
            stp_AperturaUscita1 = Value
        End Set
    End Property
    Private stp_AperturaUscita2 As String
    Public Property dsStpAperturaUscita2() As String
        Get
            Return stp_AperturaUscita2
        End Get
        Set(ByVal Value As String)
            stp_AperturaUscita2 = Value
        End Set
    End Property
    Private stp_RitardoApertura1 As String
    Public Property dsStpRitardoApertura1() As String
        Get
            Return stp_RitardoApertura1
        End Get
        Set(ByVal Value As String)
            stp_RitardoApertura1 = Value
        End Set
    End Property
    Private stp_RitardoApertura2 As String
    Public Property dsStpRitardoApertura2() As String
        Get
            Return stp_RitardoApertura2
        End Get
        Set(ByVal Value As String)
            stp_RitardoApertura2 = Value
        End Set
    End Property
    Private stp_ComandabileSms1 As String
    Public Property dsStpComandabileSms1() As String
        Get
            Return stp_ComandabileSms1
        End Get
        Set(ByVal Value As String)
            stp_ComandabileSms1 = Value
        End Set
    End Property
    Private stp_ComandabileSms2 As String
    Public Property dsStpComandabileSms2() As String
        Get
            Return stp_ComandabileSms2
        End Get
        Set(ByVal Value As String)
            stp_ComandabileSms2 = Value
        End Set
    End Property
    ''' <summary>
    ''' stp_InversioneLogica1 and stp_InversioneLogica2 follow the same rule as the other numbered
    ''' pairs: each is set and read on its own, and nothing forces both outputs to have a value.
    ''' </summary>
    Private stp_InversioneLogica1 As String
    Public Property dsStpInversioneLogica1() As String
        Get
            Return stp_InversioneLogica1
        End Get
        Set(ByVal Value As String)
            stp_InversioneLogica1 = Value
        End Set
    End Property
    Private stp_InversioneLogica2 As String
    Public Property dsStpInversioneLogica2() As String
        Get
            Return stp_InversioneLogica2
        End Get
        Set(ByVal Value As String)
            stp_InversioneLogica2 = Value
        End Set
    End Property
#End Region

#Region "Allarmi Esterni"
    ''' <summary>
    ''' The count and the list are independent: info_NumeroAllarme is a String and stp_AllarmiEst an
    ''' array, so a count of "4" alongside a 3-element array is accepted. Code that iterates should
    ''' use the array's Length, not the count.
    ''' </summary>
    Private info_ConfAllarmiEsterni As String
    Public Property dsInfoConfAllarmiEsterni() As String
        Get
            Return info_ConfAllarmiEsterni
        End Get
        Set(ByVal Value As String)
            info_ConfAllarmiEsterni = Value
        End Set
    End Property
    Private info_NumeroAllarme As String
    Public Property dsInfoNumeroAllarme() As String
        Get
            Return info_NumeroAllarme
        End Get
        Set(ByVal Value As String)
            info_NumeroAllarme = Value
        End Set
    End Property
    Private stp_AllarmiEst() As String
    Public Property dsStpAllarmiEst() As String()
        Get
            Return stp_AllarmiEst
        End Get
        Set(ByVal Value As String())
            stp_AllarmiEst = Value
        End Set
    End Property
#End Region

#Region "Uscite Esterne"
    ''' <summary>
    ''' External outputs repeat the external-alarm layout, a String count and a separate array, with
    ''' the same lack of any tie between info_NumeroUscita and the Length of stp_UsciteEst.
    ''' </summary>
    Private info_ConfUsciteEsterne As String
    Public Property dsInfoConfUsciteEsterne() As String
        Get
            Return info_ConfUsciteEsterne
        End Get
        Set(ByVal Value As String)
            info_ConfUsciteEsterne = Value
        End Set
    End Property
    Private info_NumeroUscita As String
    Public Property dsInfoNumeroUscita() As String
        Get
            Return info_NumeroUscita
        End Get
        Set(ByVal Value As String)
            info_NumeroUscita = Value
        End Set
    End Property
    Private stp_UsciteEst() As String
    Public Property dsStpUsciteEst() As String()
        Get
            Return stp_UsciteEst
        End Get
        Set(ByVal Value As String())
            stp_UsciteEst = Value
        End Set
    End Property
#End Region

#Region "Configurazione Logging"
    ''' <summary>
    ''' The FTP settings here each have a plain info_ field and a B-suffixed info_ field (for
    ''' example info_ServerFTP and info_ServerFTPB). The matching stp_ fields with the B suffix are
    ''' declared in the following region, but every one of them is still an independent field.
    ''' </summary>
    Private info_ConfLogging As String
    Public Property dsInfoConfLogging() As String
        Get
            Return info_ConfLogging
        End Get
        Set(ByVal Value As String)
            info_ConfLogging = Value
        End Set
    End Property


    ''' <summary>
    ''' The sample count is unparsed text; "60", "0" and "abc" are all stored, and any rate or range
    ''' rule belongs to the code that converts it.
    ''' </summary>
    Private info_CampioniOra As String
    Public Property dsInfoCampioniOra() As String
        Get
            Return info_CampioniOra
        End Get
        Set(ByVal Value As String)
            info_CampioniOra = Value
        End Set
    End Property
    Private stp_CampioniOra As String
    Public Property dsStpCampioniOra() As String
        Get
            Return stp_CampioniOra
        End Get
        Set(ByVal Value As String)
            stp_CampioniOra = Value
        End Set
    End Property
    Private info_InvioFTP As String
    Public Property dsInfoInvioFTP() As String
        Get
            Return info_InvioFTP
        End Get
        Set(ByVal Value As String)
            info_InvioFTP = Value
        End Set
    End Property
    Private stp_InvioFTP As String
    Public Property dsStpInvioFTP() As String
        Get
            Return stp_InvioFTP
        End Get
        Set(ByVal Value As String)
            stp_InvioFTP = Value
        End Set
    End Property
    Private info_ServerFTP As String
    Public Property dsInfoServerFTP() As String
        Get
            Return info_ServerFTP
        End Get
        Set(ByVal Value As String)
            info_ServerFTP = Value
        End Set
    End Property
    Private info_ServerFTPB As String
    Public Property dsInfoServerFTPB() As String
        Get
            Return info_ServerFTPB
        End Get
        Set(ByVal Value As String)
            info_ServerFTPB = Value
        End Set
    End Property
    Private stp_ServerFTP As String
    Public Property dsStpServerFTP() As String
        Get
            Return stp_ServerFTP
        End Get
        Set(ByVal Value As String)
            stp_ServerFTP = Value
        End Set
    End Property
    ''' <summary>
    ''' Port values are strings, so no 1–65535 range applies here, and "21" and "0021" are different
    ''' values. Compare them only after parsing.
    ''' </summary>
    Private info_PortaFTP As String
    Public Property dsInfoPortaFTP() As String
        Get
            Return info_PortaFTP
        End Get
        Set(ByVal Value As String)
            info_PortaFTP = Value
        End Set
    End Property
    Private info_PortaFTPB As String
    Public Property dsInfoPortaFTPB() As String
        Get
            Return info_PortaFTPB
        End Get
        Set(ByVal Value As String)
            info_PortaFTPB = Value
        End Set
    End Property
    Private stp_PortaFTP As String
    Public Property dsStpPortaFTP() As String
        Get
            Return stp_PortaFTP
        End Get
        Set(ByVal Value As String)
            stp_PortaFTP = Value
        End Set
    End Property
    Private info_UtenteFTP As String
    Public Property dsInfoUtenteFTP() As String
        Get
            Return info_UtenteFTP
        End Get
        Set(ByVal Value As String)
            info_UtenteFTP = Value
        End Set
    End Property
    Private info_UtenteFTPB As String
    Public Property dsInfoUtenteFTPB() As String
        Get
            Return info_UtenteFTPB
        End Get
        Set(ByVal Value As String)
            info_UtenteFTPB = Value
        End Set
    End Property
    Private stp_UtenteFTP As String
    Public Property dsStpUtenteFTP() As String
        Get
            Return stp_UtenteFTP
        End Get
        Set(ByVal Value As String)
            stp_UtenteFTP = Value
        End Set
    End Property
    Private info_PwFTP As String
    Public Property dsInfoPwFTP() As String
        Get
            Return info_PwFTP
        End Get
        Set(ByVal Value As String)
            info_PwFTP = Value
        End Set
    End Property
    Private info_PwFTPB As String
    Public Property dsInfoPwFTPB() As String
        Get
            Return info_PwFTPB
        End Get
        Set(ByVal Value As String)
            info_PwFTPB = Value
        End Set
    End Property
    Private stp_PwFTP As String
    Public Property dsStpPwFTP() As String
        Get
            Return stp_PwFTP
        End Get
        Set(ByVal Value As String)
            stp_PwFTP = Value
        End Set
    End Property
    Private info_LogfileFTP As String
    Public Property dsInfoLogfileFTP() As String
        Get
            Return info_LogfileFTP
        End Get
        Set(ByVal Value As String)
            info_LogfileFTP = Value
        End Set
    End Property
    Private stp_LogfileFTP As String
    Public Property dsStpLogfileFTP() As String
        Get
            Return stp_LogfileFTP
        End Get
        Set(ByVal Value As String)
            stp_LogfileFTP = Value
        End Set
    End Property
    ''' <summary>
    ''' The send time is free text with no time format enforced; "8:00" and "08:00" are stored as
    ''' distinct values.
    ''' </summary>
    Private info_OrarioInvioFTP As String
    Public Property dsInfoOrarioInvioFTP() As String
        Get
            Return info_OrarioInvioFTP
        End Get
        Set(ByVal Value As String)
            info_OrarioInvioFTP = Value
        End Set
    End Property
    Private stp_OrarioInvioFTP As String
    Public Property dsStpOrarioInvioFTP() As String
        Get
            Return stp_OrarioInvioFTP
        End Get
        Set(ByVal Value As String)
            stp_OrarioInvioFTP = Value
        End Set
    End Property
#End Region

#Region "Configurazione Browser"
    ''' <summary>
    ''' Besides its own ModalitaB, NomefileB and RitardoB info_/stp_ pairs, this region holds the
    ''' stp_ halves of the B-suffixed FTP info_ fields declared in the logging region.
    ''' </summary>
    Private info_confB As String
    Public Property dsInfoConfB() As String
        Get
            Return info_confB
        End Get
        Set(ByVal Value As String)
            info_confB = Value
        End Set
    End Property

    Private stp_ServerFTPB As String
    Public Property dsStpServerFTPB() As String
        Get
            Return stp_ServerFTPB
        End Get
        Set(ByVal Value As String)
            stp_ServerFTPB = Value
        End Set
    End Property

    Private stp_PortaFTPB As String
    Public Property dsStpPortaFTPB() As String
        Get
            Return stp_PortaFTPB
        End Get
        Set(ByVal Value As String)
            stp_PortaFTPB = Value
        End Set
    End Property

    Private stp_UtenteFTPB As String
    Public Property dsStpUtenteFTPB() As String
        Get
            Return stp_UtenteFTPB
        End Get
        Set(ByVal Value As String)
            stp_UtenteFTPB = Value
        End Set
    End Property

    Private stp_PwFTPB As String
    Public Property dsStpPwFTPB() As String
        Get
            Return stp_PwFTPB
        End Get
        Set(ByVal Value As String)
            stp_PwFTPB = Value
        End Set
    End Property

    Private info_ModalitaB As String
    Public Property dsInfoModalitaB() As String
        Get
            Return info_ModalitaB
        End Get
        Set(ByVal Value As String)
            info_ModalitaB = Value
        End Set
    End Property
    Private stp_ModalitaB As String
    Public Property dsStpModalitaB() As String
        Get
            Return stp_ModalitaB
        End Get
        Set(ByVal Value As String)
            stp_ModalitaB = Value
        End Set
    End Property

    Private info_NomefileB As String
    Public Property dsInfoNomefileB() As String
        Get
            Return info_NomefileB
        End Get
        Set(ByVal Value As String)
            info_NomefileB = Value
        End Set
    End Property

    Private stp_NomefileB As String
    Public Property dsStpNomefileB() As String
        Get
            Return stp_NomefileB
        End Get
        Set(ByVal Value As String)
            stp_NomefileB = Value
        End Set
    End Property
    ''' <summary>
    ''' The delay here is text like the other delays, with no unit or minimum enforced by this
    ''' class.
    ''' </summary>
    Private info_RitardoB As String
    Public Property dsInfoRitardoB() As String
        Get
            Return info_RitardoB
        End Get
        Set(ByVal Value As String)
            info_RitardoB = Value
        End Set
    End Property
    Private stp_RitardoB As String
    Public Property dsStpRitardoB() As String
        Get
            Return stp_RitardoB
        End Get
        Set(ByVal Value As String)
            stp_RitardoB = Value
        End Set
    End Property
#End Region

#Region "Configurazione Contatori"
    ''' <summary>
    ''' The five counters are individually numbered fields rather than an array, so code handling
    ''' all of them must name dsInfoContatore1 through dsInfoContatore5, and the matching stp_Cont
    ''' and stp_Stato properties, one by one.
    ''' </summary>
    Private info_ConfContatori As String
    Public Property dsInfoConfContatori() As String
        Get
            Return info_ConfContatori
        End Get
        Set(ByVal Value As String)
            info_ConfContatori = Value
        End Set
    End Property


    Private info_Contatore1 As String
    Public Property dsInfoContatore1() As String
        Get
            Return info_Contatore1
        End Get
        Set(ByVal Value As String)
            info_Contatore1 = Value
        End Set
    End Property
    Private info_Contatore2 As String
    Public Property dsInfoContatore2() As String
        Get
            Return info_Contatore2
        End Get
        Set(ByVal Value As String)
            info_Contatore2 = Value
        End Set
    End Property
    Private info_Contatore3 As String
    Public Property dsInfoContatore3() As String
        Get
            Return info_Contatore3
        End Get
        Set(ByVal Value As String)
            info_Contatore3 = Value
        End Set
    End Property
    Private info_Contatore4 As String
    Public Property dsInfoContatore4() As String
        Get
            Return info_Contatore4
        End Get
        Set(ByVal Value As String)
            info_Contatore4 = Value
        End Set
    End Property
    Private info_Contatore5 As String
    Public Property dsInfoContatore5() As String
        Get
            Return info_Contatore5
        End Get
        Set(ByVal Value As String)
            info_Contatore5 = Value
        End Set
    End Property
    Private info_InvioSms As String
    Public Property dsInfoInvioSms() As String
        Get
            Return info_InvioSms
        End Get
        Set(ByVal Value As String)
            info_InvioSms = Value
        End Set
    End Property
    Private info_StatoLogging As String
    Public Property dsInfoStatoLogging() As String
        Get
            Return info_StatoLogging
        End Get
        Set(ByVal Value As String)
            info_StatoLogging = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing checks that this String names one of the five numbered counters; "7" or "" is stored
    ''' as readily as "3".
    ''' </summary>
    Private info_NumContatore As String
    Public Property dsInfoNumContatore() As String
        Get
            Return info_NumContatore
        End Get
        Set(ByVal Value As String)
            info_NumContatore = Value
        End Set
    End Property
    ''' <summary>
    ''' No conversion happens here, so a value such as "99999999999" is stored unchanged. It would
    ''' only overflow in a caller that parses it as Integer, which is where a range check belongs.
    ''' </summary>
    Private info_ValoreIniziale As String
    Public Property dsInfoValoreIniziale() As String
        Get
            Return info_ValoreIniziale
        End Get
        Set(ByVal Value As String)
            info_ValoreIniziale = Value
        End Set
    End Property
    ''' <summary>
    ''' stp_InvioSms is the single stp_ field for info_InvioSms; unlike the counter values, it is
    ''' not split per counter.
    ''' </summary>
    Private stp_InvioSms As String
    Public Property dsStpInvioSms() As String
        Get
            Return stp_InvioSms
        End Get
        Set(ByVal Value As String)
            stp_InvioSms = Value
        End Set
    End Property
    ''' <summary>
    ''' stp_Cont1 to stp_Cont5 and stp_Stato1 to stp_Stato5 are matched only by their trailing
    ''' digit. Assigning stp_Cont3 does not touch stp_Stato3, so both must be set for a counter to
    ''' be complete.
    ''' </summary>
    Private stp_Cont1 As String
    Public Property dsStpCont1() As String
        Get
            Return stp_Cont1
        End Get
        Set(ByVal Value As String)
            stp_Cont1 = Value
        End Set
    End Property
    Private stp_Cont2 As String
    Public Property dsStpCont2() As String
        Get
            Return stp_Cont2
        End Get
        Set(ByVal Value As String)
            stp_Cont2 = Value
        End Set
    End Property
    Private stp_Cont3 As String
    Public Property dsStpCont3() As String
        Get
            Return stp_Cont3
        End Get
        Set(ByVal Value As String)
            stp_Cont3 = Value
        End Set
    End Property
    Private stp_Cont4 As String
    Public Property dsStpCont4() As String
        Get
            Return stp_Cont4
        End Get
        Set(ByVal Value As String)
            stp_Cont4 = Value
        End Set
    End Property
    Private stp_Cont5 As String
    Public Property dsStpCont5() As String
        Get
            Return stp_Cont5
        End Get
        Set(ByVal Value As String)
            stp_Cont5 = Value
        End Set
    End Property
    Private stp_Stato1 As String
    Public Property dsStpStato1() As String
        Get
            Return stp_Stato1
        End Get
        Set(ByVal Value As String)
            stp_Stato1 = Value
        End Set
    End Property
    Private stp_Stato2 As String
    Public Property dsStpStato2() As String
        Get
            Return stp_Stato2
        End Get
        Set(ByVal Value As String)
            stp_Stato2 = Value
        End Set
    End Property
    Private stp_Stato3 As String
    Public Property dsStpStato3() As String
        Get
            Return stp_Stato3
        End Get
        Set(ByVal Value As String)
            stp_Stato3 = Value
        End Set
    End Property
    Private stp_Stato4 As String
    Public Property dsStpStato4() As String
        Get
            Return stp_Stato4
        End Get
        Set(ByVal Value As String)
            stp_Stato4 = Value
        End Set
    End Property
    ''' <summary>
    ''' stp_Stato5 is the last field of the class. Adding a sixth counter would need new fields and
    ''' properties in each numbered group of this region, since none of them is an array.
    ''' </summary>
    Private stp_Stato5 As String
    Public Property dsStpStato5() As String
        Get
            Return stp_Stato5
        End Get
        Set(ByVal Value As String)
            stp_Stato5 = Value
        End Set
    End Property
#End Region

End Class
