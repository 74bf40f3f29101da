' Builds a tree of a regex pattern's capturing groups. The base class nests every unescaped
' bracket pair; Pattern then deletes the pairs that are not capturing groups and records each
' group's name. The remaining group infos are listed in the order .NET numbers groups, with
' unnamed groups before named ones.
Imports System.Text.RegularExpressions
Public Class HierarchicalRegexPattern
   Inherits HierarchicalText(Of clsGroupInfo)

   Private _GroupInfos As New List(Of clsGroupInfo)
   ''' <summary>
   ''' Applied to the text just after "(": "?&lt;name" gives a named group, and any first character
   ''' other than "?" gives an unnamed one. "(?:", lookarounds and an empty "()" fail, so they are
   ''' removed.
   ''' </summary>
   Private Shared _CapturingGroupRegex As New Regex("^(\?<(?<Name>\w+)|(?<NoName>[^?]))", RegexOptions.Compiled)

   Public Function Pattern(ByVal Value As String) As HierarchicalRegexPattern
      Me.Text(Value)
      Dim removeThem As New List(Of clsNode(Of clsGroupInfo))

      For Each node As clsNode(Of clsGroupInfo) In _Root.AllChildren
         Dim m As Match = _CapturingGroupRegex.Match(node.Content.Value)
         If m.Success Then
            node.Content.Name = m.Groups("Name").Value
         Else
            removeThem.Add(node)
         End If
      Next
      removeThem.Reverse()
      For Each node As clsNode(Of clsGroupInfo) In removeThem
         node.Delete()
      Next
      FillGroupInfosSortedInMatchOrder()
      Return Me
   End Function

   Private Sub FillGroupInfosSortedInMatchOrder()
      Dim namedGroupInfos As New List(Of clsGroupInfo)
      For Each node As clsNode(Of clsGroupInfo) In _Root.AllChildren(True)
         If node.Content.Name <> "" Then
            namedGroupInfos.Add(node.Content)
         Else
            _GroupInfos.Add(node.Content)
         End If
      Next
      _GroupInfos.AddRange(namedGroupInfos)
   End Sub

   Public ReadOnly Property Groupinfos() As List(Of clsGroupInfo)
      Get
         Return _GroupInfos
      End Get
   End Property
End Class
