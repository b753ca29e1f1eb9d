Namespace Global.Controlli

    ''' <summary>
    ''' CRC16 Modbus (polinomio &HA001 riflesso, valore iniziale &HFFFF; sul filo prima il byte basso).
    ''' </summary>
    Public NotInheritable Class clsCRC

        Public Shared Function CRC16(ByVal data() As Byte, ByVal count As Integer) As UShort
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To count - 1
                crc = crc Xor data(i)
                For b As Integer = 0 To 7
                    If (crc And 1) <> 0 Then
                        crc = (crc >> 1) Xor &HA001
                    Else
                        crc >>= 1
                    End If
                Next
            Next
            Return CUShort(crc)
        End Function

    End Class

End Namespace
