''' <summary>
''' Scelta manuale della porta seriale, usata dalla ricerca quando le porte sono piu' di 10.
''' </summary>
Public Class frmRicercaMan

    ''' <summary>
    ''' pos e size sono posizione e dimensioni della finestra chiamante: la scelta vi compare al centro.
    ''' </summary>
    Public Sub New(ByVal pos As Drawing.Point, ByVal size As Drawing.Point)

        InitializeComponent()

        ' Stesso ordine della ricerca automatica (Sort poi Reverse); la prima porta e' gia' scelta.
        Dim coms() As String = New Controlli.clsSeriale().Get_Serial()
        Array.Sort(coms)
        Array.Reverse(coms)
        cmbCom.Items.AddRange(coms)
        If cmbCom.Items.Count > 0 Then
            cmbCom.SelectedIndex = 0
        End If

        StartPosition = FormStartPosition.Manual
        Location = New Drawing.Point(CInt(pos.X + (size.X - Me.Width) / 2), CInt(pos.Y + (size.Y - Me.Height) / 2))

    End Sub

    ''' <summary>
    ''' Nome della porta scelta, "" se nessuna.
    ''' </summary>
    Public Function getCom() As String
        If cmbCom.SelectedIndex < 0 Then
            Return ""
        End If
        Return CStr(cmbCom.SelectedItem)
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Hide()
    End Sub

End Class
