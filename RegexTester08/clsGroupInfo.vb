''' <summary>
''' Adds a Name string to a segment and links it to a tree node of its own content type. That node
''' is kept in the same inherited _Node field the base class's node accessors use.
''' </summary>
Public Class clsGroupInfo : Inherits clsSegmentInfo : Implements System.Collections.Generic.INodeContent(Of clsGroupInfo)

    Public Name As String = ""

    Public Function Node(Value As clsNode(Of clsGroupInfo)) As INodeContent(Of clsGroupInfo) Implements INodeContent(Of clsGroupInfo).Node
        _Node = Value
        Return Me
    End Function
    Public Function Node() As clsNode(Of clsGroupInfo) Implements INodeContent(Of clsGroupInfo).Node
        Return _Node
    End Function

End Class
