Namespace Global.Controlli

    ' Importate dalle parti (Imports Controlli.clsUtility / Controlli.Utility); nessun membro e' usato.
    Public NotInheritable Class clsUtility
    End Class

    Public NotInheritable Class Utility
    End Class

End Namespace
