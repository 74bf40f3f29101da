Namespace Global.System.Collections.Generic

    ''' <summary>
    ''' Inhalt eines clsNode, der seinen Knoten kennt.
    ''' </summary>
    Public Interface INodeContent(Of T As INodeContent(Of T))
        Function Node(ByVal Value As clsNode(Of T)) As INodeContent(Of T)
        Function Node() As clsNode(Of T)
    End Interface

    ''' <summary>
    ''' Baumknoten mit genau einem Inhalt.
    ''' </summary>
    Public Class clsNode(Of T As INodeContent(Of T))

        Private _Content As T
        Private _Parent As clsNode(Of T)
        Private ReadOnly _Children As New List(Of clsNode(Of T))

        ''' <summary>
        ''' Setzt den Inhalt und gibt ihm diesen Knoten bekannt.
        ''' </summary>
        Public Function Content(ByVal Value As T) As clsNode(Of T)
            _Content = Value
            Value.Node(Me)
            Return Me
        End Function

        Public Function Content() As T
            Return _Content
        End Function

        Public ReadOnly Property Parent() As clsNode(Of T)
            Get
                Return _Parent
            End Get
        End Property

        ''' <summary>
        ''' Hängt den Knoten als letztes Kind an Parent.
        ''' </summary>
        Public Function AddTo(ByVal Parent As clsNode(Of T)) As clsNode(Of T)
            _Parent = Parent
            Parent._Children.Add(Me)
            Return Me
        End Function

        ''' <summary>
        ''' Alle Nachkommen in Pre-Order, bei IncludeMe mit diesem Knoten zuerst.
        ''' </summary>
        Public Function AllChildren(Optional ByVal IncludeMe As Boolean = False) As List(Of clsNode(Of T))
            Dim result As New List(Of clsNode(Of T))
            If IncludeMe Then result.Add(Me)
            For Each child As clsNode(Of T) In _Children
                result.AddRange(child.AllChildren(True))
            Next
            Return result
        End Function

        ''' <summary>
        ''' Nimmt den Knoten aus seinem Parent; seine Kinder treten der Reihe nach an seine Stelle.
        ''' </summary>
        Public Sub Delete()
            Dim siblings As List(Of clsNode(Of T)) = _Parent._Children
            Dim ix As Integer = siblings.IndexOf(Me)
            siblings.RemoveAt(ix)
            siblings.InsertRange(ix, _Children)
            For Each child As clsNode(Of T) In _Children
                child._Parent = _Parent
            Next
            _Children.Clear()
            _Parent = Nothing
        End Sub
    End Class
End Namespace
