' Calls stored procedures in the APIFLOOR Oracle packages through ODP.NET. One procedure updates a
' player from a Player object; the others move an amount onto a card, commit a transaction by id,
' or run a fixed-value test. Each method opens its own OracleConnection from the helper's local
' connection string and disposes it with Using. Failures during execution are rethrown as a plain
' Exception whose message starts with "Error: ". Prueba shows the order the cashless calls take:
' cashable_to_card yields a transaction id that is then passed to rollback_transaction, and
' commit_transaction takes the same kind of id.
Imports Oracle.ManagedDataAccess.Client
''' <summary>
''' Each property feeds the edit_player parameter of the same name.
''' </summary>
Public Class Player
    Public Property p_player_id As Integer
    Public Property p_first_name As String
    Public Property p_last_name As String
    Public Property p_birthday As Date
    Public Property p_middle_name As String
    Public Property p_prefix As String
    Public Property p_sex_id As Integer
    Public Property p_marital_status_id As Integer
    Public Property p_nationality As String
    Public Property p_idencard_type As String
    Public Property p_idencard_number As String
    Public Property p_tax_id As String
    Public Property p_phone As String
    Public Property p_e_mail As String
    Public Property p_country As String
    Public Property p_state As String
    Public Property p_city As String
    Public Property p_street As String
    Public Property p_house As String
    Public Property p_building As String
    Public Property p_flat As String
    Public Property p_postal_code As String
End Class
Public Class pkg_octa_reception
    Dim sInsql As String
    Dim cnn As New OraclePackageHelper


    '-----------------------------------------------------------------------

    Public Function Edit_player(p_player As Player) As Boolean
        ' Becomes True only after ExecuteNonQuery succeeds; any failure throws instead, so callers
        ' see either True or an exception.
        Dim return_value As Boolean = False
        'De aqui iria la redireccion a un DAO
        Dim sConn As String
        sConn = cnn.sConexionString_local()
        '---
        Using bd As New OracleConnection(sConn)
            If bd.State <> ConnectionState.Open Then bd.Open()

            Dim cmd2 As New OracleCommand

            Try

                With cmd2
                    .Connection = bd
                    ' BindByName is left at its ODP.NET default of False, so parameters bind by
                    ' position here and in the methods below. The order of these 22 Add calls must
                    ' therefore match the procedure's parameter list; the names are used only to
                    ' read values back.
                    .CommandText = "APIFLOOR.PKG_OCTA_RECEPTION.edit_player"
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("p_player_id", OracleDbType.Int64).Value = p_player.p_player_id
                    .Parameters.Add("p_first_name", OracleDbType.Varchar2).Value = p_player.p_first_name
                    .Parameters.Add("p_last_name", OracleDbType.Varchar2).Value = p_player.p_last_name
                    .Parameters.Add("p_birthday", OracleDbType.Date).Value = p_player.p_birthday
                    .Parameters.Add("p_middle_name", OracleDbType.Varchar2).Value = p_player.p_middle_name
                    .Parameters.Add("p_prefix", OracleDbType.Varchar2).Value = p_player.p_prefix
                    .Parameters.Add("p_sex_id", OracleDbType.Int16).Value = p_player.p_sex_id
                    .Parameters.Add("p_marital_status_id", OracleDbType.Int16).Value = p_player.p_marital_status_id
                    .Parameters.Add("p_nationality", OracleDbType.Varchar2).Value = p_player.p_nationality
                    .Parameters.Add("p_idencard_type", OracleDbType.Varchar2).Value = p_player.p_idencard_type
                    .Parameters.Add("p_idencard_number", OracleDbType.Varchar2).Value = p_player.p_idencard_number
                    .Parameters.Add("p_tax_id", OracleDbType.Varchar2).Value = p_player.p_tax_id
                    .Parameters.Add("p_phone", OracleDbType.Varchar2).Value = p_player.p_phone
                    .Parameters.Add("p_e_mail", OracleDbType.Varchar2).Value = p_player.p_e_mail
                    .Parameters.Add("p_country", OracleDbType.Varchar2).Value = p_player.p_country
                    .Parameters.Add("p_state", OracleDbType.Varchar2).Value = p_player.p_state
                    .Parameters.Add("p_city", OracleDbType.Varchar2).Value = p_player.p_city
                    .Parameters.Add("p_street", OracleDbType.Varchar2).Value = p_player.p_street
                    .Parameters.Add("p_house", OracleDbType.Varchar2).Value = p_player.p_house
                    .Parameters.Add("p_building", OracleDbType.Varchar2).Value = p_player.p_building
                    .Parameters.Add("p_flat", OracleDbType.Varchar2).Value = p_player.p_flat
                    .Parameters.Add("p_postal_code", OracleDbType.Varchar2).Value = p_player.p_postal_code
                    .ExecuteNonQuery()
                End With
                return_value = True

            Catch ex As Exception
                Throw New Exception("Error: " & ex.Message)
            End Try
        End Using

        '---

        Return return_value

    End Function

    ''' <summary>
    ''' Moves p_amount onto the card and returns the id that the procedure writes to its output
    ''' parameter. That id is read as text and converted to Integer, so an output of 1045 becomes
    ''' "1045" and then 1045.
    ''' </summary>
    Public Function cashable_to_card(p_terminal_id As Integer, p_terminal_type As Integer, p_currency_code As Double, p_amount As Double, p_card_number As String) As Integer

        Dim return_value As Integer = 0
        'De aqui iria la redireccion a un DAO
        Dim sConn As String
        sConn = cnn.sConexionString_local()
        '---
        Using bd As New OracleConnection(sConn)
            If bd.State <> ConnectionState.Open Then bd.Open()

            Dim cmd2 As New OracleCommand

            sInsql = "APIFLOOR.PKG_OCTA_CASHLESS.cashable_to_card"

            With cmd2
                .Connection = bd
                .CommandText = sInsql
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("p_terminal_id", OracleDbType.Int32).Value = p_terminal_id
                .Parameters.Add("p_terminal_type", OracleDbType.Int16).Value = p_terminal_type
                ' The Double currency code is bound as Int16 and is converted to a 16-bit integer
                ' on execution.
                .Parameters.Add("p_currency_code", OracleDbType.Int16).Value = p_currency_code
                .Parameters.Add("p_amount", OracleDbType.Decimal).Value = p_amount
                .Parameters.Add("p_card_number", OracleDbType.Varchar2).Value = p_card_number
                ' Output-only parameter with no input value; it is read back by name once the
                ' procedure has run.
                .Parameters.Add("p_transaction_id", OracleDbType.Int32).Direction = ParameterDirection.Output
            End With

            ' Only execution sits inside Try, so errors from opening the connection or building
            ' parameters reach the caller unwrapped.
            Try

                With cmd2
                    .ExecuteNonQuery()
                    return_value = .Parameters.Item("p_transaction_id").Value.ToString()
                End With

            Catch ex As Exception
                Throw New Exception("Error: " & ex.Message)
            End Try
        End Using

        '---

        Return return_value

    End Function

    ''' <summary>
    ''' Commits the transaction with the given id. All three values are bound as Varchar2, so the
    ''' numbers go out as text, for example terminal 7 is sent as "7". Nothing is returned to the
    ''' caller.
    ''' </summary>
    Public Sub commit_transaction(p_terminal_id As Integer, p_terminal_type As Integer, idTransaction As Double)

        Dim sConn As String
        sConn = cnn.sConexionString_local()

        Using bd As New OracleConnection(sConn)
            If bd.State <> ConnectionState.Open Then bd.Open()

            Dim cmd2 As New OracleCommand

            sInsql = "APIFLOOR.PKG_OCTA_CASHLESS.commit_transaction"

            With cmd2
                .Connection = bd
                .CommandText = sInsql
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("p_terminal_id", OracleDbType.Varchar2).Value = p_terminal_id
                .Parameters.Add("p_terminal_type", OracleDbType.Varchar2).Value = p_terminal_type
                .Parameters.Add("p_transaction_id", OracleDbType.Varchar2).Value = idTransaction

                Try
                    .ExecuteNonQuery()
                    idTransaction = .Parameters.Item("p_transaction_id").Value.ToString()

                Catch ex As Exception
                    Throw New Exception("Error: " & ex.Message)
                End Try
            End With
        End Using

    End Sub

    'Ejecucion de metodos con terminal_id y terminal_type fijos
    Public Sub Prueba()

        Dim sConn As String
        sConn = cnn.sConexionString_local()

        Using bd As New OracleConnection(sConn)
            If bd.State <> ConnectionState.Open Then bd.Open()

            Dim cmd2 As New OracleCommand

            Try

                With cmd2
                    .Connection = bd
                    .CommandText = "APIFLOOR.PKG_OCTA_CASHLESS.cashable_to_card"
                    .CommandType = CommandType.StoredProcedure
                    ' Add(name, value) lets ODP.NET infer each type from the literal 1, so even
                    ' the card number goes out as the number 1 rather than text.
                    .Parameters.Add("p_terminal_id", 1)
                    .Parameters.Add("p_terminal_type", 1)
                    .Parameters.Add("p_currency_code", 1)
                    .Parameters.Add("p_amount", 1)
                    .Parameters.Add("p_card_number", 1)
                    .Parameters.Add("p_transaction_id", 1).Direction = ParameterDirection.Output
                    .ExecuteNonQuery()
                    ' The id is converted from text to Double and then becomes the input of
                    ' rollback_transaction on the same open connection.
                    Dim v_transaction_id As Double = .Parameters("p_transaction_id").Value.ToString()

                    ' A fresh command gives the rollback its own parameter list; reusing cmd2
                    ' would carry over the six cashable_to_card parameters.
                    cmd2 = New OracleCommand
                    With cmd2
                        .Connection = bd
                        .CommandText = "APIFLOOR.PKG_OCTA_CASHLESS.rollback_transaction"
                        .CommandType = CommandType.StoredProcedure
                        .Parameters.Add("p_terminal_id", 1)
                        .Parameters.Add("p_terminal_type", 1)
                        .Parameters.Add("p_transaction_id", v_transaction_id)
                        .ExecuteNonQuery()
                    End With

                End With

            Catch ex As Exception
                Throw New Exception("Error: " & ex.Message)
            End Try
        End Using

    End Sub

End Class
