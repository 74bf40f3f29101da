' Tree-list node that shows one regex group: SetGroupInfo picks the group by match and group index
' and fills three columns from it. Nodes are built through constructors or Create factories. AddTo
' and SetGroupInfo return the node itself, so creating, adding and filling can be chained.
Imports TreeListview
Imports System.Text.RegularExpressions 

Public Class RegexTreeNode : Inherits clsTreeListViewNode

    Public Sub New(ByVal TLV As uclTreeListview, Optional ByVal Nodes As TreeNodeCollection = Nothing)
        MyBase.New(TLV, Nodes)
    End Sub

    Public Sub New(ByVal Parent As RegexTreeNode)
        ' Hands the parent's control and child node collection to the base constructor.
        Me.New(Parent._TLV, Parent.Nodes)
    End Sub

    Public Shared Function Create(ByVal TLV As uclTreeListview) As RegexTreeNode
        Return New RegexTreeNode(TLV)
    End Function

    Public Shared Function Create(ByVal Parent As RegexTreeNode) As RegexTreeNode
        Return New RegexTreeNode(Parent)
    End Function

    Public Shadows Function AddTo(ByVal Nodes As TreeNodeCollection) As RegexTreeNode
        MyBase.AddTo(Nodes)
        Return Me
    End Function


    Public ReadOnly Property Instance() As RegexTreeNode
        Get
            Return Me
        End Get
    End Property

    Private _Group As Group
    Private _GroupInfo As clsGroupInfo

    Public ReadOnly Property GroupInfo() As clsGroupInfo
        Get
            Return _GroupInfo
        End Get
    End Property

    Public Function Group() As Group
        Return _Group
    End Function

    Public Function SetGroupInfo(ByVal GroupInfos As List(Of clsGroupInfo), ByVal Matches As MatchCollection,
                                 ByVal MatchNumb As Integer, Optional ByVal GroupNumb As Integer = 0) As RegexTreeNode

        _Group = Matches(MatchNumb).Groups(GroupNumb)
        ' One GroupNumb indexes both the match's groups and GroupInfos, so the list must follow
        ' group-number order; for example, MatchNumb 2 with GroupNumb 1 labels the node "2.1".
        _GroupInfo = GroupInfos(GroupNumb)
        Text(0) = String.Format("{0}.{1}", MatchNumb, GroupNumb)
        Text(1) = _GroupInfo.Name
        Text(2) = _Group.Value
        Return Me

    End Function

End Class
