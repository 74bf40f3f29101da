''' <summary>
''' TreeNode mit Spaltentexten; TreeNode.Text wird daraus beim Zeichnen gebaut.
''' </summary>
Public Class clsTreeListViewNode
    Inherits TreeNode

    Protected _TLV As uclTreeListview
    Private ReadOnly _Texts As New List(Of String)
    ' Integer.MinValue vergibt uclTreeListview nie, der Knoten baut also beim nächsten Zeichnen neu.
    Private _RedrawID As Integer = Integer.MinValue

    ''' <summary>
    ''' Ohne Nodes wird der Knoten ein Wurzelknoten von TLV.
    ''' </summary>
    Public Sub New(ByVal TLV As uclTreeListview, Optional ByVal Nodes As TreeNodeCollection = Nothing)
        _TLV = TLV
        AddTo(If(Nodes, TLV.Nodes))
    End Sub

    Public Function AddTo(ByVal Nodes As TreeNodeCollection) As clsTreeListViewNode
        Nodes.Add(Me)
        Return Me
    End Function

    Public Overloads Property Text(ByVal Index As Integer) As String
        Get
            If Index < _Texts.Count Then Return _Texts(Index)
            Return ""
        End Get
        Set(ByVal Value As String)
            While _Texts.Count <= Index
                _Texts.Add("")
            End While
            _Texts(Index) = Value
            _RedrawID = Integer.MinValue
        End Set
    End Property

    ''' <summary>
    ''' Baut TreeNode.Text nur, wenn RedrawID sich seit dem letzten Bau geändert hat, damit das
    ''' Zeichnen sich nicht endlos wiederholt.
    ''' </summary>
    Public Sub UpdateBaseText(ByVal RedrawID As Integer, ByVal Formatter As clsTableFormatter)
        If RedrawID = _RedrawID Then Return
        _RedrawID = RedrawID
        MyBase.Text = Formatter.FormatLine(_Texts, Level * _TLV.TreeView.Indent)
    End Sub
End Class
