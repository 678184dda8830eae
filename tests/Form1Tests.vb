Public Class Form1Tests

    ' The program's own start opens Form1 as its main window and ends once it is closed.
    <Fact>
    Public Sub StartOpensForm1AndEndsWhenItCloses()
        Dim aplicacao = CType(Activator.CreateInstance(GetType(Form1).Assembly.GetType("Linq_DataTable.My.MyApplication"), True),
            Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim janela As Form = Nothing
        Dim fechar As EventHandler = Sub()
                                         If janela Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                             janela = Application.OpenForms(0)
                                             janela.Close()
                                         End If
                                     End Sub
        AddHandler Application.Idle, fechar
        aplicacao.Run({})
        RemoveHandler Application.Idle, fechar
        Assert.IsType(Of Form1)(janela)
    End Sub

    ' Once shown, the combo lists every customer's city and shows the first.
    <Fact>
    Public Sub LoadListsEveryCustomersCityAndShowsTheFirst()
        Using form As New Form1
            form.Show()
            Dim cidades = CType(form.Controls("cboCidade"), ComboBox)
            Assert.Equal({"Belo Horizonte", "Campinas", "Curitiba", "Porto Alegre", "Recife", "Rio de Janeiro",
                          "Rio de Janeiro", "Santos", "Santos", "Sao Paulo", "Sao Paulo", "Sao Paulo"},
                         From item In cidades.Items Select cidades.GetItemText(item))
            Assert.Equal("Belo Horizonte", cidades.Text)
        End Using
    End Sub

    ' Types texto into the combo and presses "Acessar DataTable", as a user does.
    Private Shared Function Acessar(texto As String) As DataTable
        Using form As New Form1
            form.Show()
            form.Controls("cboCidade").Text = texto
            CType(form.Controls("btnAcessar"), Button).PerformClick()
            Return CType(CType(form.Controls("dgvDados"), DataGridView).DataSource, DataTable)
        End Using
    End Function

    ' A prefix leaves in the grid exactly the customers whose city starts with it.
    <Fact>
    Public Sub AcessarShowsTheCustomersWhoseCityStartsWithTheText()
        Assert.Equal({"ALFA", "BETA", "GAMA", "IOTA", "TETA"},
                     From linha As DataRow In Acessar("Sa").Rows Select CStr(linha("CustomerID")))
    End Sub

    ' An empty text shows every customer; a prefix in the wrong case, or a city that is not there,
    ' shows an empty grid that keeps the table's columns, and no error.
    <Theory>
    <InlineData("", 12)>
    <InlineData("sa", 0)>
    <InlineData("Manaus", 0)>
    Public Sub AcessarIsCaseSensitiveAndAnEmptyTextShowsEveryCustomer(texto As String, clientes As Integer)
        Dim tabela = Acessar(texto)
        Assert.Equal(clientes, tabela.Rows.Count)
        Assert.Equal({"CustomerID", "CompanyName", "City"},
                     From coluna As DataColumn In tabela.Columns Select coluna.ColumnName)
    End Sub
End Class
