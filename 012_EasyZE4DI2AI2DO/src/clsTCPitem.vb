''' <summary>
''' Una voce della tabella TCP (registro e tipo di dato RS-485); la usa solo il codice TCP, che HW3 non chiama.
''' </summary>
Public Class clsTCPitem
    Public tcp_reg_addr As Integer
    Public rs485_data_type As Integer

    Public Sub New(ByVal f As frmTCPcfgItem)
    End Sub
End Class
