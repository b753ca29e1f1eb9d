' Sostituto del ReportViewer (assembly Microsoft.Reporting.WinForms): il controllo vero gira solo su Windows e nessun
' pacchetto lo fornisce a questa build. Ha solo i membri che il codice chiama (005 frmReport) e mostra le fonti dati
' del report come tabelle: una griglia per ogni DataTable, una griglia Nome/Valore per un oggetto. Non legge l'.rdlc.
Imports System.Collections.ObjectModel
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Public Class Warning
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport

        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        ''' <summary>Tenuto, non letto.</summary>
        Public Property ReportEmbeddedResource As String

        ''' <summary>
        ''' Le fonti dati come testo UTF-8 (qualunque sia format: non e' un PDF).
        ''' </summary>
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String,
                               ByRef extension As String, ByRef streams() As String, ByRef warnings() As Warning) As Byte()
            Dim sb As New StringBuilder
            For Each ds As ReportDataSource In DataSources
                sb.AppendLine("[" & ds.Name & "]")
                For Each riga As String() In Righe(ds.Value)
                    sb.AppendLine(String.Join(vbTab, riga))
                Next
                sb.AppendLine()
            Next
            mimeType = "text/plain"
            encoding = "utf-8"
            extension = "txt"
            streams = New String() {}
            warnings = New Warning() {}
            Return New UTF8Encoding(False).GetBytes(sb.ToString())
        End Function

        ''' <summary>
        ''' Intestazione e righe di una fonte: la sua DataTable, oppure Nome/Valore delle proprieta' dell'oggetto.
        ''' </summary>
        Friend Shared Function Righe(ByVal valore As Object) As List(Of String())
            Dim res As New List(Of String())
            Dim t As DataTable = Tabella(valore)
            If t IsNot Nothing Then
                res.Add(t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
                For Each r As DataRow In t.Rows
                    res.Add(r.ItemArray.Select(Function(v) Convert.ToString(v)).ToArray())
                Next
                Return res
            End If
            Dim o As Object = Oggetto(valore)
            res.Add(New String() {"Name", "Value"})
            If o Is Nothing Then Return res
            For Each p As System.Reflection.PropertyInfo In o.GetType().GetProperties()
                If p.GetIndexParameters().Length > 0 Then Continue For
                Dim v As Object = p.GetValue(o, Nothing)
                Dim s As String
                If TypeOf v Is String() Then
                    s = String.Join(", ", DirectCast(v, String()))
                Else
                    s = Convert.ToString(v)
                End If
                res.Add(New String() {p.Name, s})
            Next
            Return res
        End Function

        Private Shared Function Tabella(ByVal valore As Object) As DataTable
            If TypeOf valore Is DataTable Then Return DirectCast(valore, DataTable)
            Dim bs As BindingSource = TryCast(valore, BindingSource)
            If bs IsNot Nothing AndAlso TypeOf bs.List Is DataView Then Return DirectCast(bs.List, DataView).Table
            Return Nothing
        End Function

        Private Shared Function Oggetto(ByVal valore As Object) As Object
            Dim bs As BindingSource = TryCast(valore, BindingSource)
            If bs Is Nothing Then Return valore
            If bs.Count > 0 Then Return bs.Current
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' Mostra le fonti dati di LocalReport, una griglia per fonte col suo nome sopra.
    ''' </summary>
    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly mPannello As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.White}

        Public Sub New()
            Controls.Add(mPannello)
        End Sub

        Public Sub RefreshReport()
            mPannello.Controls.Clear()
            Dim y As Integer = 4
            For Each ds As ReportDataSource In LocalReport.DataSources
                Dim titolo As New Label With {.Text = ds.Name, .Location = New Point(4, y), .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)}
                mPannello.Controls.Add(titolo)
                y += 20
                Dim righe As List(Of String()) = LocalReport.Righe(ds.Value)
                Dim g As New DataGridView With {.Name = ds.Name, .Location = New Point(4, y), .Width = Math.Max(200, mPannello.ClientSize.Width - 30),
                    .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
                For Each c As String In righe(0)
                    g.Columns.Add(c, c)
                Next
                For i As Integer = 1 To righe.Count - 1
                    g.Rows.Add(righe(i))
                Next
                g.Height = Math.Min(400, 26 + 22 * (righe.Count - 1))
                mPannello.Controls.Add(g)
                y += g.Height + 10
            Next
        End Sub

        ''' <summary>
        ''' Nessuna stampante qui: come se l'utente annullasse.
        ''' </summary>
        Public Function PrintDialog() As DialogResult
            Return DialogResult.Cancel
        End Function

    End Class

End Namespace
