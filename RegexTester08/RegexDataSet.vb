' Keeps a sample row's RegexOptions in sync with a table of checkable rows, one per option flag.
' The table fills itself on initialization. After that, each change to a row's Checked column ORs
' together the values of all checked rows and stores the result in that row's SampleRow.
' DisableEvents and EnableEvents detach and reattach that handler.
Imports System.Text.RegularExpressions
Imports System.ObjectX

Partial Class RegexDataSet
    Partial Public Class RgxOptionDataTable
        Private Function CalculateOption() As RegexOptions
            Dim [option] As RegexOptions = RegexOptions.None

            For Each row As RgxOptionRow In Me
                ' Checked IgnoreCase (1) and Multiline (2) give 3, and no checked rows leave None.
                If row.Checked Then [option] = [option] Or row.Value
            Next

            Return [option]
        End Function

        Friend Sub RgxOptionDataTable_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
            If Not e.Column Is Me.columnChecked Then Exit Sub

            Dim parentRow = CastX(Of RgxOptionRow)(e.Row).SampleRow
            ' A missing or detached sample row has nothing to update, so the change is ignored.
            If Null(parentRow) OrElse parentRow.RowState = DataRowState.Detached Then Exit Sub

            parentRow.RgxOption = CalculateOption()
        End Sub

        Public Sub InitOptions()
            'In Values speichern
            Dim options = New List(Of RegexOptions)(CType([Enum].GetValues(GetType(RegexOptions)), RegexOptions()))
            'None unbedingt raus, daraus Fehler
            options.Remove(RegexOptions.None)
            ' Compiled is left out as well, so no row offers it.
            options.Remove(RegexOptions.Compiled)
            For Each [option] In options
                AddRgxOptionRow([option], [option].ToString, False, Nothing)
            Next
        End Sub

        Private Sub RgxOptionDataTable_Initialized(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles Me.Initialized

            InitOptions()
        End Sub
    End Class

    ''' <summary>
    ''' Für EventDisabler: koppelt RgxOptionDataTable_ColumnChanged ab bzw. an.
    ''' </summary>
    Private Sub DisableEvents()
        RemoveHandler RgxOption.ColumnChanged, AddressOf RgxOption.RgxOptionDataTable_ColumnChanged
    End Sub

    Private Sub EnableEvents()
        AddHandler RgxOption.ColumnChanged, AddressOf RgxOption.RgxOptionDataTable_ColumnChanged
    End Sub
End Class
