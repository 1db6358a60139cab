Partial Public Class Planilla

End Class
