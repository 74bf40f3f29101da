Imports System.Reflection

Public Class TreeListviewTests

    Private Shared Function CharWidths(ByVal Tlv As uclTreeListview) As Dictionary(Of Char, Integer)
        ' Reads the private formatter and its width table by reflection, so the assertions measure
        ' with exactly the widths the view formats with.
        Dim formatter As Object = GetType(uclTreeListview).GetField("_TableFormatter", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Tlv)
        Return DirectCast(GetType(clsTableFormatter).GetField("_CharWidths", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(formatter), Dictionary(Of Char, Integer))
    End Function

    ''' <summary>
    ''' Jede spätere Spalte beginnt unter ihrem Kopf, höchstens ein Leerzeichen dahinter.
    ''' </summary>
    Private Shared Sub AssertColumnStarts(ByVal Tlv As uclTreeListview, ByVal Node As clsTreeListViewNode)
        Dim widths As Dictionary(Of Char, Integer) = CharWidths(Tlv)
        Dim header As DataGridView = Tlv.Panel1.Controls.OfType(Of DataGridView)().Single()
        Dim line As String = Node.Text
        ' The first column starts right of the header grid's row headers; each later column starts
        ' after the widths of those before it.
        Dim columnStart As Integer = header.RowHeadersWidth
        Dim ix As Integer = 0
        For i As Integer = 1 To Tlv.Columns.Count - 1
            columnStart += Tlv.Columns(i - 1).Width
            ' Searches from past the previous column's text, so a value equal to an earlier one is
            ' not found again.
            ix = line.IndexOf(Node.Text(i), ix + Node.Text(i - 1).Length)
            ' Pixel position of that text: the node's left edge plus the measured widths of all
            ' characters before it.
            Dim textStart As Integer = Node.Bounds.Left + line.Substring(0, ix).Sum(Function(c) widths(c))
            ' Padding is added in whole spaces until it reaches the column end, so it overshoots
            ' by at most one space width minus one.
            Assert.InRange(textStart, columnStart, columnStart + widths(" "c) - 1)
        Next
    End Sub

    <Fact>
    Public Sub NodeTexts_StartUnderTheirHeaders_FollowColumnWidth_AndSelectionIsReported()
        Using frm As New Form With {.Width = 600, .Height = 300}
            Dim tlv As New uclTreeListview With {.Dock = DockStyle.Fill}
            tlv.BeginInit()
            tlv.Columns.Add(New TreelistviewColumn With {.HeaderText = "Number", .Width = 60})
            tlv.Columns.Add(New TreelistviewColumn With {.HeaderText = "Name", .Width = 100})
            tlv.Columns.Add(New TreelistviewColumn With {.HeaderText = "Value"})
            tlv.EndInit()
            frm.Controls.Add(tlv)
            Dim root As New clsTreeListViewNode(tlv)
            root.Text(0) = "0.0" : root.Text(1) = "m" : root.Text(2) = "abc 12"
            Dim child As New clsTreeListViewNode(tlv, root.Nodes)
            child.Text(0) = "0.1" : child.Text(1) = "word" : child.Text(2) = "abc"
            root.Expand()
            frm.Show()
            Application.DoEvents()
            AssertColumnStarts(tlv, root)
            AssertColumnStarts(tlv, child)

            ' After the first column is widened and the view repaints, both rows must be laid out
            ' again.
            tlv.Columns(0).Width = 120
            Application.DoEvents()
            AssertColumnStarts(tlv, root)
            AssertColumnStarts(tlv, child)

            Dim selected As TreeNode = Nothing
            AddHandler tlv.AfterSelect, Sub(sender, e) selected = e.Node
            tlv.TreeView.SelectedNode = child
            Assert.Same(child, selected)
        End Using
    End Sub

    <Fact>
    Public Sub TableFormatter_CutsPadsAndLeavesLastColumn()
        Dim widths As New Dictionary(Of Char, Integer)
        For Each c As Char In " abcdefgh"
            widths(c) = 5
        Next
        ' W sets the largest width, 9, which any unmeasured character such as € gets. With a
        ' column end of 20, two € fit (18), a third would reach 27, and one space pads to 23.
        widths("W"c) = 9
        Dim formatter As clsTableFormatter = New clsTableFormatter(widths).ColumnWidths({20, 30, 10})
        ' Column 1 ends at 20, so four characters of width 5 fit and "e" would reach 25. Column 2
        ' ends at 50: "ab" reaches 30 and four spaces pad it to 50. The third column is last and
        ' is appended whole, so its width 10 is never read. With indent 10 the first end is 10, so
        ' only "ab" fits and six spaces pad to 40.
        Assert.Equal("abcdab    abcdefgh", formatter.FormatLine({"abcdefgh", "ab", "abcdefgh"}, 0))
        ' Der Einzug verkürzt die erste Spalte.
        Assert.Equal("ab      c", formatter.FormatLine({"abcd", "", "c"}, 10))
        ' Ein ungemessenes Zeichen zählt wie das breiteste gemessene.
        Assert.Equal("€€ ", formatter.FormatLine({"€€€", "", ""}, 0).Substring(0, 3))
    End Sub
End Class
