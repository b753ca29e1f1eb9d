Partial Public Class Procedura_guidata
	Inherits System.Windows.Forms.Form
	
End Class
