Public Class frmReport

    Dim wkdir As String

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The tables are filled in the constructor before Load, so the first render already has
        ' the data.
        Me.ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' ds is also bound as the report's object data source; w is kept only as the starting folder
    ''' for the PDF dialog.
    ''' </summary>
    Sub New(ByVal ds As clsReportZGPRS, ByVal w As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.clsReportZGPRSBindingSource.DataSource = ds

        Dim i As Integer = 0

        ' Comments are matched to scripts by index, so dsStpPyoCmt must have at least as many
        ' entries as dsStpPyo.
        For i = 0 To (ds.dsStpPyo.Length - 1)

            Dim row(1) As String

            row(0) = ds.dsStpPyo(i)
            row(1) = ds.dsStpPyoCmt(i)

            Me.dsTablePython.DataTable1.Rows.Add(row)

        Next

        'Copio nella tabella DataTable2 Gli Utenti memorizzati
        Dim j As Integer = 0

        Try
            For j = 0 To (ds.dsStpUtenti.Length - 1)

                If Not Equals(ds.dsStpUtenti(j), "") Then

                    Me.dsTablePython.DataTable2.Rows.Add(ds.dsStpUtenti(j))

                End If

            Next

        Catch ex As Exception

        End Try

        'Copio nella tabella DataTable3 i Server NTP memorizzati
        Dim s As Integer = 0

        Try
            For s = 0 To (ds.dsStpServerNTP.Length - 1)

                Me.dsTablePython.DataTable3.Rows.Add(ds.dsStpServerNTP(s))

            Next

        Catch ex As Exception

        End Try

        'Copio nella tabella DataTable4 gli allarmi locali salvati
        Try
            ' Length 1 means only the header was saved, so one row of "DISABLED" is shown; Length
            ' 0 adds no row.
            If (ds.dsStpAllarmiEst.Length > 1) Then
                Dim l As Integer
                Dim i1 As Integer

                Dim row1(5) As String

                Dim row3(6) As String

                ' Always reads 16 entries of at least five comma-separated fields each; a shorter
                ' array or entry throws, and the Catch keeps the rows already added.
                For l = 0 To 15   'Numero di allarmi locali sul driver

                    row3 = Split(ds.dsStpAllarmiEst(l), ",")
                    row1(0) = l + 1				    'Numero allarme
                    For i1 = 1 To 5
                        ' Field n goes to column n+1 because column 0 holds the alarm number. For
                        ' example, "1,0,x,1,y" gives 1, ON label, "OFF", x, ON label, y.
                        row1(i1) = row3((i1 - 1))
                    Next
                    'Sistemo gli allarmi che sono stati salvati senza attivarne l'abilita
                    'o contatto, azzerando tutti i valori.
                    If row1(1) = 1 Then
                        row1(1) = My.Resources.Resources.rpAbilitatoON
                    Else
                        row1(1) = My.Resources.Resources.rpAbilitatoOFF
                        row1(2) = My.Resources.Resources.rpAbilitatoOFF
                        row1(3) = My.Resources.Resources.rpAbilitatoOFF
                        row1(4) = My.Resources.Resources.rpAbilitatoOFF
                        row1(5) = My.Resources.Resources.rpAbilitatoOFF

                    End If
                    ' This column shows plain ON/OFF text, not the resource labels.
                    If row1(2) = "1" Then
                        row1(2) = "ON"
                    Else
                        row1(2) = "OFF"
                    End If
                    If row1(4) = "1" Then
                        row1(4) = My.Resources.Resources.rpAbilitatoON
                    Else
                        row1(4) = My.Resources.Resources.rpAbilitatoOFF

                    End If
                    Me.dsTablePython.DataTable4.Rows.Add(row1)

                Next
            ElseIf (ds.dsStpAllarmiEst.Length = 1) Then  'Caso in cui non è stata fatta nessuna modifica e vi è solo l'intestazione
                Dim row1(5) As String   'Tutto disabilitato
                Dim l As Integer
                For l = 0 To 5
                    row1(l) = "DISABLED"
                Next
                Me.dsTablePython.DataTable4.Rows.Add(row1)
            End If
        Catch ex As Exception
        End Try

        'Copio nella tabella DataTable5 le uscite salvate
        Try
            ' Length 1 means only the header was saved, so one all-"DISABLED" row is shown.
            If (ds.dsStpUsciteEst.Length > 1) Then
                Dim k As Integer

                Dim row2(6) As String

                Dim row4(5) As String

                ' Always reads 8 outputs of at least six comma-separated fields each.
                For k = 0 To 7

                    row4 = Split(ds.dsStpUsciteEst(k), ",")
                    row2(0) = k + 1 'numero dell'uscita
                    ' When an output is off, its time column shows the OFF label instead of the
                    ' saved time.
                    If row4(0) = 1 Then
                        row2(1) = My.Resources.Resources.rpAbilitatoON
                        row2(2) = row4(1) 'tempo abilitato
                    Else
                        row2(1) = My.Resources.Resources.rpAbilitatoOFF
                        row2(2) = My.Resources.Resources.rpAbilitatoOFF
                    End If
                    If row4(2) = 1 Then
                        row2(3) = My.Resources.Resources.rpAbilitatoON
                        row2(4) = row4(3) 'tempo abilitato
                    Else
                        row2(3) = My.Resources.Resources.rpAbilitatoOFF
                        row2(4) = My.Resources.Resources.rpAbilitatoOFF
                    End If
                    If row4(4) = 1 Then
                        row2(5) = My.Resources.Resources.rpAbilitatoON
                    Else
                        row2(5) = My.Resources.Resources.rpAbilitatoOFF
                    End If
                    If row4(5) = 1 Then
                        row2(6) = My.Resources.Resources.rpAbilitatoON
                    Else
                        row2(6) = My.Resources.Resources.rpAbilitatoOFF
                    End If
                    Me.dsTablePython.DataTable5.Rows.Add(row2)

                Next
            ElseIf (ds.dsStpUsciteEst.Length = 1) Then  'Caso in cui non è stata fatta nessuna modifica e vi è solo l'intestazione
                Dim row2(6) As String   'Tutto disabilitato
                Dim l As Integer
                For l = 0 To 6
                    row2(l) = "DISABLED"
                Next
                Me.dsTablePython.DataTable5.Rows.Add(row2)
            End If
        Catch ex As Exception
        End Try

        'salvo la Work Dir
        wkdir = w
    End Sub

    ''' <summary>
    ''' Hide keeps the form and its filled tables; the form is not disposed here.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'chiudo la finestra
        Me.Hide()
    End Sub

    Private Sub ReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewer1.Load

    End Sub

    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click

        ' A failure in the dialog, rendering or writing ends the export without a message.
        Try
            Dim sfdExportRpt As New System.Windows.Forms.SaveFileDialog
            sfdExportRpt.Title = My.Resources.SelPDFSaveFile
            sfdExportRpt.InitialDirectory = wkdir
            sfdExportRpt.Filter = "PDF (*.pdf)|*.pdf"

            If sfdExportRpt.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Psb() As Byte

                ' Variables
                Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing
                Dim streamids() As String = Nothing
                Dim mimeType As String = Nothing
                Dim encoding As String = Nothing
                Dim extension As String = Nothing

                ' Setup the report viewer object and get the array of bytes
                Psb = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)

                ' Write the bytes of the PDF report to the chosen file.
                Dim stream As New System.IO.FileStream(sfdExportRpt.FileName, System.IO.FileMode.Create)
                stream.Write(Psb, 0, Psb.Length)
                stream.Close()

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ReportViewer1.PrintDialog()
    End Sub
End Class
