''' <summary>
''' Gives a table's containing DataSet as a RegexDataSet, converting it implicitly on return.
''' </summary>
Public Module DataTableX

    Public Function Dts(ByVal table As DataTable) As RegexDataSet
        Return table.DataSet
    End Function


End Module
