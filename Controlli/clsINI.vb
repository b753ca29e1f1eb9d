Imports System.IO
Imports System.Text

Namespace Global

    ''' <summary>
    ''' Lettura e scrittura dei file INI ([sezione], chiave=valore). Sezioni e chiavi senza distinzione
    ''' tra maiuscole e minuscole; le righe che iniziano con ; o # sono commenti. Il file si legge a ogni chiamata.
    ''' </summary>
    Public Module clsINI

        ''' <summary>
        ''' Il valore della chiave, oppure def se file, sezione o chiave mancano.
        ''' </summary>
        Public Function INI_LEGGI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal def As String) As String
            Dim righe As List(Of String) = LeggiRighe(file)
            Dim i As Integer = TrovaChiave(righe, TrovaSezione(righe, section), key)
            If i < 0 Then Return def
            Dim riga As String = righe(i)
            Return riga.Substring(riga.IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>
        ''' Le chiavi della sezione nell'ordine del file; vuoto se la sezione manca.
        ''' </summary>
        Public Function INI_LEGGI(ByVal file As String, ByVal section As String) As String()
            Dim righe As List(Of String) = LeggiRighe(file)
            Dim chiavi As New List(Of String)
            Dim s As Integer = TrovaSezione(righe, section)
            If s >= 0 Then
                For i As Integer = s + 1 To FineSezione(righe, s) - 1
                    If Not Commento(righe(i)) AndAlso righe(i).IndexOf("="c) > 0 Then chiavi.Add(NomeChiave(righe(i)))
                Next
            End If
            Return chiavi.ToArray()
        End Function

        ''' <summary>
        ''' Scrive chiave=valore: sostituisce la riga della chiave o la aggiunge in fondo alla sezione
        ''' (la sezione in fondo al file se manca); crea cartelle e file mancanti.
        ''' </summary>
        Public Sub INI_SCRIVI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String)
            Dim righe As List(Of String) = LeggiRighe(file)
            Dim nuova As String = key & "=" & If(value, "")
            Dim s As Integer = TrovaSezione(righe, section)
            If s < 0 Then
                righe.Add("[" & section & "]")
                righe.Add(nuova)
            Else
                Dim i As Integer = TrovaChiave(righe, s, key)
                If i >= 0 Then
                    righe(i) = nuova
                Else
                    ' dopo l'ultima riga non vuota della sezione
                    Dim fine As Integer = FineSezione(righe, s)
                    While fine - 1 > s AndAlso righe(fine - 1).Trim() = ""
                        fine -= 1
                    End While
                    righe.Insert(fine, nuova)
                End If
            End If
            Dim cartella As String = Path.GetDirectoryName(Path.GetFullPath(file))
            If Not Directory.Exists(cartella) Then Directory.CreateDirectory(cartella)
            System.IO.File.WriteAllLines(file, righe.ToArray(), New UTF8Encoding(False))
        End Sub

        Private Function LeggiRighe(ByVal file As String) As List(Of String)
            Try
                If System.IO.File.Exists(file) Then Return New List(Of String)(System.IO.File.ReadAllLines(file, Encoding.UTF8))
            Catch ex As Exception
            End Try
            Return New List(Of String)
        End Function

        Private Function Commento(ByVal riga As String) As Boolean
            Dim r As String = riga.TrimStart()
            Return r.StartsWith(";") OrElse r.StartsWith("#")
        End Function

        Private Function NomeChiave(ByVal riga As String) As String
            Return riga.Substring(0, riga.IndexOf("="c)).Trim()
        End Function

        Private Function TrovaSezione(ByVal righe As List(Of String), ByVal section As String) As Integer
            For i As Integer = 0 To righe.Count - 1
                If String.Equals(righe(i).Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Function FineSezione(ByVal righe As List(Of String), ByVal s As Integer) As Integer
            For i As Integer = s + 1 To righe.Count - 1
                If righe(i).Trim().StartsWith("[") Then Return i
            Next
            Return righe.Count
        End Function

        Private Function TrovaChiave(ByVal righe As List(Of String), ByVal s As Integer, ByVal key As String) As Integer
            If s < 0 Then Return -1
            For i As Integer = s + 1 To FineSezione(righe, s) - 1
                If Not Commento(righe(i)) AndAlso righe(i).IndexOf("="c) > 0 AndAlso String.Equals(NomeChiave(righe(i)), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

    End Module

End Namespace
