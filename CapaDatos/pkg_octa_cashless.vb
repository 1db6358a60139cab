' Wraps four calls into the APIFLOOR.PKG_OCTA_CASHLESS database package. The two balance readers
' select a package function from dual on their own connection and return its one value as a
' Double, or 0 when no row comes back. The two transfer methods call the cashable_to_card
' procedure with six parameters, hand the command to OraclePackageHelper for execution, and then
' read the output transaction id back from the last parameter. sInsql, SP_Name and OraCommand are
' instance fields that each call overwrites, so one instance can serve only one call at a time.
Imports Oracle.ManagedDataAccess.Client

Public Class pkg_octa_cashless
    Private sInsql As String
    ''' <summary>
    ''' Supplies the connection string to the balance readers and runs the command in both transfer
    ''' methods.
    ''' </summary>
    Private cnn As New OraclePackageHelper
    Private SP_Name As String
    Private OraCommand As New OracleCommand


    ''' <summary>
    ''' Selects the package function from dual, which yields one row, so the read loop runs once. If
    ''' no row came back, nSaldo would keep its default of 0.
    ''' </summary>
    Public Function get_cashable_balance(p_card_number As String, p_terminal_id As Integer, p_terminal_type As Integer) As Double
        Dim nSaldo As Double
        Dim sConexion As String

        sConexion = cnn.sConexionString_local()


        Using Orac As OracleConnection = New OracleConnection(sConexion)

            ' A connection made on the line above is always closed, so this test always opens it.
            ' The Using block closes and disposes it on every exit path, including the rethrow
            ' below.
            If (Not Orac.State = ConnectionState.Open) Then

                Orac.Open()

            End If

            Dim cmd As OracleCommand = New OracleCommand




            sInsql = "select  APIFLOOR.PKG_OCTA_CASHLESS.get_cashable_balance (:p_card_number, :p_terminal_id, :p_terminal_type) from dual"
            ' BindByName is left at its default, so the placeholders bind by position. The three
            ' Add calls must therefore keep the order :p_card_number, :p_terminal_id,
            ' :p_terminal_type.
            cmd.Parameters.Add(New OracleParameter("p_card_number", p_card_number))
            cmd.Parameters.Add(New OracleParameter("p_terminal_id", p_terminal_id))
            cmd.Parameters.Add(New OracleParameter("p_terminal_type", p_terminal_type))

            cmd.Connection = Orac
            cmd.CommandText = sInsql
            cmd.CommandType = CommandType.Text

            Try
                Dim row
                Dim odr As OracleDataReader
                odr = cmd.ExecuteReader()

                While (odr.Read)
                    row = odr.GetValue(0)
                    ' The value passes through its string form into a Double, so a fractional
                    ' balance keeps its cents. A database null cannot convert and ends in the
                    ' exception below.
                    nSaldo = row.ToString()
                End While
            Catch ex As Exception
                ' Callers get a plain Exception that keeps the original message with an "Error: "
                ' prefix. The original exception is not attached as the inner exception.
                Throw New Exception("Error: " + ex.Message)
            End Try

        End Using

        Return nSaldo

    End Function

    ''' <summary>
    ''' This has the same query shape as get_cashable_balance, against the promotional balance
    ''' function, and the same conversion and empty-result rules apply.
    ''' </summary>
    Public Function get_promotional_balance(p_card_number As String, p_terminal_id As Integer, p_terminal_type As Integer) As Double
        Dim nSaldo As Double
        Dim sConexion As String

        sConexion = cnn.sConexionString_local()


        Using Orac As OracleConnection = New OracleConnection(sConexion)

            If (Not Orac.State = ConnectionState.Open) Then

                Orac.Open()

            End If

            Dim cmd As OracleCommand = New OracleCommand

            sInsql = "select  APIFLOOR.PKG_OCTA_CASHLESS.get_promotional_balance (:p_card_number, :p_terminal_id, :p_terminal_type) from dual"
            cmd.Parameters.Add(New OracleParameter("p_card_number", p_card_number))
            cmd.Parameters.Add(New OracleParameter("p_terminal_id", p_terminal_id))
            cmd.Parameters.Add(New OracleParameter("p_terminal_type", p_terminal_type))

            cmd.Connection = Orac
            cmd.CommandText = sInsql
            cmd.CommandType = CommandType.Text

            Try
                Dim row
                Dim odr As OracleDataReader
                odr = cmd.ExecuteReader()

                While (odr.Read)
                    row = odr.GetValue(0)
                    nSaldo = row.ToString()
                End While
            Catch ex As Exception
                Throw New Exception("Error: " + ex.Message)
            End Try

        End Using

        Return nSaldo

    End Function

    ''' <summary>
    ''' Opens its own connection, builds the six procedure parameters on OraCommand, and passes the
    ''' prepared command to the field helper's ExecuteProcedureNew2.
    ''' </summary>
    Public Function cashable_to_card2(p_terminal_id As Integer, p_terminal_type As Integer, p_currency_code As Integer, p_amount As Double, p_card_number As String, ByRef p_transaction_id As Integer) As Integer

        ' This local helper only builds the connection string. The call at the end runs through
        ' the class field Me.cnn.
        Dim cnn As New OraclePackageHelper
        Dim resp As Boolean
        SP_Name = "APIFLOOR.PKG_OCTA_CASHLESS.cashable_to_card"

        Dim sConexion As String
        sConexion = cnn.sConexionString_local()
        Dim Ora As New OracleConnection(sConexion)
        Ora.Open()
        OraCommand = New OracleCommand
        OraCommand.Connection = Ora
        OraCommand.CommandText = SP_Name
        ' Procedure parameters also bind by position here, so the Add order below must match the
        ' procedure's signature: terminal id, terminal type, currency, amount, card number,
        ' transaction id.
        OraCommand.CommandType = CommandType.StoredProcedure

        Dim prm_4 As New OracleParameter
        prm_4.ParameterName = "p_terminal_id"
        prm_4.OracleDbType = OracleDbType.Decimal
        prm_4.Direction = ParameterDirection.Input
        prm_4.Value = p_terminal_id

        Dim prm_5 As New OracleParameter
        prm_5.ParameterName = "p_terminal_type"
        prm_5.OracleDbType = OracleDbType.Int32
        prm_5.Direction = ParameterDirection.Input
        prm_5.Value = p_terminal_type

        Dim prm_6 As New OracleParameter
        prm_6.ParameterName = "p_currency_code"
        prm_6.OracleDbType = OracleDbType.Int32
        prm_6.Direction = ParameterDirection.Input
        prm_6.Value = p_currency_code

        Dim prm_7 As New OracleParameter
        prm_7.ParameterName = "p_amount"
        prm_7.OracleDbType = OracleDbType.Decimal
        prm_7.Direction = ParameterDirection.Input
        prm_7.Value = p_amount

        Dim prm_8 As New OracleParameter
        prm_8.ParameterName = "p_card_number"
        prm_8.OracleDbType = OracleDbType.Varchar2
        prm_8.Size = 100
        prm_8.Direction = ParameterDirection.Input
        prm_8.Value = p_card_number

        Dim prm_9 As New OracleParameter
        prm_9.ParameterName = "p_transaction_id"
        prm_9.OracleDbType = OracleDbType.Decimal
        prm_9.Direction = ParameterDirection.Output

        OraCommand.Parameters.Add(prm_4)
        OraCommand.Parameters.Add(prm_5)
        OraCommand.Parameters.Add(prm_6)
        OraCommand.Parameters.Add(prm_7)
        OraCommand.Parameters.Add(prm_8)
        OraCommand.Parameters.Add(prm_9)

        Me.cnn.ExecuteProcedureNew2(OraCommand, SP_Name, eTname.local)
        ' The id reaches the caller through p_transaction_id. The return is a flag: any nonzero
        ' id gives True, which Visual Basic converts to -1, and zero gives 0.
        p_transaction_id = prm_9.Value
        resp = (CBool(prm_9.Value))

        Return (CType(resp, Integer))
    End Function


    ''' <summary>
    ''' Calls the same procedure as cashable_to_card2, but passes the parameters as an array to
    ''' ExecuteProcedureNew, and OraCommand gets no connection here. The id comes back both as the
    ''' return value and through p_transaction_id.
    ''' </summary>
    Public Function cashable_to_card(p_terminal_id As Integer, p_terminal_type As Integer, p_currency_code As Integer, p_amount As Double, p_card_number As String, ByRef p_transaction_id As Integer) As Long


        OraCommand = New OracleCommand
        SP_Name = "APIFLOOR.PKG_OCTA_CASHLESS.cashable_to_card"

        ' An upper bound of 5 gives six slots, indices 0 to 5, one for each procedure parameter;
        ' the output id is at index 5.
        Dim arrPrm(5) As OracleParameter
        arrPrm(0) = New OracleParameter()
        arrPrm(0).ParameterName = "p_terminal_id"
        arrPrm(0).OracleDbType = OracleDbType.Decimal
        arrPrm(0).Direction = ParameterDirection.Input
        arrPrm(0).Value = p_terminal_id

        arrPrm(1) = New OracleParameter()
        arrPrm(1).ParameterName = "p_terminal_type"
        arrPrm(1).OracleDbType = OracleDbType.Int32
        arrPrm(1).Direction = ParameterDirection.Input
        arrPrm(1).Value = p_terminal_type

        arrPrm(2) = New OracleParameter()
        arrPrm(2).ParameterName = "p_currency_code"
        arrPrm(2).OracleDbType = OracleDbType.Int32
        arrPrm(2).Direction = ParameterDirection.Input
        arrPrm(2).Value = p_currency_code


        arrPrm(3) = New OracleParameter()
        arrPrm(3).ParameterName = "p_amount"
        arrPrm(3).OracleDbType = OracleDbType.Decimal
        arrPrm(3).Direction = ParameterDirection.Input
        arrPrm(3).Value = p_amount

        arrPrm(4) = New OracleParameter()
        arrPrm(4).ParameterName = "p_card_number"
        arrPrm(4).OracleDbType = OracleDbType.Varchar2
        arrPrm(4).Size = 100
        arrPrm(4).Direction = ParameterDirection.Input
        arrPrm(4).Value = p_card_number


        arrPrm(5) = New OracleParameter()
        arrPrm(5).ParameterName = "p_transaction_id"
        arrPrm(5).OracleDbType = OracleDbType.Int64
        arrPrm(5).Direction = ParameterDirection.Output

        cnn.ExecuteProcedureNew(OraCommand, SP_Name, arrPrm, eTname.local)

        ' The value is read from index 5 of OraCommand, so this works only once arrPrm is in that
        ' command's collection in order. It then passes through its string form into a Long: an
        ' output of 42 returns 42, while a database null becomes an empty string that cannot
        ' convert and throws.
        cashable_to_card = (OraCommand.Parameters(5).Value).ToString
        ' The Long is narrowed into the ByRef Integer, so an id above 2,147,483,647 throws
        ' OverflowException here even though the return type could hold it.
        p_transaction_id = cashable_to_card

    End Function

End Class
