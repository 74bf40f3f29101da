' A user control that shows a tree whose node texts are laid out as table rows under a
' DataGridView used only for its column headers. Columns go into the header grid through the
' column collection. EndInit measures character pixel widths on the tree view and builds a table
' formatter from them and the column widths. Each extended paint of the tree asks every visible
' node to refresh its text using a redraw counter and that formatter, and column width changes
' bump the counter and pass the new widths on. EndInit must therefore run before painting relies
' on the formatter.
Imports System.ComponentModel
Imports System.Drawing.Design
Public Class uclTreeListview
    Implements ComponentModel.ISupportInitialize

    Private _Columns As TLVColumnCollection
    Private _TableFormatter As clsTableFormatter

    Public Sub New()


        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' The grid is kept exactly as tall as its header row, so only the header strip shows above
        ' the tree.
        HeaderGrid.Height = HeaderGrid.ColumnHeadersHeight
        _Columns = New TLVColumnCollection(Me.HeaderGrid)

    End Sub

    Public Sub BeginUpdate()
        Me.TreeView.BeginUpdate()
    End Sub

    Public Sub EndUpdate()
        Me.TreeView.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns the Treeview Nodes
    ''' </summary>
    Public ReadOnly Property Nodes() As TreeNodeCollection
        Get
            Return Me.TreeView.Nodes
        End Get
    End Property
    ''' <summary>
    ''' Gets or sets the Image for the selected Treenode.
    ''' </summary>
    <Editor("System.Windows.Forms.Design.ImageIndexEditor", GetType(System.Drawing.Design.UITypeEditor)), RefreshProperties(RefreshProperties.Repaint), Localizable(True), Category("Verhalten"), DefaultValue(CType("", String)), RelatedImageList("ImageList"), TypeConverter(GetType(System.Windows.Forms.ImageKeyConverter))> _
        Public Property SelectedImageKey() As String
        Get
            Return Me.TreeView.SelectedImageKey
        End Get
        Set(ByVal Value As String)
            Me.TreeView.SelectedImageKey = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Image for the Treenode.
    ''' </summary>
    <Editor("System.Windows.Forms.Design.ImageIndexEditor", GetType(System.Drawing.Design.UITypeEditor)), RefreshProperties(RefreshProperties.Repaint), Localizable(True), Category("Verhalten"), DefaultValue(CType("", String)), RelatedImageList("ImageList"), TypeConverter(GetType(System.Windows.Forms.ImageKeyConverter))> _
    Public Property ImageKey() As String
        Get
            Return Me.TreeView.ImageKey
        End Get
        Set(ByVal Value As String)
            Me.TreeView.ImageKey = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the ImageList for the Treenode.
    ''' </summary>
    <Browsable(True)> _
    Public Property ImageList() As ImageList
        Get
            Return Me.TreeView.ImageList
        End Get
        Set(ByVal Value As ImageList)
            Me.TreeView.ImageList = Value
        End Set
    End Property
    Private Sub HeaderGrid_ColumnHeadersHeightChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeaderGrid.ColumnHeadersHeightChanged
        HeaderGrid.Height = HeaderGrid.ColumnHeadersHeight
    End Sub

    ''' <summary>
    ''' Gets the Columncollection of the Treelistview.
    ''' </summary>
    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Verhalten")> _
    Public ReadOnly Property Columns() As TLVColumnCollection
        Get
            Return _Columns
        End Get
    End Property
    ''' <summary>
    ''' Gets or sets the height of the headers
    ''' </summary>
    <Browsable(True)> _
    Public Property HeadersHeight() As Integer
        Get
            Return Me.HeaderGrid.ColumnHeadersHeight
        End Get
        Set(ByVal Value As Integer)
            Me.HeaderGrid.ColumnHeadersHeight = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets the row header width so the first header column lines up with where node text starts,
    ''' with a minimum of 4 pixels; for example, a node left edge of 2 gives a width of 4.
    ''' </summary>
    Private Sub SetLeftOffset(ByVal Value As Integer)
        'Mindest Threshold?
        If Value < 4 Then Value = 4
        ' Skips the assignment when the width is unchanged, so the grid is not laid out again on
        ' every paint.
        If Me.HeaderGrid.RowHeadersWidth = Value Then Return
        Me.HeaderGrid.RowHeadersWidth = Value
    End Sub
    ''' <summary>
    ''' Each change of this counter tells nodes that their cached text is out of date.
    ''' </summary>
    Private _RedrawID As Integer = Integer.MinValue + 1
    ''' <summary>
    ''' Trigger for redrawing nodetexts.
    ''' </summary>
    Private Sub InvalidateNodeTexts()
        ' Wraps before incrementing so the addition never overflows: MaxValue becomes MinValue and
        ' then MinValue + 1.
        If _RedrawID = Integer.MaxValue Then _RedrawID = Integer.MinValue
        _RedrawID += 1
        Me.TreeView.Invalidate()
    End Sub
    ''' <summary>
    ''' After a node has been selected.
    ''' </summary>
    Public Event AfterSelect As TreeViewEventHandler
    ''' <summary>
    ''' After a node has been selected.
    ''' </summary>
    Private Sub TreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        RaiseEvent AfterSelect(Me, e)
    End Sub

    ''' <summary>
    ''' Walks from the top node through each following visible node to the end of the tree. Every
    ''' node must be a clsTreeListViewNode, or the cast throws.
    ''' </summary>
    Private Sub TreeView_PaintEx(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView.PaintEx
        Dim tn As TreeNode
        tn = Me.TreeView.TopNode
        If tn Is Nothing Then Return
        ' The top node's left edge sets the header's left offset, keeping columns aligned with the
        ' indented text.
        Me.SetLeftOffset(tn.Bounds.Left)
        Do
            CType(tn, clsTreeListViewNode).UpdateBaseText(_RedrawID, Me._TableFormatter)
            tn = tn.NextVisibleNode
        Loop Until tn Is Nothing
    End Sub

    Private Sub HeaderGrid_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        ' Only a width change on a column other than the last forces nodes to rebuild their text,
        ' while the formatter always receives the new widths.
        If e.Column.Index < _Columns.Count - 1 Then InvalidateNodeTexts()
        _TableFormatter.ColumnWidths(_Columns.Widths)
    End Sub

    ''' <summary>
    ''' Ob das Control im Designer läuft.
    ''' </summary>
    Public Function MyDesignMode() As Boolean
        ' DesignMode is not yet set inside constructors, so the license usage mode check also
        ' catches design-time use.
        Return Me.DesignMode OrElse LicenseManager.UsageMode = LicenseUsageMode.Designtime
    End Function

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit

    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        ' With no columns, no fill column, formatter or width handler is set up.
        If Columns.Count = 0 Then Return
        Columns(Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        HeaderGrid.Height = HeaderGrid.ColumnHeadersHeight
        Me.Columns.LastAutoFill()
        ' In the designer no formatter is built and no width handler is attached.
        If MyDesignMode() Then Return

        Dim CharWidths As New Dictionary(Of Char, Integer)
        Dim Node As TreeNode
            Dim width0 As Integer
            Dim cAscii As Char
            Dim intAscii As Integer
            Me.TreeView.BeginUpdate()
            ' A temporary empty node gives a baseline width, so each character's width is measured
            ' as the difference from it; for example, a baseline of 6 and a width of 17 with one
            ' character stored gives 11.
            Node = Me.TreeView.Nodes.Add("")

            width0 = Node.Bounds.Width

            For intAscii = 1 To 255
                cAscii = Convert.ToChar(intAscii)
                Node.Text = cAscii
                CharWidths.Add(cAscii, Node.Bounds.Width - width0)
            Next
            ' The measuring node is removed again, and BeginUpdate above keeps it from being
            ' painted.
            Node.Remove()
            Me.TreeView.EndUpdate()
        _TableFormatter = New clsTableFormatter(CharWidths)
        _TableFormatter.ColumnWidths(_Columns.Widths)

        ' The handler is attached only after the formatter exists, so width changes never reach a
        ' missing formatter through this handler.
        AddHandler Me.HeaderGrid.ColumnWidthChanged, AddressOf HeaderGrid_ColumnWidthChanged
    End Sub
End Class
