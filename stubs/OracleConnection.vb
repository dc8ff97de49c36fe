' Stand-in for Oracle.DataAccess.Client (Oracle Data Provider for .NET): a thin connection that
' hands every call on to MySqlConnector, so the suite's code runs against MariaDB.
Namespace Oracle.DataAccess.Client

    Public Class OracleConnection

        Private ReadOnly mcnnMySql As New MySqlConnection()

        Public Property ConnectionString() As String
            Get
                Return mcnnMySql.ConnectionString
            End Get
            Set(ByVal value As String)
                mcnnMySql.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return mcnnMySql.State
            End Get
        End Property

        Public Sub Open()
            mcnnMySql.Open()
        End Sub

        Public Sub Close()
            mcnnMySql.Close()
        End Sub

        ''' <summary>A command on this connection; values go in as @parameters.</summary>
        Public Function CreateCommand(ByVal strSQL As String, ParamArray objValues() As Object) As MySqlCommand
            Dim cmd As New MySqlCommand(strSQL, mcnnMySql)
            For intI As Integer = 0 To objValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & intI, objValues(intI))
            Next
            Return cmd
        End Function
    End Class

End Namespace
