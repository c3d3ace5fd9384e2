' STAND-IN for System.Data.OleDb with the Microsoft.Jet.OLEDB.4.0 provider, which exists only on
' Windows (Mono's OleDb throws NotImplementedException). It is compiled into RecdCump and
' rcUpdateBD2 when they are not built on Windows, and holds only the members that they call. The
' work is handed on to Mono.Data.Sqlite: the file that "Data Source=" names is an SQLite database.
' As with Jet, a missing file or one that is not a database throws on Fill, and Update writes the
' changes back through the commands of the command builder. The other keys of the connection
' string, such as the database password, are ignored.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Public Property ConnectionString As String

        ''' <summary>
        ''' A new closed SQLite connection to the file of ConnectionString. The paths that the
        ''' programs build are joined with "\", which is turned into this platform's separator.
        ''' </summary>
        Friend Function ConexionSqlite() As Global.Mono.Data.Sqlite.SqliteConnection
            Dim Cadena As New Common.DbConnectionStringBuilder
            Cadena.ConnectionString = ConnectionString
            Dim Sqlite As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder
            Sqlite.DataSource = CStr(Cadena("Data Source")).Replace("\", IO.Path.DirectorySeparatorChar)
            Sqlite.FailIfMissing = True
            Return New Global.Mono.Data.Sqlite.SqliteConnection(Sqlite.ConnectionString)
        End Function

    End Class

    Public Class OleDbCommand

        Friend Consulta As String
        Friend Conexion As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Consulta = cmdText
            Conexion = connection
        End Sub

    End Class

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        ''' <summary>
        ''' Set by OleDbCommandBuilder: Update then builds its commands from SelectCommand.
        ''' </summary>
        Friend ConConstructor As Boolean

        ''' <summary>
        ''' Built on every call, so the connection string in force at that moment is the one used.
        ''' The adapter opens and closes the connection itself.
        ''' </summary>
        Private Function AdaptadorSqlite() As Global.Mono.Data.Sqlite.SqliteDataAdapter
            Dim Adaptador As New Global.Mono.Data.Sqlite.SqliteDataAdapter(SelectCommand.Consulta, SelectCommand.Conexion.ConexionSqlite())
            If ConConstructor Then
                Dim Constructor As New Global.Mono.Data.Sqlite.SqliteCommandBuilder(Adaptador)
            End If
            Return Adaptador
        End Function

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return AdaptadorSqlite().Fill(dataSet)
        End Function

        Public Function Update(ByVal dataSet As DataSet) As Integer
            Return AdaptadorSqlite().Update(dataSet)
        End Function

    End Class

    Public Class OleDbCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            adapter.ConConstructor = True
        End Sub

    End Class

End Namespace
