Namespace Global.Controlli

    ' I controlli Dratefen col nome Controlli.*: sono quelli di Controlli.vb.
    Public Class DratefenGroupBox : Inherits Global.Easy_ZE_4DI2AI2DO.DratefenGroupBox : End Class
    Public Class DratefenTabControl : Inherits Global.Easy_ZE_4DI2AI2DO.DratefenTabControl : End Class
    Public Class DratefenTabPage : Inherits Global.Easy_ZE_4DI2AI2DO.DratefenTabPage : End Class
    Public Class DratefenTrackBar : Inherits Global.Easy_ZE_4DI2AI2DO.DratefenTrackBar : End Class

End Namespace
