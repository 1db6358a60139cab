Imports CapaDatos

''' <summary>
''' DataSet with the one table frmInvitacionLista binds: tmpDetalle_Mov_Banca (ID, Ficha, cantidad).
''' </summary>
Public Class ParcialSalaDataSet
    Inherits DataSet

    Public Sub New()
        Me.DataSetName = "ParcialSalaDataSet"
        Dim tabla As DataTable = Me.Tables.Add("tmpDetalle_Mov_Banca")
        tabla.Columns.Add("ID", GetType(Decimal))
        tabla.Columns.Add("Ficha", GetType(Integer))
        tabla.Columns.Add("cantidad", GetType(Integer))
    End Sub

    Public ReadOnly Property tmpDetalle_Mov_Banca As DataTable
        Get
            Return Me.Tables("tmpDetalle_Mov_Banca")
        End Get
    End Property
End Class

Namespace ParcialSalaDataSetTableAdapters

    Public Class tmpDetalle_Mov_BancaTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Loads the rows of dbo.tmpDetalle_Mov_Banca into the table and returns how many were added.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim nFilas As Integer = 0
            If ClearBeforeFill Then dataTable.Clear()
            Using dtx As SalaDataContext = CBaseDato.getConexionDirecta
                For Each fila As tmpDetalle_Mov_Banca In dtx.tmpDetalle_Mov_Banca
                    dataTable.Rows.Add(fila.ID, fila.Ficha, fila.cantidad)
                    nFilas += 1
                Next
            End Using
            Return nFilas
        End Function
    End Class
End Namespace
