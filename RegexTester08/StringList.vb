Namespace Global.System.Text

    ''' <summary>
    ''' Zeilen, die ToString mit Zeilenumbrüchen verbindet.
    ''' </summary>
    Public Class StringList
        Inherits List(Of String)

        ''' <summary>
        ''' Returns the list for chaining; with no argument it adds an empty line.
        ''' </summary>
        Public Function AddLine(Optional ByVal Line As String = "") As StringList
            Add(Line)
            Return Me
        End Function

        Public Overrides Function ToString() As String
            ' No line break after the last line; an empty list gives an empty string.
            Return String.Join(Environment.NewLine, Me)
        End Function
    End Class
End Namespace
