''' <summary>
''' Finestra di una voce TCP: HW3 non ha pagina TCP, resta vuota.
''' </summary>
Public Class frmTCPcfgItem
    Inherits Form
End Class
