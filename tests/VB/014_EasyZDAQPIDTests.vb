Imports EasyZDAQPID

''' <summary>
''' DratefenDipswitch: gli interruttori accesi e spenti secondo Value e NumSwitch.
''' </summary>
Public Class DratefenDipswitchTests

    Private Shared Function Acceso(ByVal d As DratefenDipswitch, ByVal n As Integer) As Boolean
        ' Switch n is the PictureBox named Dip plus n, and its image must be a Bitmap; a red value
        ' above 128 at pixel (10, 10) counts as on.
        Dim immagine As Bitmap = CType(CType(d.Controls("Dip" & n), PictureBox).Image, Bitmap)
        Return immagine.GetPixel(10, 10).R > 128
    End Function

    <Fact>
    Public Sub ValoreAccendeGliInterruttoriAlContrario()
        Dim d As New DratefenDipswitch()
        d.NumSwitch = 8
        d.Value = &HA5
        Dim accesi As New List(Of Integer)
        For n As Integer = 1 To 16
            If Acceso(d, n) Then accesi.Add(n)
        Next
        ' &HA5 is binary 10100101, so bits 7, 5, 2 and 0 are set; with eight switches bit b lights
        ' switch 8 − b, which gives 1, 3, 6 and 8.
        Assert.Equal(New Integer() {1, 3, 6, 8}, accesi.ToArray())
        Assert.Equal(&HA5, d.Value)
    End Sub

    <Fact>
    Public Sub NumSwitchLimitatoA16EBitOltreIgnorati()
        Dim d As New DratefenDipswitch()
        d.NumSwitch = 20
        ' A value above 16 is stored as 16, and the width becomes sixteen switch widths.
        Assert.Equal(16, d.NumSwitch)
        Assert.Equal(d.Controls("Dip1").Width * 16, d.Width)
        d.NumSwitch = 4
        ' &H13 sets bits 4, 1 and 0; with four switches bits 0 and 1 light switches 4 and 3, and
        ' bit 4 has no switch.
        d.Value = &H13
        Assert.True(Acceso(d, 4))
        Assert.True(Acceso(d, 3))
        Assert.False(Acceso(d, 1) OrElse Acceso(d, 2) OrElse Acceso(d, 5))
    End Sub

End Class
