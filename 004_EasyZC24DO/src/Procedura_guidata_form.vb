Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form
#Region "Controlli Configurazione Modbus"
#End Region
#Region "Controlli Main"
#End Region
#Region "Controlli Info"
#End Region
#Region "Riconoscimento RackID"
#End Region
#Region "Controlli ToolStrip"
#End Region
End Class
