' Collegato ai progetti delle parti: prende il RootNamespace della parte (es. EasyS311D.DratefenGroupBox).
Public Class DratefenGroupBox : Inherits Controlli.DratefenGroupBox : End Class
Public Class DratefenTabControl : Inherits Controlli.DratefenTabControl : End Class
Public Class DratefenTabPage : Inherits Controlli.DratefenTabPage : End Class
Public Class DratefenTrackBar : Inherits Controlli.DratefenTrackBar : End Class
