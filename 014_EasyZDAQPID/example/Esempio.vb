''' <summary>
''' Esempio: tre DratefenDipswitch con NumSwitch e Value diversi (NumSwitch prima di Value).
''' </summary>
Module Esempio

    Sub Main()
        Dim f As New Form() With {.Text = "DratefenDipswitch", .BackColor = Color.FromArgb(40, 60, 90), .ClientSize = New Size(600, 300)}
        Dim impostazioni(,) As Integer = {{4, 3}, {8, &HA5}, {16, 1}}
        For i As Integer = 0 To 2
            Dim d As New EasyZDAQPID.DratefenDipswitch() With {.Location = New Point(10, 10 + 95 * i)}
            d.NumSwitch = impostazioni(i, 0)
            d.Value = impostazioni(i, 1)
            f.Controls.Add(d)
        Next
        Application.Run(f)
    End Sub

End Module
