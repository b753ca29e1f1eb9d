Imports System.IO

Namespace Global.Controlli

    ''' <summary>
    ''' Log in memoria delle ultime voci, con copia facoltativa su file.
    ''' </summary>
    Public Class clsLog

        Private mMax As Integer
        Private mDate As New List(Of DateTime)
        Private mMsg As New List(Of String)
        Private mFile As String

        Public Sub New(ByVal maxEntries As Integer)
            mMax = maxEntries
        End Sub

        ''' <summary>
        ''' Ogni voce viene anche aggiunta al file (data TAB testo).
        ''' </summary>
        Public Sub setLogFile(ByVal path As String)
            mFile = path
        End Sub

        Public Sub Add(ByVal text As String)
            Dim adesso As DateTime = DateTime.Now
            mDate.Add(adesso)
            mMsg.Add(text)
            While mMsg.Count > Math.Max(1, mMax)
                mDate.RemoveAt(0)
                mMsg.RemoveAt(0)
            End While
            If Not String.IsNullOrEmpty(mFile) Then
                Try
                    File.AppendAllText(mFile, adesso.ToString("yyyy-MM-dd HH:mm:ss.fff") & vbTab & text & Environment.NewLine)
                Catch ex As Exception
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Le voci tenute, dalla piu' vecchia.
        ''' </summary>
        Public Sub getLogs(ByRef dates() As DateTime, ByRef msgs() As String)
            dates = mDate.ToArray()
            msgs = mMsg.ToArray()
        End Sub

    End Class

End Namespace
