''' <summary>
''' Exception, deren Message aus beliebig vielen Teilen besteht; "\n" wird zum Zeilenumbruch.
''' </summary>
Public Class LongMsgException
    Inherits Exception

    Public Sub New(ByVal ParamArray Parts() As Object)
        MyBase.New(modMessageBox.JoinLines(Parts))
    End Sub
End Class
