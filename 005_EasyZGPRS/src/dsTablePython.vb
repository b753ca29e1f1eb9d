''' <summary>
''' Tabelle del report (frmReport): DataTable1 script Python, DataTable2 utenti, DataTable3 server NTP,
''' DataTable4 allarmi esterni, DataTable5 uscite esterne. Tutte le colonne sono String.
''' </summary>
Public Class dsTablePython
    Inherits DataSet

    Public Sub New()
        aggiungiTabella("DataTable1", "Script", "Start")
        aggiungiTabella("DataTable2", "User")
        aggiungiTabella("DataTable3", "NtpServer")
        aggiungiTabella("DataTable4", "N", "Enabled", "Normal", "Delay", "Return", "Inhibit")
        aggiungiTabella("DataTable5", "N", "Close", "CloseDelay", "Open", "OpenDelay", "Sms", "Invert")
    End Sub

    ''' <summary>
    ''' Columns are added in the order given, so rows filled by position must follow it. With no
    ''' names, the table gets no columns. Adding a second table with a name already in Tables
    ''' throws.
    ''' </summary>
    Private Sub aggiungiTabella(ByVal nome As String, ByVal ParamArray colonne() As String)
        Dim t As New DataTable(nome)
        For Each c As String In colonne
            t.Columns.Add(c, GetType(String))
        Next
        Tables.Add(t)
    End Sub

    ''' <summary>
    ''' Each property looks the table up by name on every call. The constructor adds all five names,
    ''' so the lookup finds them unless a table is later removed or renamed.
    ''' </summary>
    Public ReadOnly Property DataTable1() As DataTable
        Get
            Return Tables("DataTable1")
        End Get
    End Property

    Public ReadOnly Property DataTable2() As DataTable
        Get
            Return Tables("DataTable2")
        End Get
    End Property

    Public ReadOnly Property DataTable3() As DataTable
        Get
            Return Tables("DataTable3")
        End Get
    End Property

    Public ReadOnly Property DataTable4() As DataTable
        Get
            Return Tables("DataTable4")
        End Get
    End Property

    Public ReadOnly Property DataTable5() As DataTable
        Get
            Return Tables("DataTable5")
        End Get
    End Property

End Class
