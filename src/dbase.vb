Imports System.Data.Odbc


Public Class dbase
    ''' <summary>
    ''' Returns the customer columns of deals. The condition text is appended verbatim after the
    ''' table name, so it must begin with a clause such as a where or order by; the empty default
    ''' reads every row. When no rows come back, the result is Nothing rather than an empty table,
    ''' so callers must test for it.
    ''' </summary>
    Public Shared Function customer_info(Optional ByVal condition As String = "") As DataTable

        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim DBDA As New OdbcDataAdapter
        Dim DBDS As New DataSet
        Dim tab As DataTable

        ' Each method builds its own connection to transactions.db by relative file name through
        ' the ODBC SQLite3 driver, and no connection is shared between calls.
        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        DBComm.CommandText = "select nameoncard ,business,address,city,state,zip,country,phone,email from deals " & condition
        If DBConn.State = ConnectionState.Closed Then DBConn.Open()
        DBDA.SelectCommand = DBComm

        Try
            ' Fill returns the number of rows it loaded. The Finally block closes the connection
            ' whether Fill succeeds or throws.
            If DBDA.Fill(DBDS) > 0 Then
                tab = DBDS.Tables(0)
            Else
                tab = Nothing
            End If
        Finally
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
        End Try
        Return tab
    End Function
    ''' <summary>
    ''' Counts the rows in deals by loading all of them; the count is the value Fill returns, so
    ''' zero means the table is empty.
    ''' </summary>
    Public Shared Function records() As Integer
        Dim rs As Integer
        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim DBDA As New OdbcDataAdapter
        Dim DBDS As New DataSet

        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        DBComm.CommandText = "select * from deals "
        If DBConn.State = ConnectionState.Closed Then DBConn.Open()
        DBDA.SelectCommand = DBComm
        rs = DBDA.Fill(DBDS)
        Return rs
    End Function
    ''' <summary>
    ''' Follows the same pattern as customer_info but reads the card and payment columns; the
    ''' condition follows the same rules, and no match again yields Nothing.
    ''' </summary>
    Public Shared Function transactions_info(Optional ByVal condition As String = "") As DataTable

        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim DBDA As New OdbcDataAdapter
        Dim DBDS As New DataSet
        Dim tab As DataTable

        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        DBComm.CommandText = "select trxn,lastfour,exp,vvc,amount,status,message,paidon from deals " & condition
        If DBConn.State = ConnectionState.Closed Then DBConn.Open()
        DBDA.SelectCommand = DBComm

        Try
            If DBDA.Fill(DBDS) > 0 Then
                tab = DBDS.Tables(0)
            Else
                tab = Nothing
            End If
        Finally
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
        End Try
        Return tab
    End Function
    ''' <summary>
    ''' Inserts one deals row and returns the number of rows written. That is 1 on success, or 0
    ''' when the insert throws, after the error message has been shown in a box.
    ''' </summary>
    Public Shared Function get_transaction(ByVal trx As String, ByVal ccno As String, ByVal expd As String, ByVal secure As String, ByVal cardname As String, ByVal bus As String, ByVal add As String, ByVal c As String, ByVal s As String, ByVal z As String, ByVal country As String, ByVal ph As String, ByVal em As String, ByVal status As String, ByVal message As String, ByVal amo As Decimal, ByVal ddate As String) As Integer
        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim result As Integer

        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        If DBConn.State = ConnectionState.Closed Then DBConn.Open()
        ' ODBC binds ? placeholders by position, not by name, so the parameters below must be
        ' added in exactly the column order listed here. Swapping two of those lines would store
        ' values in the wrong columns.
        DBComm.CommandText = "insert into deals(trxn,lastfour,exp,vvc,nameoncard,business,address,city,state,zip,country,phone,email,status,message,amount,paidon)VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' If(x, "") turns a Nothing argument into an empty string, so every text column receives a
        ' value.
        DBComm.Parameters.AddWithValue("?", If(trx, ""))
        DBComm.Parameters.AddWithValue("?", If(ccno, ""))
        DBComm.Parameters.AddWithValue("?", If(expd, ""))
        DBComm.Parameters.AddWithValue("?", "")
        DBComm.Parameters.AddWithValue("?", If(cardname, ""))
        DBComm.Parameters.AddWithValue("?", If(bus, ""))
        DBComm.Parameters.AddWithValue("?", If(add, ""))
        DBComm.Parameters.AddWithValue("?", If(c, ""))
        DBComm.Parameters.AddWithValue("?", If(s, ""))
        DBComm.Parameters.AddWithValue("?", If(z, ""))
        DBComm.Parameters.AddWithValue("?", If(country, ""))
        DBComm.Parameters.AddWithValue("?", If(ph, ""))
        DBComm.Parameters.AddWithValue("?", If(em, ""))
        DBComm.Parameters.AddWithValue("?", If(status, ""))
        DBComm.Parameters.AddWithValue("?", If(message, ""))
        ' amount is bound as an ODBC Double, so the Decimal argument is converted to Double on
        ' assignment.
        DBComm.Parameters.Add("?", OdbcType.Double).Value = amo
        DBComm.Parameters.AddWithValue("?", If(ddate, ""))

        Try
            result = DBComm.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message)
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            result = 0
        End Try
        If DBConn.State = ConnectionState.Open Then DBConn.Close()
        Return result
    End Function
    ''' <summary>
    ''' Looks up a transaction by trxn and returns its status as text. If several rows match, the
    ''' first row is used; if none matches, the result is Nothing. For example, a row whose status
    ''' is approved returns "approved".
    ''' </summary>
    Public Shared Function transation_status(ByVal tr As String) As String
        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim DBDA As New OdbcDataAdapter
        Dim DBDS As New DataSet
        Dim row As DataRow
        Dim status As String = Nothing

        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        DBComm.CommandText = "select * from deals where trxn=?"
        DBComm.Parameters.AddWithValue("?", If(tr, ""))
        DBDA.SelectCommand = DBComm
        ' The connection is not opened here; Fill opens a closed connection itself and closes it
        ' again afterwards.
        If DBDA.Fill(DBDS) > 0 Then
            row = DBDS.Tables(0).Rows(0)
            status = row("status").ToString
        Else
            row = Nothing
            status = Nothing
        End If

        Return status

    End Function
    ''' <summary>
    ''' Sets the status of every row whose trxn equals trns to pr and returns how many rows changed;
    ''' 0 means either no row matched or the update failed.
    ''' </summary>
    Public Shared Function set_transaction(ByVal trns As String, ByVal pr As String) As Integer
        Dim DBConn As New OdbcConnection
        Dim DBComm As New OdbcCommand
        Dim result As Integer

        DBConn.ConnectionString = "Driver=SQLite3;Database=transactions.db;"
        DBComm.Connection = DBConn
        If DBConn.State = ConnectionState.Closed Then DBConn.Open()
        DBComm.CommandText = "UPDATE deals SET status=? WHERE trxn=?"
        ' Order matters here: status is bound first and trxn second, matching the order of the ?
        ' marks in the statement.
        DBComm.Parameters.AddWithValue("?", If(pr, ""))
        DBComm.Parameters.AddWithValue("?", If(trns, ""))
        Try
            result = DBComm.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message)
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            result = 0
        End Try
        If DBConn.State = ConnectionState.Open Then DBConn.Close()
        Return result

    End Function
End Class
