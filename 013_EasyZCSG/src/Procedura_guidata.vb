Partial Public Class Procedura_guidata

    ''' <summary>
    ''' Creates the designer-built controls, which must exist before any code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
