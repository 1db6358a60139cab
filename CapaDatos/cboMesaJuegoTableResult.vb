' Holds one row of a query result with a nullable ID and a Descripcion of up to 67 characters. It
' has no table mapping or change notification, and its setters only store a value that differs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Public Class cboMesaJuegoTableResult
    Inherits Object

    Private _ID As System.Nullable(Of Integer)

    Private _Descripcion As String

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_ID", DbType:="Int")>
    Public Property ID As System.Nullable(Of Integer)
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal, so the store is skipped.
            If (Me._ID.Equals(value) = false) Then
                Me._ID = value
            End If

        End Set
    End Property

    <Column(Storage:="_Descripcion", DbType:="NVarChar(67)")>
    Public Property Descripcion As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Descripcion, value) = false) Then
                Me._Descripcion = value
            End If

        End Set
    End Property

End Class
