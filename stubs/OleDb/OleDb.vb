' Stand-in for System.Data.OleDb over SQL Server: the members basDataAccess.vb and its callers use, handing the
' statements on to PostgreSQL through Npgsql after TSql.vb has translated their T-SQL.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' OleDbConnection.Open rebuilds the SQLOLEDB string as an Npgsql one, with port 5432 when Data
    ''' Source names none; each command translates its text through TSql, binds its parameters by
    ''' position as p1, p2, ..., renames query columns through TSql.Spell and reports errors as
    ''' OleDbException.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        Currency = 6
        VarBinary = 204
        [Date] = 7
        VarWChar = 202
    End Enum

    Public Class OleDbException
        Inherits Common.DbException
        Friend Sub New(strMessage As String, inner As Exception)
            MyBase.New(strMessage, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Npg As Npgsql.NpgsqlConnection
        Friend Tx As OleDbTransaction

        Public ReadOnly Property Database As String
            Get
                Return Npg.Database
            End Get
        End Property

        ' Provider=SQLOLEDB;Data Source=host,port;Initial Catalog=db;User ID=user;Password=pw -> the Npgsql string
        Public Sub Open()
            Try
                Dim b As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                Dim strSource() As String = Split(b("Data Source") & ",", ",")
                Dim npb As New Npgsql.NpgsqlConnectionStringBuilder With {.Host = strSource(0), .Port = If(strSource(1) = "", 5432, CInt(strSource(1))),
                    .Database = b("Initial Catalog"), .Username = b("User ID"), .Password = b("Password")}
                Npg = New Npgsql.NpgsqlConnection(npb.ConnectionString)
                Npg.Open()
            Catch ex As Exception
                ' Any failure here, e.g. a connection string without a Data Source key, surfaces
                ' as OleDbException.
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Tx = New OleDbTransaction With {.Npg = Npg.BeginTransaction(), .con = Me}
            Return Tx
        End Function
    End Class

    Public Class OleDbTransaction
        Friend Npg As Npgsql.NpgsqlTransaction
        Friend con As OleDbConnection

        Public Sub Commit()
            con.Tx = Nothing
            Npg.Commit()
        End Sub

        Public Sub Rollback()
            con.Tx = Nothing
            Npg.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ParameterName As String, OleDbType As OleDbType, Value As Object

        Public Sub New(strName As String, typ As OleDbType)
            ParameterName = strName
            OleDbType = typ
        End Sub

        Public Sub New(strName As String, typ As OleDbType, intSize As Integer, direction As ParameterDirection, blnNullable As Boolean,
                       bytPrecision As Byte, bytScale As Byte, strSourceColumn As String, version As DataRowVersion, objValue As Object)
            Me.New(strName, typ)
            Value = objValue
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(strName As String, typ As OleDbType) As OleDbParameter
            Add(New OleDbParameter(strName, typ))
            Return Me(Count - 1)
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandTimeout As Integer = 30
        Public Transaction As OleDbTransaction ' PostgreSQL runs every statement of the connection in its open transaction
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly strSQL As String, con As OleDbConnection

        Public Sub New(strCommand As String, connection As OleDbConnection)
            strSQL = strCommand
            con = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(cmd) cmd.ExecuteNonQuery())
        End Function

        ' The rows are read at once, so that the connection is free for the next command while the reader is open.
        Public Function ExecuteReader() As OleDbDataReader
            Dim ds As New DataSet
            Fill(ds, "Table")
            Return New OleDbDataReader(ds.Tables(0))
        End Function

        Friend Function Fill(ds As DataSet, strTable As String) As Integer
            If Not ds.Tables.Contains(strTable) Then ds.Tables.Add(strTable)
            Return Run(Function(cmd)
                           Dim n = New Npgsql.NpgsqlDataAdapter(cmd).Fill(ds, strTable)
                           TSql.Spell(strSQL, ds.Tables(strTable))
                           AlsDatetime(ds.Tables(strTable))
                           Return n
                       End Function)
        End Function

        ' PostgreSQL's time (T_TagesStunden.Von, Bis) comes as SQL Server's datetime did: the time on 1 January 1900.
        Private Shared Sub AlsDatetime(tbl As DataTable)
            For Each col As DataColumn In tbl.Columns.Cast(Of DataColumn).Where(Function(c) c.DataType Is GetType(TimeSpan)).ToList()
                Dim colDatum = tbl.Columns.Add(col.ColumnName & "_", GetType(DateTime))
                For Each r As DataRow In tbl.Rows
                    If Not IsDBNull(r(col)) Then r(colDatum) = #1/1/1900#.Add(r(col))
                Next
                colDatum.SetOrdinal(col.Ordinal)
                tbl.Columns.Remove(col)
                colDatum.ColumnName = col.ColumnName
                ' Null times stay DBNull; AcceptChanges marks the rows unchanged again, so the
                ' conversion does not show up as edits.
                tbl.AcceptChanges()
            Next
        End Sub

        ' A failed statement inside a transaction undoes only itself, as on SQL Server (PostgreSQL would abort the transaction).
        Private Function Run(work As Func(Of Npgsql.NpgsqlCommand, Integer)) As Integer
            Dim tx = con.Tx
            Try
                tx?.Npg.Save("tsql")
                Using cmd As New Npgsql.NpgsqlCommand(TSql.Translate(strSQL, con.Npg), con.Npg)
                    cmd.CommandTimeout = CommandTimeout
                    For i = 0 To Parameters.Count - 1
                        cmd.Parameters.AddWithValue("p" & (i + 1), If(Parameters(i).OleDbType = OleDbType.Currency, CDec(Parameters(i).Value), Parameters(i).Value))
                    Next
                    Run = work(cmd)
                End Using
                tx?.Npg.Release("tsql")
            Catch ex As Common.DbException
                tx?.Npg.Rollback("tsql")
                ' MessageText is the server's bare message, without the SQL state that Npgsql puts
                ' in front of it in Message.
                Throw New OleDbException(If(TryCast(ex, Npgsql.PostgresException)?.MessageText, ex.Message), ex)
            End Try
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly cmd As OleDbCommand

        Public Sub New(selectCommand As OleDbCommand)
            cmd = selectCommand
        End Sub

        Public Function Fill(ds As DataSet, strTable As String) As Integer
            Return cmd.Fill(ds, strTable)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly tbl As DataTable
        Private intRow As Integer = -1

        Friend Sub New(table As DataTable)
            tbl = table
        End Sub

        Public Function Read() As Boolean
            intRow += 1
            Return intRow < tbl.Rows.Count
        End Function

        Default Public ReadOnly Property Item(col As Object) As Object
            Get
                Return tbl.Rows(intRow)(col)
            End Get
        End Property

        ''' <summary>
        ''' Empty: the reader holds no connection or command to release.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class
End Namespace
