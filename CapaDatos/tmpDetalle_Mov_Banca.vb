Partial Public Class tmpDetalle_Mov_Banca

End Class
