''' <summary>
''' Shows an integer as a row of up to 16 on/off switch images. Setting NumSwitch fixes how many
''' switches are used, capped at 16, and resizes the control to that many switch widths. Setting
''' Value stores the number, reverses the order of its low NumSwitch bits and turns each Dip image
''' on or off from the reversed bits. Because that mapping reads num_switch, NumSwitch should be set
''' before Value, and a later NumSwitch change does not redraw the images until Value is set again.
''' </summary>
Public Class DratefenDipswitch

    ''' <summary>
    ''' The number exactly as last given to Value, including any bits above num_switch, so the
    ''' getter returns the input rather than the reversed pattern.
    ''' </summary>
    Private valore As Integer
    ''' <summary>
    ''' Count of switches in use; it stays 0 until NumSwitch is set.
    ''' </summary>
    Private num_switch As Integer

    Public Property Value() As Integer
        Get
            Value = valore

        End Get
        Set(ByVal value As Integer)
            AggiornaValue(value)

        End Set
    End Property

    Public Property NumSwitch() As Integer
        Get
            NumSwitch = num_switch

        End Get
        Set(ByVal value As Integer)
            ' Only the upper bound is enforced, matching the sixteen Dip images.
            If value > 16 Then
                value = 16

            End If
            AggiornaNumSwitch(value)

        End Set
    End Property

    ''' <summary>
    ''' Reverses the low num_switch bits, with V1 walking up from bit 0 while V2 walks down from the
    ''' top used bit; for example 4 switches and val 3 (0011) give risultato 12 (1100), so Dip3 and
    ''' Dip4 show on.
    ''' </summary>
    Private Sub AggiornaValue(ByRef val As Integer)
        Dim A, V1, V2, risultato As Integer

        valore = val

        risultato = 0

        V1 = 1
        ' With num_switch 0 the loop body never runs, so risultato stays 0 and every image shows
        ' off.
        V2 = 1 << (num_switch - 1)

        For A = 0 To num_switch - 1

            ' Bits of valore at or above num_switch are never tested, so they cannot change any
            ' image.
            If (valore And V1) <> 0 Then
                risultato = risultato Or V2

            End If

            V1 <<= 1
            V2 >>= 1

        Next A

        'aggiorna immagine Dip1
        If risultato And 1 Then
            ' Bit N-1 of risultato drives DipN; images past num_switch always get the off image
            ' because risultato never has bits that high.
            Dip1.Image = My.Resources.dip_generic_on

        Else
            Dip1.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip2
        If risultato And 2 Then
            Dip2.Image = My.Resources.dip_generic_on

        Else
            Dip2.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip3
        If risultato And 4 Then
            Dip3.Image = My.Resources.dip_generic_on

        Else
            Dip3.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip4
        If risultato And 8 Then
            Dip4.Image = My.Resources.dip_generic_on

        Else
            Dip4.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip5
        If risultato And 16 Then
            Dip5.Image = My.Resources.dip_generic_on

        Else
            Dip5.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip6
        If risultato And 32 Then
            Dip6.Image = My.Resources.dip_generic_on

        Else
            Dip6.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip7
        If risultato And 64 Then
            Dip7.Image = My.Resources.dip_generic_on

        Else
            Dip7.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip8
        If risultato And 128 Then
            Dip8.Image = My.Resources.dip_generic_on

        Else
            Dip8.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip9
        If risultato And 256 Then
            Dip9.Image = My.Resources.dip_generic_on

        Else
            Dip9.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip10
        If risultato And 512 Then
            Dip10.Image = My.Resources.dip_generic_on

        Else
            Dip10.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip11
        If risultato And 1024 Then
            Dip11.Image = My.Resources.dip_generic_on

        Else
            Dip11.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip12
        If risultato And 2048 Then
            Dip12.Image = My.Resources.dip_generic_on

        Else
            Dip12.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip13
        If risultato And 4096 Then
            Dip13.Image = My.Resources.dip_generic_on

        Else
            Dip13.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip14
        If risultato And 8192 Then
            Dip14.Image = My.Resources.dip_generic_on

        Else
            Dip14.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip15
        If risultato And 16384 Then
            Dip15.Image = My.Resources.dip_generic_on

        Else
            Dip15.Image = My.Resources.dip_generic_off

        End If

        'aggiorna immagine Dip16
        If risultato And 32768 Then
            Dip16.Image = My.Resources.dip_generic_on

        Else
            Dip16.Image = My.Resources.dip_generic_off

        End If

    End Sub

    ''' <summary>
    ''' The control's width becomes numerosw switch widths, e.g. 8 switches are 8 times Dip1.Width;
    ''' the images are not refreshed here.
    ''' </summary>
    Private Sub AggiornaNumSwitch(ByRef numerosw As Integer)

        num_switch = numerosw

        Me.Width = Dip1.Width * numerosw

    End Sub

End Class
