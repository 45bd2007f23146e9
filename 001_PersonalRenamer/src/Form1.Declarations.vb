Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

End Class
