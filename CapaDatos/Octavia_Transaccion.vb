' Maps one row of dbo.Octavia_Transaccion for LINQ to SQL. The row has a database-generated
' id_Registro as its key, descriptive columns such as card, name, document, amount and comment,
' and an optional link to a Juego through id_Juego. Setters compare the value, raise
' PropertyChanging, store it and raise PropertyChanged, which lets a tracking DataContext capture
' originals before edits. The id_Juego field and the Juego reference share state, and the Juego
' property keeps both the key and the parent's Octavia_Transaccion collection in step. id_Registro
' is filled in by the database on insert and read back afterwards.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.Octavia_Transaccion")>
Public Class Octavia_Transaccion
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object serves every PropertyChanging event because no property name is
    ''' sent, which saves an allocation per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id_Registro As Long

    Private _addDate As System.Nullable(Of Date)

    Private _id_Planilla As System.Nullable(Of Integer)

    Private _id_Juego As System.Nullable(Of Integer)

    Private _mesa As System.Nullable(Of Integer)

    Private _terminal_id As System.Nullable(Of Integer)

    Private _terminal_type As System.Nullable(Of Integer)

    Private _card_numero As String

    Private _nomb_apellido As String

    Private _doc_nro As String

    Private _amount As System.Nullable(Of Integer)

    Private _comment As String

    Private _transaction_id As System.Nullable(Of Long)

    Private _logError As String

    ''' <summary>
    ''' Holds the related Juego as loaded or assigned; its HasLoadedOrAssignedValue decides whether
    ''' id_Juego may still be written directly.
    ''' </summary>
    Private _Juego As EntityRef(Of Juego)

    Public Sub New()
        MyBase.New
        ' Both the id_Juego and Juego setters query this reference, so it must exist from
        ' construction.
        Me._Juego = New EntityRef(Of Juego)()
    End Sub

    ''' <summary>
    ''' Identity column: LINQ to SQL leaves it out of the INSERT and, with AutoSync.OnInsert, copies
    ''' the generated value into _id_Registro after the insert, so before submitting it keeps its
    ''' default 0 unless set.
    ''' </summary>
    <Column(Storage:="_id_Registro", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>
    Public Property id_Registro As Long
        Get
            Return Me._id_Registro
        End Get
        Set(ByVal value As Long)
            ' An equal value returns without raising events, so nothing is marked changed.
            If ((Me._id_Registro = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._id_Registro = value
                Me.SendPropertyChanged("id_Registro")
            End If

        End Set
    End Property

    <Column(Storage:="_addDate", DbType:="DateTime")>
    Public Property addDate As System.Nullable(Of Date)
        Get
            Return Me._addDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._addDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._addDate = value
                Me.SendPropertyChanged("addDate")
            End If

        End Set
    End Property

    <Column(Storage:="_id_Planilla", DbType:="Int")>
    Public Property id_Planilla As System.Nullable(Of Integer)
        Get
            Return Me._id_Planilla
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._id_Planilla.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._id_Planilla = value
                Me.SendPropertyChanged("id_Planilla")
            End If

        End Set
    End Property

    <Column(Storage:="_id_Juego", DbType:="Int")>
    Public Property id_Juego As System.Nullable(Of Integer)
        Get
            Return Me._id_Juego
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' The key may only change while Juego has not been loaded or assigned; after that, a
            ' direct change would disagree with the referenced Juego, so the setter throws and the
            ' change must go through the Juego property. Nothing to Nothing counts as no change.
            If (Me._id_Juego.Equals(value) = false) Then
                If Me._Juego.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                Me.SendPropertyChanging
                Me._id_Juego = value
                Me.SendPropertyChanged("id_Juego")
            End If

        End Set
    End Property

    <Column(Storage:="_mesa", DbType:="Int")>
    Public Property mesa As System.Nullable(Of Integer)
        Get
            Return Me._mesa
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._mesa.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._mesa = value
                Me.SendPropertyChanged("mesa")
            End If

        End Set
    End Property

    <Column(Storage:="_terminal_id", DbType:="Int")>
    Public Property terminal_id As System.Nullable(Of Integer)
        Get
            Return Me._terminal_id
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._terminal_id.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._terminal_id = value
                Me.SendPropertyChanged("terminal_id")
            End If

        End Set
    End Property

    <Column(Storage:="_terminal_type", DbType:="Int")>
    Public Property terminal_type As System.Nullable(Of Integer)
        Get
            Return Me._terminal_type
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._terminal_type.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._terminal_type = value
                Me.SendPropertyChanged("terminal_type")
            End If

        End Set
    End Property

    <Column(Storage:="_card_numero", DbType:="VarChar(200)")>
    Public Property card_numero As String
        Get
            Return Me._card_numero
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._card_numero, value) = false) Then
                Me.SendPropertyChanging
                Me._card_numero = value
                Me.SendPropertyChanged("card_numero")
            End If

        End Set
    End Property

    <Column(Storage:="_nomb_apellido", DbType:="VarChar(300)")>
    Public Property nomb_apellido As String
        Get
            Return Me._nomb_apellido
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._nomb_apellido, value) = false) Then
                Me.SendPropertyChanging
                Me._nomb_apellido = value
                Me.SendPropertyChanged("nomb_apellido")
            End If

        End Set
    End Property

    <Column(Storage:="_doc_nro", DbType:="VarChar(50)")>
    Public Property doc_nro As String
        Get
            Return Me._doc_nro
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._doc_nro, value) = false) Then
                Me.SendPropertyChanging
                Me._doc_nro = value
                Me.SendPropertyChanged("doc_nro")
            End If

        End Set
    End Property

    ''' <summary>
    ''' amount is a nullable Int column, so it holds whole numbers or NULL.
    ''' </summary>
    <Column(Storage:="_amount", DbType:="Int")>
    Public Property amount As System.Nullable(Of Integer)
        Get
            Return Me._amount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._amount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._amount = value
                Me.SendPropertyChanged("amount")
            End If

        End Set
    End Property

    <Column(Storage:="_comment", DbType:="VarChar(200)")>
    Public Property comment As String
        Get
            Return Me._comment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._comment, value) = false) Then
                Me.SendPropertyChanging
                Me._comment = value
                Me.SendPropertyChanged("comment")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This column is separate from id_Registro: it is not generated and stays Nothing unless set.
    ''' </summary>
    <Column(Storage:="_transaction_id", DbType:="BigInt")>
    Public Property transaction_id As System.Nullable(Of Long)
        Get
            Return Me._transaction_id
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._transaction_id.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._transaction_id = value
                Me.SendPropertyChanged("transaction_id")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Text columns cannot be compared in the WHERE clause that LINQ to SQL builds for optimistic
    ''' concurrency, so UpdateCheck.Never leaves this column out of that check. The other columns
    ''' keep the default check, so their original values take part in it.
    ''' </summary>
    <Column(Storage:="_logError", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>
    Public Property logError As String
        Get
            Return Me._logError
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._logError, value) = false) Then
                Me.SendPropertyChanging
                Me._logError = value
                Me.SendPropertyChanged("logError")
            End If

        End Set
    End Property

    <Association(Name:="Juego_Octavia_Transaccion", Storage:="_Juego", ThisKey:="id_Juego", OtherKey:="Codigo", IsForeignKey:=true)>
    Public Property Juego As Juego
        Get
            Return Me._Juego.Entity
        End Get
        Set(ByVal value As Juego)
            Dim previousValue As Juego = Me._Juego.Entity
            ' The body runs when the new Juego differs, or when the reference has never been
            ' loaded or assigned, so a first assignment of Nothing still marks it as assigned.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                            OrElse (Me._Juego.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old Juego is detached first: the reference is cleared, and this row is
                ' removed from that Juego's collection before the new one is attached.
                If (Not (previousValue) Is Nothing) Then
                    Me._Juego.Entity = Nothing
                    previousValue.Octavia_Transaccion.Remove(Me)
                End If

                Me._Juego.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Octavia_Transaccion.Add(Me)
                    ' The key is written straight to the field, since the id_Juego setter would
                    ' throw now that the reference holds a value; a Juego whose Codigo is 12
                    ' leaves id_Juego at 12.
                    Me._id_Juego = value.Codigo
                Else
                    ' For this nullable key Nothing means NULL, so detaching the Juego clears the
                    ' column rather than writing 0.
                    Me._id_Juego = Nothing
                End If

                Me.SendPropertyChanged("Juego")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before each field write so a tracking listener can snapshot the old values; skipped
    ''' when nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, Octavia_Transaccion.emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Names the changed property so bound consumers can refresh just that member; skipped when
    ''' there are no subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
