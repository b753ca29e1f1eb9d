''' <summary>
''' Dialog for choosing between two interface languages. The constructor preselects the combo entry
''' from the current culture code. After OK, the caller reads cult and cultIndex, and
''' getAvvertimento returns the restart notice in the chosen language.
''' </summary>
Public Class frmSelezioneLinguaggio
    Public cult As String
    Public cultIndex As Integer
    ''' <summary>
    ''' Indexed in parallel with defAvv and the combo entries, so combo index 0 maps to "it" and
    ''' index 1 to "en".
    ''' </summary>
    Public defcult() As String = New String() {"it", "en"}

    Public defAvv() As String = New String() {"Riavviare l'applicazione per rendere effettivo il cambio di lingua", "Restart the application to change the language"}

#Region "Interfaccia Utente"

    Public Function getAvvertimento() As String
        Return defAvv(cultIndex)
    End Function

#End Region

    Private Sub frmSelezioneLinguaggio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With nothing selected the dialog stays open and cult keeps its previous value.
        If cmbL.SelectedIndex < 0 Then Exit Sub
        Hide()
        cultIndex = cmbL.SelectedIndex
        cult = defcult(cultIndex)


        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Public Sub New(ByVal oldcult As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If oldcult = "it" Then
            cmbL.SelectedIndex = 0
        Else
            ' Any code other than "it" preselects the second entry.
            cmbL.SelectedIndex = 1
        End If
    End Sub
End Class
