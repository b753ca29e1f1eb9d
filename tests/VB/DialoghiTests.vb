Imports Easy_Z_GPRS

Public Class DialoghiTests

    <Fact>
    Public Sub MessaggioDomandaAnnulla()
        Dim f As New frmVisualizzaMessaggio(2, "Sovrascrivere?", New Point(0, 0), New Size(800, 600))
        Dim r As DialogResult
        Dim testi As List(Of String) = ConDialoghi(Sub() r = f.ShowDialog(), DialogResult.Cancel)
        Assert.Equal(DialogResult.Cancel, r)
        Assert.Contains("Sovrascrivere?", testi(0))
    End Sub

End Class
