''' <summary>
''' Spalte des Kopf-Grids; die Zelle ist nur für das Grid nötig, Zeilen zeigt es nie.
''' </summary>
Public Class TreelistviewColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New DataGridViewTextBoxCell)
    End Sub
End Class
