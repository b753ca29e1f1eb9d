''' <summary>
''' Message box whose title, icon and Cancel availability are chosen by mode, and which centers
''' itself over an area given by the caller. The caller passes the area's top-left corner and its
''' width and height, as a Point or a Size. OK and Cancel only set DialogResult and hide the form,
''' so the instance can still be read afterwards.
''' </summary>
Public Class frmVisualizzaMessaggio

    Public Sub New(ByVal mode As Integer, ByVal m As String, ByVal pos As Drawing.Point, ByVal size As Drawing.Point)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtMsg.Text = m

        ' Mode 0 is an error and 1 is information. Mode 2 is a question with Cancel enabled, and
        ' any other value shows a warning icon.
        If mode = 0 Then
            Me.Text = My.Resources.Errore
            btnCancel.Enabled = False
            PictureBox1.Image = System.Drawing.SystemIcons.Error.ToBitmap
        ElseIf mode = 1 Then
            Me.Text = My.Resources.Messaggio
            btnCancel.Enabled = False
            PictureBox1.Image = System.Drawing.SystemIcons.Information.ToBitmap
        ElseIf mode = 2 Then
            Me.Text = My.Resources.Messaggio
            btnCancel.Enabled = True
            PictureBox1.Image = System.Drawing.SystemIcons.Question.ToBitmap
        Else
            Me.Text = My.Resources.Messaggio
            btnCancel.Enabled = False
            PictureBox1.Image = System.Drawing.SystemIcons.Exclamation.ToBitmap
        End If

        StartPosition = FormStartPosition.Manual
        ' Centers the form over the area: pos.X 100, size.X 400 and a form width of 200 give 100 +
        ' (400 - 200) / 2 = 200.
        Dim a As Integer = CInt(pos.X + (size.X - Me.Width) / 2)
        Dim b As Integer = CInt(pos.Y + (size.Y - Me.Height) / 2)

        Location = New System.Drawing.Point(a, b)


    End Sub

    ''' <summary>
    ''' As above, with the area's width and height as a Size.
    ''' </summary>
    Public Sub New(ByVal mode As Integer, ByVal m As String, ByVal pos As Drawing.Point, ByVal size As Drawing.Size)
        Me.New(mode, m, pos, New Drawing.Point(size.Width, size.Height))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Hide()
    End Sub

    Private Sub frmVisualizzaMessaggio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
