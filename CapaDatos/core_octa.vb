''' <summary>
''' Loads a card holder from the APICENTRAL card and player views into a ClienteOcta. The lookups
''' take the base join from sInsqlCliente, append a WHERE clause, and fill in the values with
''' String.Format after doubling single quotes. They run the query through the OraclePackageHelper
''' and pass the result table to Obtener_Client. The query text and result table live in instance
''' fields that each lookup overwrites.
''' </summary>
<Serializable>
Public Class ClienteOcta
    Public Property card_number As String
    Public Property middle_name As String
    Public Property last_name As String
    Public Property first_name As String
    Public Property idencard_type As String
    Public Property idencard_number As String
    Public Property card_Status As String
    Public Property punto As Double
End Class

Public Class DAO_V_Octa_cards
    Dim sInsql As String
    Dim cnn As New OraclePackageHelper
    Dim dt As New DataTable

    Private Function sinSQL_V_OCTA_CARDS() As String
        Dim sinsql = "Select "
        sinsql += "APIFLOOR.V_OCTA_CARDS.CARD_NUMBER, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.INTERNAL_NUMBER, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.PRINTED_NUMBER, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.CARD_TYPE_ID, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.CARD_TYPE, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.CARD_STATUS_ID, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.CARD_STATUS, "
        sinsql += "APIFLOOR.V_OCTA_CARDS.PLAYER_ID "
        sinsql += "FROM  "
        sinsql += "APIFLOOR.V_OCTA_CARDS "
        Return sinsql
    End Function

    ''' <summary>
    ''' Returns the join with no WHERE clause and a trailing space, so callers can append a
    ''' condition directly; it also stores the text in sInsql.
    ''' </summary>
    Public Function sInsqlCliente() As String
        sInsql = "Select c.card_number, "
        sInsql += "c.card_Status, "
        sInsql += "p.middle_name, "
        sInsql += "p.last_name, "
        sInsql += "p.first_name, "
        sInsql += "p.idencard_type, "
        sInsql += "p.idencard_number "
        sInsql += "From APICENTRAL.V_OCTA_CARDS c "
        sInsql += "inner Join APICENTRAL.V_OCTA_PLAYERS p on c.player_id = p.player_id "
        Return sInsql
    End Function

    ''' <summary>
    ''' Copies seven columns, looked up by name, into one ClienteOcta. With several rows each
    ''' overwrites the previous, so the last row wins. With no rows the strings stay Nothing.
    ''' </summary>
    Public Function Obtener_Client(ByVal p_dt As System.Data.DataTable) As ClienteOcta
        Dim c As New ClienteOcta
        Dim ldrCliente As DataRow

        For Each ldrCliente In p_dt.Rows
            c.card_number = ldrCliente("Card_Number").ToString
            c.first_name = ldrCliente("first_name").ToString
            c.middle_name = ldrCliente("middle_name").ToString
            c.last_name = ldrCliente("last_name").ToString
            c.idencard_type = ldrCliente("idencard_type").ToString
            c.idencard_number = ldrCliente("idencard_number").ToString
            c.card_Status = ldrCliente("card_Status").ToString
        Next

        Return c
    End Function

    Public Function GetClienteDocumento(p_nro_documento As String, p_tipo_doc As String) As ClienteOcta
        sInsql = sInsqlCliente()
        ' For number 12'34 and type X this clause becomes where p.idencard_number = '12''34' and
        ' p.idencard_type = 'X'.
        sInsql += "where p.idencard_number = '{0}' and p.idencard_type = '{1}' "

        ' Doubling keeps an embedded quote inside the SQL literal; braces in the inputs are not
        ' parsed, because they arrive as format arguments.
        sInsql = String.Format(sInsql, Replace(p_nro_documento, "'", "''"), Replace(p_tipo_doc, "'", "''"))

        Try
            dt = cnn.DevuelveDatos(sInsql, eTname.central)
            Dim entity As New ClienteOcta

            If dt.Rows.Count > 0 Then
                entity = Obtener_Client(dt)
            End If

            Return entity

        Catch ex As Exception
            ' Callers get a plain Exception carrying only the original message, prefixed with
            ' "Error: ".
            Throw New Exception("Error: " & ex.Message)
        End Try
    End Function


    Public Function GetClienteTarjeta(p_card_number As String) As ClienteOcta
        sInsql = sInsqlCliente()
        sInsql += "where c.card_number = '{0}'"

        sInsql = String.Format(sInsql, Replace(p_card_number, "'", "''"))

        dt = cnn.DevuelveDatos(sInsql, eTname.central)
        ' With no matching row entity stays Nothing and is returned as such, whereas
        ' GetClienteDocumento returns an empty ClienteOcta; errors here propagate unwrapped.
        Dim entity As ClienteOcta

        If dt.Rows.Count > 0 Then
            entity = Obtener_Client(dt)
        End If

        Return entity
    End Function

End Class
