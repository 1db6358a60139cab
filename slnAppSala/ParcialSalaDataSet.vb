''' <summary>
''' DataSet with the one table frmInvitacionLista binds: tmpDetalle_Mov_Banca (ID, Ficha, cantidad).
''' </summary>
Public Class ParcialSalaDataSet
    Inherits DataSet

    Public Sub New()
        Dim tabla As DataTable = Me.Tables.Add("tmpDetalle_Mov_Banca")
        tabla.Columns.Add("ID", GetType(Decimal))
        tabla.Columns.Add("Ficha", GetType(Integer))
        tabla.Columns.Add("cantidad", GetType(Integer))
    End Sub
End Class

Namespace ParcialSalaDataSetTableAdapters

    Public Class tmpDetalle_Mov_BancaTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True
    End Class
End Namespace
