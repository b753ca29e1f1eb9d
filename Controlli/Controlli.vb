Imports Easy_ZE_4DI2AI2DO.DratefenGroupBox

Public Class DratefenGroupBox
    Inherits GroupBox

    ''' <summary>
    ''' The EnableNotifyMessage style is what makes OnNotifyMessage get called, so removing it
    ''' leaves the override below unused.
    ''' </summary>
    Public Sub New()
        ' Flicker di resize
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Abilita notifiche di messaggio
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ''' <summary>
    ''' Serve per intercettare i messaggi del GrouBox e filtrarne qualcuno
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' Only &H14 (WM_ERASEBKGND) skips the base OnNotifyMessage; every other message is passed
        ' on unchanged.
        If Not m.Msg = &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTabControl
    Inherits TabControl

    Public Sub New()
        ' Flicker di resize
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Abilita notifiche di messaggio
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ''' <summary>
    ''' Serve per intercettare i messaggi del TabControl e filtrarne qualcuno
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' Same &H14 rule as the group box, so tabs and group boxes treat background erase messages
        ' alike.
        If Not m.Msg = &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTabPage
    Inherits TabPage

    Public Sub New()
        ' Flicker di resize
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Abilita notifiche di messaggio
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ''' <summary>
    ''' Serve per intercettare i messaggi del TabPage e filtrarne qualcuno
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' Same &H14 rule as the tab control.
        If Not m.Msg = &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class

Public Class DratefenTrackBar
    Inherits TrackBar

    Public Sub New()
        ' Flicker di resize
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Abilita notifiche di messaggio
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ''' <summary>
    ''' Serve per intercettare i messaggi del TrackBar e filtrarne qualcuno
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' Same &H14 rule as the group box.
        If Not m.Msg = &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
