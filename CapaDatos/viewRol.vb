Partial Public Class viewRol

End Class
