''' <summary>
''' Runs fixed queries against the local PostgreSQL customers table and returns each result as a new
''' DataTable, with both public functions going through one helper that creates and disposes its own
''' adapter.
''' </summary>
Module ConexaoDB

    ' The database and login that setup.sh creates on this machine.
    Private Const StringConexao As String = "Host=localhost;Database=linq_datatable;Username=linq_datatable;Password=linq_datatable"

    Public Function GetDataTable() As DataTable
        Return Consultar("SELECT * FROM customers ORDER BY ""CustomerID""")
    End Function

    Public Function GetDataTableCidade() As DataTable
        ' Ties on City are ordered by CustomerID, so rows in the same city keep a stable order.
        Return Consultar("SELECT ""CustomerID"" AS ""CustomerId"", ""City"" FROM customers ORDER BY ""City"", ""CustomerID""")
    End Function

    Private Function Consultar(sql As String) As DataTable
        Dim tabela As New DataTable
        ' Fill opens and closes the connection itself, so no explicit Open is needed.
        Using adaptador As New Npgsql.NpgsqlDataAdapter(sql, StringConexao)
            adaptador.Fill(tabela)
        End Using
        Return tabela
    End Function
End Module
