<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uclTreeListview
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TreeView = New SubclassedTreeview
        Me.HeaderGrid = New System.Windows.Forms.DataGridView
        Me.Panel1.SuspendLayout()
        CType(Me.HeaderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView)
        Me.Panel1.Controls.Add(Me.HeaderGrid)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(297, 179)
        Me.Panel1.TabIndex = 0
        '
        'TreeView
        '
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.HideSelection = False
        Me.TreeView.Location = New System.Drawing.Point(0, 41)
        Me.TreeView.Name = "TreeView"
        Me.TreeView.Size = New System.Drawing.Size(297, 138)
        Me.TreeView.TabIndex = 1
        '
        'HeaderGrid
        '
        Me.HeaderGrid.ColumnHeadersHeight = 24
        Me.HeaderGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderGrid.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGrid.Name = "HeaderGrid"
        Me.HeaderGrid.Size = New System.Drawing.Size(297, 41)
        Me.HeaderGrid.TabIndex = 0
        '
        'uclTreeListview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "uclTreeListview"
        Me.Size = New System.Drawing.Size(297, 179)
        Me.Panel1.ResumeLayout(False)
        CType(Me.HeaderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HeaderGrid As System.Windows.Forms.DataGridView
    Public WithEvents TreeView As TreeListview.SubclassedTreeview

End Class
