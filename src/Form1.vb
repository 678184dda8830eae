''' <summary>
''' Loads the city list into the combo box on startup, then on button click shows in the grid the
''' customer rows whose City begins with the combo's text.
''' </summary>
Public Class Form1

    Private Sub btnAcessar_Click(sender As Object, e As EventArgs) Handles btnAcessar.Click

        ' An empty combo text matches every city, because StartsWith with an empty string returns
        ' true.
        Dim clientes = From dados In ConexaoDB.GetDataTable
                       Where dados.Field(Of String)("City").StartsWith(cboCidade.Text)
                       Select dados

        dgvDados.DataSource = clientes.AsDataView.ToTable


    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim cidades = From dados In ConexaoDB.GetDataTableCidade

        With cboCidade

            .DisplayMember = "City"
            .ValueMember = "CustomerId"
            .DataSource = cidades.AsDataView.ToTable

        End With
    End Sub
End Class
