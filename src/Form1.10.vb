Partial Public Class Form1
    Inherits Form

#Region "Designer"
#End Region
End Class
