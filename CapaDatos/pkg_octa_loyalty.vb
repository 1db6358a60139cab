' Wraps the APIFLOOR.pkg_octa_loyalty package: handing out a prize, adjusting a loyalty account
' and reading a card balance. deliver_prize prepares its command on a connection it opens and
' passes it to the helper's ExecuteProcedureNew2. Both adjust_loyalty_account forms run the
' procedure themselves with ExecuteNonQuery and close the connection in a Finally block.
' get_card_balance selects the package function from dual inside a Using block and returns the
' value as an Integer. Procedure parameters bind by position, so the order they are added must
' follow each procedure's signature.
Imports Oracle.ManagedDataAccess.Client

''' <summary>
''' Data access for APIFLOOR.pkg_octa_loyalty. Like the cashless class, it keeps SP_Name and
''' OraCommand in instance fields, so calls on one instance must not overlap.
''' </summary>
Public Class pkg_octa_loyalty
    Private sInsql As String
    ''' <summary>
    ''' get_card_balance uses it for the connection string and deliver_prize uses it to run the
    ''' command. The other procedure methods shadow it with a local helper.
    ''' </summary>
    Private cnn As New OraclePackageHelper
    Private SP_Name As String
    Private OraCommand As New OracleCommand


    ''' <summary>
    ''' Hands out a prize. The return follows the same flag rule as cashable_to_card2; the prize
    ''' history id reaches the caller through p_prize_history_id.
    ''' </summary>
    Public Function deliver_prize(p_terminal_id As Integer, p_terminal_type As Integer, p_card_number As String, p_prize_code As Integer, p_quantity As Double, ByRef p_prize_history_id As Integer) As Integer

        ' Shadows the field and only builds the connection string. The call at the end goes
        ' through Me.cnn.
        Dim cnn As New OraclePackageHelper
        Dim resp As Boolean
        SP_Name = "APIFLOOR.pkg_octa_loyalty.deliver_prize"

        Dim sConexion As String
        sConexion = cnn.sConexionString_local()

        Dim Ora As New OracleConnection(sConexion)
        Ora.Open()
        OraCommand = New OracleCommand
        OraCommand.Connection = Ora
        OraCommand.CommandText = SP_Name
        OraCommand.CommandType = CommandType.StoredProcedure


        Dim prm_1 As New OracleParameter
        prm_1.ParameterName = "p_terminal_id"
        prm_1.OracleDbType = OracleDbType.Decimal
        prm_1.Direction = ParameterDirection.Input
        prm_1.Value = p_terminal_id

        Dim prm_2 As New OracleParameter
        prm_2.ParameterName = "p_terminal_type"
        prm_2.OracleDbType = OracleDbType.Int32
        prm_2.Direction = ParameterDirection.Input
        prm_2.Value = p_terminal_type

        Dim prm_3 As New OracleParameter
        prm_3.ParameterName = "p_card_number"
        prm_3.OracleDbType = OracleDbType.Varchar2
        prm_3.Size = 100
        prm_3.Direction = ParameterDirection.Input
        prm_3.Value = p_card_number

        Dim prm_4 As New OracleParameter
        prm_4.ParameterName = "p_prize_code"
        prm_4.OracleDbType = OracleDbType.Int32
        prm_4.Direction = ParameterDirection.Input
        prm_4.Value = p_prize_code

        Dim prm_5 As New OracleParameter
        prm_5.ParameterName = "p_quantity"
        prm_5.OracleDbType = OracleDbType.Decimal
        prm_5.Direction = ParameterDirection.Input
        prm_5.Value = p_quantity

        Dim prm_6 As New OracleParameter
        prm_6.ParameterName = "p_prize_history_id"
        prm_6.OracleDbType = OracleDbType.Int64
        prm_6.Direction = ParameterDirection.Output

        ' Added in procedure order: terminal id, terminal type, card number, prize code, quantity,
        ' then the output history id.
        OraCommand.Parameters.Add(prm_1)
        OraCommand.Parameters.Add(prm_2)
        OraCommand.Parameters.Add(prm_3)
        OraCommand.Parameters.Add(prm_4)
        OraCommand.Parameters.Add(prm_5)
        OraCommand.Parameters.Add(prm_6)

        Me.cnn.ExecuteProcedureNew2(OraCommand, SP_Name, eTname.local)
        p_prize_history_id = prm_6.Value
        resp = (CBool(prm_6.Value))

        Return (CType(resp, Integer))
    End Function


    ''' <summary>
    ''' Returns the new transaction id and also copies it to p_transaction_id. Unlike deliver_prize,
    ''' it runs the command itself, so errors from the procedure are not passed through a helper.
    ''' </summary>
    Public Function adjust_loyalty_account2(
            p_terminal_id As Integer,
            p_terminal_type As Integer,
            p_card_number As String,
            p_amount As Double,
            p_comment As String,
            ByRef p_transaction_id As Integer) As Long

        Dim cnn As New OraclePackageHelper
        SP_Name = "APIFLOOR.pkg_octa_loyalty.adjust_loyalty_account"

        Dim sConexion As String
        sConexion = cnn.sConexionString_local()

        Dim Ora As New OracleConnection(sConexion)
        Ora.Open()
        OraCommand = New OracleCommand
        OraCommand.Connection = Ora
        OraCommand.CommandText = SP_Name
        OraCommand.CommandType = CommandType.StoredProcedure

        ' Six slots, indices 0 to 5. AddRange keeps index order, so index 5 is the output
        ' parameter read back after execution.
        Dim arrPrm(5) As OracleParameter

        arrPrm(0) = New OracleParameter()
        arrPrm(0).ParameterName = "p_terminal_id"
        arrPrm(0).OracleDbType = OracleDbType.Decimal
        arrPrm(0).Direction = ParameterDirection.Input
        arrPrm(0).Value = p_terminal_id

        ' The terminal type is bound as Decimal here, while deliver_prize binds it as Int32.
        ' Either way it carries the Integer value unchanged.
        arrPrm(1) = New OracleParameter()
        arrPrm(1).ParameterName = "p_terminal_type"
        arrPrm(1).OracleDbType = OracleDbType.Decimal
        arrPrm(1).Direction = ParameterDirection.Input
        arrPrm(1).Value = p_terminal_type

        arrPrm(2) = New OracleParameter()
        arrPrm(2).ParameterName = "p_card_number"
        arrPrm(2).OracleDbType = OracleDbType.Varchar2
        arrPrm(2).Size = 200
        arrPrm(2).Direction = ParameterDirection.Input
        arrPrm(2).Value = p_card_number


        arrPrm(3) = New OracleParameter()
        arrPrm(3).ParameterName = "p_amount"
        arrPrm(3).OracleDbType = OracleDbType.Decimal
        arrPrm(3).Direction = ParameterDirection.Input
        arrPrm(3).Value = p_amount

        arrPrm(4) = New OracleParameter()
        arrPrm(4).ParameterName = "p_comment"
        arrPrm(4).OracleDbType = OracleDbType.Varchar2
        arrPrm(4).Size = 100
        arrPrm(4).Direction = ParameterDirection.Input
        arrPrm(4).Value = p_comment


        arrPrm(5) = New OracleParameter()
        arrPrm(5).ParameterName = "p_transaction_id"
        arrPrm(5).OracleDbType = OracleDbType.Int64
        arrPrm(5).Direction = ParameterDirection.Output
        arrPrm(5).Value = Nothing


        OraCommand.Parameters.AddRange(arrPrm)
        ' Finally closes the connection whether or not the procedure raises an error. With no
        ' Catch, the exception reaches the caller unchanged.
        Try
            OraCommand.ExecuteNonQuery()


            ' The Int64 output passes through its string form into the Long return: an id of 1001
            ' returns 1001, and the next line also puts it in p_transaction_id. A null output
            ' becomes an empty string and throws.
            adjust_loyalty_account2 = (OraCommand.Parameters(5).Value).ToString
            ' Narrowing the Long into the Integer throws OverflowException for an id above
            ' 2,147,483,647.
            p_transaction_id = adjust_loyalty_account2
        Finally
            Ora.Close()
        End Try

    End Function

    ''' <summary>
    ''' Calls the same procedure as adjust_loyalty_account2, but binds Int64 for the terminal id and
    ''' allows a 200-character comment.
    ''' </summary>
    Public Function adjust_loyalty_account(
            p_terminal_id As Integer,
            p_terminal_type As Integer,
            p_card_number As String,
            p_amount As Double,
            p_comment As String) As Long

        Dim cnn As New OraclePackageHelper
        SP_Name = "APIFLOOR.pkg_octa_loyalty.adjust_loyalty_account"

        Dim sConexion As String
        sConexion = cnn.sConexionString_local()

        Dim Ora As New OracleConnection(sConexion)
        Ora.Open()
        OraCommand = New OracleCommand
        OraCommand.Connection = Ora
        OraCommand.CommandText = SP_Name
        OraCommand.CommandType = CommandType.StoredProcedure

        Dim prm_0 As New OracleParameter
        prm_0.ParameterName = "p_terminal_id"
        prm_0.OracleDbType = OracleDbType.Int64
        prm_0.Direction = ParameterDirection.Input
        prm_0.Value = p_terminal_id

        Dim prm_1 As New OracleParameter
        prm_1.ParameterName = "p_terminal_type"
        prm_1.OracleDbType = OracleDbType.Decimal
        prm_1.Direction = ParameterDirection.Input
        prm_1.Value = p_terminal_type

        Dim prm_2 As New OracleParameter
        prm_2.ParameterName = "p_card_number"
        prm_2.OracleDbType = OracleDbType.Varchar2
        prm_2.Size = 200
        prm_2.Direction = ParameterDirection.Input
        prm_2.Value = p_card_number

        Dim prm_3 As New OracleParameter
        prm_3.ParameterName = "p_amount"
        prm_3.OracleDbType = OracleDbType.Decimal
        prm_3.Direction = ParameterDirection.Input
        prm_3.Value = p_amount

        Dim prm_4 As New OracleParameter
        prm_4.ParameterName = "p_comment"
        prm_4.OracleDbType = OracleDbType.Varchar2
        prm_4.Size = 200
        prm_4.Direction = ParameterDirection.Input
        prm_4.Value = p_comment


        Dim prm_5 As New OracleParameter
        prm_5.ParameterName = "p_transaction_id"
        prm_5.OracleDbType = OracleDbType.Int64
        prm_5.Direction = ParameterDirection.Output

        OraCommand.Parameters.Add(prm_0)
        OraCommand.Parameters.Add(prm_1)
        OraCommand.Parameters.Add(prm_2)
        OraCommand.Parameters.Add(prm_3)
        OraCommand.Parameters.Add(prm_4)
        OraCommand.Parameters.Add(prm_5)

        Try
            OraCommand.ExecuteNonQuery()

            ' This form has no ByRef parameter, so the id reaches the caller only through the
            ' returned Long. A null output becomes an empty string that cannot convert, and the
            ' Finally block still closes the connection.
            adjust_loyalty_account = (OraCommand.Parameters(5).Value).ToString
        Finally
            Ora.Close()
        End Try

    End Function


    ''' <summary>
    ''' Reads the loyalty balance for a card with a one-row select from dual. nSaldo stays 0 when no
    ''' row comes back.
    ''' </summary>
    Public Function get_card_balance(p_card_number As String) As Integer
        Dim nSaldo As Integer
        Dim sConexion As String

        sConexion = cnn.sConexionString_local()


        Using Orac As OracleConnection = New OracleConnection(sConexion)

            If (Not Orac.State = ConnectionState.Open) Then

                Orac.Open()

            End If

            Dim cmd As OracleCommand = New OracleCommand

            sInsql = "select  APIFLOOR.pkg_octa_loyalty.get_card_balance (:p_card_number) from dual"
            ' The only placeholder, so positional binding cannot mismatch here.
            cmd.Parameters.Add(New OracleParameter("p_card_number", p_card_number))


            cmd.Connection = Orac
            cmd.CommandText = sInsql
            cmd.CommandType = CommandType.Text

            Try
                Dim row
                Dim odr As OracleDataReader
                odr = cmd.ExecuteReader()

                While (odr.Read)
                    row = odr.GetValue(0)
                    ' The string form converts into an Integer, and a tie rounds to the nearest
                    ' even whole number: a balance of 12.5 returns 12 and 13.5 returns 14. A
                    ' database null gives an empty string, which fails to convert and ends in the
                    ' rethrow below.
                    nSaldo = row.ToString()
                End While

                cmd.Dispose()
            Catch ex As Exception
                ' As in the cashless balance readers, the message keeps an "Error: " prefix, and
                ' the Using block still disposes the connection.
                Throw New Exception("Error: " + ex.Message)
            End Try

        End Using

        Return nSaldo

    End Function

End Class
