' Splits a text into a tree of segments, with one segment per unescaped bracket pair under a root
' segment that spans the whole text. Text walks the brackets in order and keeps the innermost open
' node: "(" opens a child of it, and ")" closes it and steps back to its parent. Every segment is
' bound to the same StringBuilder.
Imports System.Text.RegularExpressions
Imports System.Text
Public Class HierarchicalText(Of InfoType As {clsSegmentInfo, INodeContent(Of InfoType), New})
   Protected _Root As New clsNode(Of InfoType)
   Private _TextBase As StringBuilder
   ''' <summary>
   ''' Matches "(" or ")" only after an even number of backslashes, so "\(" is skipped while "\\("
   ''' counts.
   ''' </summary>
   Private Shared _BrackFindRegex As New Regex("(?<=(^|[^\\](\\\\)*))[\(\)]", RegexOptions.Compiled)

   Public Function Text(ByVal Value As String) As HierarchicalText(Of InfoType)
      Me._TextBase = New StringBuilder(Value)
      Dim newInfoNode As clsNode(Of InfoType)
      Dim newSegment As InfoType = New InfoType
      newSegment.SetTextbase(Me._TextBase).SetIndex(0).SetLength(Value.Length).SetRelativeIndex(0)
      Me._Root.Content(newSegment)
      Dim currentNode As clsNode(Of InfoType) = Me._Root
      Dim currentInfo As InfoType
      For Each m As Match In _BrackFindRegex.Matches(Value)
         Select Case m.Value
            Case "("
               'gefunden  neuen Container erzeugen und Info eintragen
               newInfoNode = New clsNode(Of InfoType)
               newSegment = New InfoType()
               ' A segment starts after its "(". Its relative index is that bracket's offset from
               ' the parent segment's start: in "(x(y))" the inner bracket at 2 gets index 3 and
               ' relative index 2 - 1 = 1.
               newSegment.SetTextbase(Me._TextBase).SetIndex(m.Index + 1).SetRelativeIndex(m.Index - currentNode.Content.Index)
               newInfoNode.Content(newSegment)
               currentNode = newInfoNode.AddTo(currentNode)
            Case ")"
               'gefunden Info abschlieszen und CurrentNode zum Parent machen
               currentInfo = currentNode.Content
               ' Length stops before the ")": in "a(b)" the group starts at 2 and ")" is at 3, so
               ' the length is 1 and covers "b".
               currentInfo.SetLength(m.Index - currentInfo.Index)
               currentNode = currentNode.Parent
            Case Else
         End Select
      Next
      Return Me
   End Function

   Public ReadOnly Property Root() As clsNode(Of InfoType)
      Get
         Return Me._Root
      End Get
   End Property

   Public ReadOnly Property TextBase() As StringBuilder
      Get
         Return Me._TextBase
      End Get
   End Property
End Class
