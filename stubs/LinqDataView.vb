' Stand-in for System.Data.DataTableExtensions.AsDataView(EnumerableRowCollection), which Mono's
' System.Data.DataSetExtensions leaves unimplemented (it throws PlatformNotSupportedException).
' Compiled off Windows only; the view holds a copy of the source table's columns and of exactly
' the rows that the query yields, in their order.
Module LinqDataView

    <System.Runtime.CompilerServices.Extension()>
    Public Function AsDataView(Of T As DataRow)(source As EnumerableRowCollection(Of T)) As DataView
        Dim tabela = CType(GetType(EnumerableRowCollection).GetProperty("Table",
            System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(source), DataTable).Clone()
        For Each linha In source
            tabela.ImportRow(linha)
        Next
        Return tabela.DefaultView
    End Function
End Module
