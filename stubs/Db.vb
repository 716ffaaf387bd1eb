' Stand-in for the WMS server's database: SQLite through Mono.Data.Sqlite. Values always go in as
' parameters ("?" in the SQL, in order); the WHERE fragments that the screens send are run as sent.
Imports Mono.Data.Sqlite

Module Db
    Private Conn As SqliteConnection

    Public Sub Create(ByVal file As String, ByVal schema As String)
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Conn = New SqliteConnection("Data Source=" & file)
        Conn.Open()
        Exec(schema)
    End Sub

    Private Function Command(ByVal sql As String, ByVal values() As Object) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, Conn)
        For Each v As Object In values
            cmd.Parameters.Add(New SqliteParameter With {.Value = If(v, DBNull.Value)})
        Next
        Return cmd
    End Function

    ' The rows of a SELECT, as the one table of a DataSet.
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
        Dim ds As New DataSet
        Using da As New SqliteDataAdapter(Command(sql, values))
            da.Fill(ds)
        End Using
        Return ds
    End Function

    Public Function Exec(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cmd As SqliteCommand = Command(sql, values)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ' The first column of the first row, or Nothing.
    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cmd As SqliteCommand = Command(sql, values)
            Dim v As Object = cmd.ExecuteScalar()
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Using
    End Function
End Module
