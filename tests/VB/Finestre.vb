''' <summary>
''' Per i test che passano dalle finestre: risponde ai dialoghi modali che un'azione apre e attende,
''' facendo girare i messaggi, che una condizione si avveri.
''' </summary>
Public Module Finestre

    ''' <summary>
    ''' Esegue azione; ogni finestra modale che si apre nel frattempo riceve la risposta data e si chiude.
    ''' Restituisce i testi (titolo e controlli) delle finestre chiuse, nell'ordine.
    ''' </summary>
    Public Function ConDialoghi(ByVal azione As Action, Optional ByVal risposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim testi As New List(Of String)
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible Then
                                       testi.Add(f.Text & ": " & TestoDi(f))
                                       f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function

    ''' <summary>
    ''' Fa girare i messaggi finche' condizione e' vera o passano ms millisecondi; restituisce condizione().
    ''' </summary>
    Public Function Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim fine As DateTime = DateTime.Now.AddMilliseconds(ms)
        While Not condizione() AndAlso DateTime.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return condizione()
    End Function

    Private Function TestoDi(ByVal c As Control) As String
        Dim s As String = ""
        For Each figlio As Control In c.Controls
            If TypeOf figlio Is TextBox OrElse TypeOf figlio Is Label Then s &= figlio.Text & " "
            s &= TestoDi(figlio)
        Next
        Return s
    End Function

End Module
