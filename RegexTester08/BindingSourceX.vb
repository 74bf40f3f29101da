Imports System.Runtime.CompilerServices

Public Module BindingSourceX

    ''' <summary>
    ''' Die DataRow hinter Current als T, Nothing ohne aktuellen Eintrag.
    ''' </summary>
    <Extension()> _
    Public Function At(Of T As DataRow)(ByVal Source As BindingSource) As T
        If Source.Current Is Nothing Then Return Nothing
        Return DirectCast(DirectCast(Source.Current, DataRowView).Row, T)
    End Function
End Module
