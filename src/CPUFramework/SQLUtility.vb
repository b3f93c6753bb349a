Imports MySqlConnector

Namespace CPUFramework
''' <summary>
''' Data access for the whole program, on the connection made at login.
''' </summary>
Public Module SQLUtility
    Private mConnectionString As String = ""

    ''' <summary>
    ''' Opens a connection with these values and keeps them for every later data call. A refused
    ''' connection throws the server's MySqlException and keeps the previous connection.
    ''' </summary>
    Public Sub Connect(ByVal ServerName As String, ByVal Database As String, ByVal UserName As String, ByVal Password As String)
        Dim builder As New MySqlConnectionStringBuilder With {.Server = ServerName, .Database = Database, .UserID = UserName, .Password = Password}
        Using conn As New MySqlConnection(builder.ConnectionString)
            conn.Open()
        End Using
        mConnectionString = builder.ConnectionString
    End Sub

    Public Function GetDataTable(ByVal SQL As String, ByVal ParamArray Params() As MySqlParameter) As DataTable
        Dim dt As New DataTable
        Using conn As New MySqlConnection(mConnectionString), cmd As New MySqlCommand(SQL, conn), da As New MySqlDataAdapter(cmd)
            cmd.Parameters.AddRange(Params)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows and gives the id that an insert made.
    ''' </summary>
    Public Function Execute(ByVal SQL As String, ByVal ParamArray Params() As MySqlParameter) As Long
        Using conn As New MySqlConnection(mConnectionString), cmd As New MySqlCommand(SQL, conn)
            cmd.Parameters.AddRange(Params)
            conn.Open()
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function
End Module
End Namespace
