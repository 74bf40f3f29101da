Imports System.Runtime.CompilerServices

Namespace Global.System

    Public Module ObjectX

        Public Function CastX(Of T)(ByVal Value As Object) As T
            Return CType(Value, T)
        End Function

        ''' <summary>
        ''' Als Erweiterung nur für Werttypen, damit CastX(Of T)(x) in Klassen nicht an Me bindet.
        ''' </summary>
        <Extension()> _
        Public Function CastX(Of T)(ByVal Value As ValueType) As T
            Return CastX(Of T)(CObj(Value))
        End Function

        Public Function Null(ByVal Value As Object) As Boolean
            Return Value Is Nothing
        End Function
    End Module
End Namespace
