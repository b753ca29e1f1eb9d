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

    <Fact>
    Public Sub LinguaScrittaFuoriElenco()
        ' Un testo che non e' una lingua dell'elenco: OK non sceglie nulla e la finestra resta.
        Dim f As New frmSelezioneLinguaggio("en")
        f.Show()
        Dim lingua As ComboBox = f.Controls.OfType(Of ComboBox).Single()
        ' come chi scrive nella casella: nessuna voce dell'elenco scelta
        lingua.SelectedIndex = -1
        lingua.Text = "Deutsch"
        f.Controls.OfType(Of Button).Single(Function(b) b.Name = "btnOK").PerformClick()
        Assert.True(f.Visible)
        Assert.Null(f.cult)
        f.Dispose()
    End Sub

End Class
