' Describes a slice of a shared text buffer by start index and length. Each setter returns Me, so
' calls can be chained, and Value reads the buffer when called, so later edits to it change the
' results.
Imports System.Text

Public Class clsSegmentInfo : Implements System.Collections.Generic.INodeContent(Of clsSegmentInfo)

    ''' <summary>
    ''' Held as Object so the derived class can keep its own node type in this one field; Node()
    ''' converts it back on return.
    ''' </summary>
    Protected _Node As Object
    Public Function Node(Value As clsNode(Of clsSegmentInfo)) As INodeContent(Of clsSegmentInfo) Implements INodeContent(Of clsSegmentInfo).Node
        _Node = Value
        Return Me
    End Function
    Public Function Node() As clsNode(Of clsSegmentInfo) Implements INodeContent(Of clsSegmentInfo).Node
        Return _Node
    End Function

    Protected _Index As Integer
    ''' <summary>
    ''' Only stored and returned here; neither Value property uses it.
    ''' </summary>
    Protected _RelativeIndex As Integer
    Protected _Length As Integer
    Protected _TextBase As New StringBuilder
    ''' <summary>
    ''' Keeps the caller's builder itself rather than a copy, so several segments can read the same
    ''' text.
    ''' </summary>
    Public Function SetTextbase(TextBase As StringBuilder) As clsSegmentInfo
        _TextBase = TextBase
        Return Me
    End Function
    Public Function TextBase() As StringBuilder
        Return _TextBase
    End Function
    Public Function SetIndex(Value As Integer) As clsSegmentInfo
        _Index = Value
        Return Me
    End Function
    Public ReadOnly Property Index As Integer
        Get
            Return _Index
        End Get
    End Property
    Public Function SetRelativeIndex(Value As Integer) As clsSegmentInfo
        _RelativeIndex = Value
        Return Me
    End Function
    Public ReadOnly Property RelativeIndex As Integer
        Get
            Return _RelativeIndex
        End Get
    End Property
    Public Function SetLength(Value As Integer) As clsSegmentInfo
        _Length = Value
        Return Me
    End Function
    Public ReadOnly Property Length As Integer
        Get
            Return _Length
        End Get
    End Property
    Public ReadOnly Property Value As String
        Get
            ' With Index 4 and Length 3 over "abcdefgh" this gives "efg"; ToString throws
            ' ArgumentOutOfRangeException if the range runs past the buffer's end.
            Return _TextBase.ToString(_Index, _Length)
        End Get
    End Property
    Public ReadOnly Property Value(Index As Integer, Length As Integer) As String
        Get
            ' Index is an offset from the segment's start: with segment Index 4, Value(1, 2) over
            ' "abcdefgh" gives "fg". Length is not limited to the segment's own Length.
            Return _TextBase.ToString(_Index + Index, Length)
        End Get
    End Property

End Class
