''' <summary>
''' Zwei veränderbare Werte; eine Klasse, damit Änderungen auch in Listen ankommen.
''' </summary>
Public Class ValuePair(Of T1, T2)
    Public Value1 As T1
    Public Value2 As T2

    Public Sub New(ByVal Value1 As T1, ByVal Value2 As T2)
        Me.Value1 = Value1
        Me.Value2 = Value2
    End Sub
End Class
