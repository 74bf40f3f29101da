''' <summary>
''' Die Spalten des Kopf-Grids als TreelistviewColumns.
''' </summary>
Public Class TLVColumnCollection

    Private ReadOnly _HeaderGrid As DataGridView

    Public Sub New(ByVal HeaderGrid As DataGridView)
        _HeaderGrid = HeaderGrid
    End Sub

    Public Function Add(ByVal Column As TreelistviewColumn) As Integer
        Return _HeaderGrid.Columns.Add(Column)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return _HeaderGrid.Columns.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As TreelistviewColumn
        Get
            Return DirectCast(_HeaderGrid.Columns(Index), TreelistviewColumn)
        End Get
    End Property

    ''' <summary>
    ''' Die Spaltenbreiten in Pixeln, in Spaltenreihenfolge.
    ''' </summary>
    Public ReadOnly Property Widths() As Integer()
        Get
            Dim result(Count - 1) As Integer
            For i As Integer = 0 To Count - 1
                result(i) = Item(i).Width
            Next
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Die letzte Spalte füllt den Rest des Kopfes, die anderen behalten ihre Breite.
    ''' </summary>
    Public Sub LastAutoFill()
        For i As Integer = 0 To Count - 2
            Item(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Next
        Item(Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
End Class
