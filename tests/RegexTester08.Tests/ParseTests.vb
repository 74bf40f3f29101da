''' <summary>
''' Drives the regex form through its Parse menu item and checks the match tree, the replace result,
''' and how selecting a node selects text in the pattern and input boxes. Further cases compare the
''' group list of HierarchicalRegexPattern with .NET group numbering. One case checks how
''' IndentRichTextBox maps offsets across line breaks.
''' </summary>
Public Class ParseTests

    ''' <summary>
    ''' Joins the first three column texts with "|" so that a node compares as one string; columns
    ''' that were never set give empty strings.
    ''' </summary>
    Private Shared Function Texts(ByVal Node As clsTreeListViewNode) As String
        Return String.Join("|", Node.Text(0), Node.Text(1), Node.Text(2))
    End Function

    <Fact>
    Public Sub Parse_FillsMatchTreeAndReplaceResult()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            frm.rtbSearchpattern.Text = "(?<word>[a-z]+)\s(\d+)"
            frm.rtbToParse.Text = "ABC 12 de 345"
            frm.rtbReplacepattern.Text = "${word}=$1"
            OptionRow(frm, RegexOptions.IgnoreCase).Checked = True
            frm.ParseToolStripMenuItem.PerformClick()

            Dim roots As TreeNodeCollection = frm.tlvMatches.Nodes
            Assert.Equal(2, roots.Count)
            ' Without IgnoreCase, [a-z]+ could not match "ABC", so two roots show that the checked
            ' option is applied.
            Assert.Equal("0.0||ABC 12", Texts(roots(0)))
            Assert.Equal("1.0||de 345", Texts(roots(1)))
            ' Unnamed groups are numbered before named ones, so (\d+) is group 1 and word is group
            ' 2; $1 in the replacement is therefore the digits.
            Assert.Equal({"1.1||345", "1.2|word|de"}, roots(1).Nodes.Cast(Of clsTreeListViewNode).Select(AddressOf Texts).ToArray())
            Assert.Equal("ABC=12 de=345", frm.rtbReplaceResult.Text)
            ' Bei leerer Liste leert Parse! nur die Ausgabe und wirft nicht.
            frm.DTS.Sample.Clear()
            frm.ParseToolStripMenuItem.PerformClick()
            Assert.Equal(0, frm.tlvMatches.Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingNode_SelectsGroupInPatternAndCaptureInText()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            frm.rtbSearchpattern.Text = "(?<word>\w+)" & vbLf & "\s(\d+)"
            frm.rtbToParse.Text = "abc 12 de 34"
            frm.ParseToolStripMenuItem.PerformClick()
            Dim match As TreeNode = frm.tlvMatches.Nodes(0)

            ' The first child is group 1, and its selection in the pattern is the group's content
            ' without the parentheses.
            frm.tlvMatches.TreeView.SelectedNode = match.Nodes(0)
            Assert.Equal("\d+", frm.rtbSearchpattern.SelectedText)
            Assert.Equal("12", frm.rtbToParse.SelectedText)

            ' Gruppe 0 reicht über den Zeilenumbruch.
            frm.tlvMatches.TreeView.SelectedNode = match
            ' The input has no line break, so a match on "abc 12" shows that the break in the
            ' pattern box plays no part in matching.
            Assert.Equal(frm.rtbSearchpattern.Text, frm.rtbSearchpattern.SelectedText)
            Assert.Equal("abc 12", frm.rtbToParse.SelectedText)

            ' Ein neues Parse mit kürzerem Muster leert den Baum, ohne alte Knoten auszuwählen.
            frm.rtbSearchpattern.Text = "\d"
            frm.ParseToolStripMenuItem.PerformClick()
            ' \d matches each of the four digits separately.
            Assert.Equal(4, frm.tlvMatches.Nodes.Count)
        End Using
    End Sub

    Private Shared Function GroupValues(ByVal Pattern As String) As String()
        Return New HierarchicalRegexPattern().Pattern(Pattern).Groupinfos.Select(Function(g) g.Name & ":" & g.Value).ToArray()
    End Function

    <Fact>
    Public Sub Groupinfos_FollowDotNetGroupNumbers()
        Dim pattern As String = "(?<x>a)(b(c))"
        ' Group 1 is (b(c)), group 2 is (c), and the named x comes last as group 3, as
        ' GroupNameFromNumber confirms; a named entry keeps ?<x> in its value.
        Assert.Equal({":" & pattern, ":b(c)", ":c", "x:?<x>a"}, GroupValues(pattern))
        Dim rgx As New Regex(pattern)
        Assert.Equal("x", rgx.GroupNameFromNumber(3))
    End Sub

    <Fact>
    Public Sub Groupinfos_SkipNonCapturingGroupsAndLookarounds_KeepInnerGroups()
        Assert.Equal({":(?:(a)|(?=b)(c))(?<!d)(e)", ":a", ":c", ":e"}, GroupValues("(?:(a)|(?=b)(c))(?<!d)(e)"))
    End Sub

    <Fact>
    Public Sub Groupinfos_SkipEscapedBrackets_CountBracketAfterEscapedBackslash()
        ' \( is a literal bracket, but \\ is an escaped backslash, so the bracket after it opens
        ' group 2.
        Assert.Equal({":\((a)\\(b)", ":a", ":b"}, GroupValues("\((a)\\(b)"))
    End Sub

    <Fact>
    Public Sub SelectFromOneLineText_CountsLineBreaks()
        Using rtb As New IndentRichTextBox
            rtb.Text = "ab" & vbLf & "cd" & vbLf & "ef"
            ' Offsets count in the one-line text "abcdef": start 1 with length 4 covers "bcde",
            ' which spans both line breaks in the box.
            rtb.SelectFromOneLineText(1, 4)
            Assert.Equal("b" & vbLf & "cd" & vbLf & "e", rtb.SelectedText)
            ' Offset 5 is "f", which sits at index 7 in the box because of the two breaks.
            rtb.SelectFromOneLineText(5, 1)
            Assert.Equal("f", rtb.SelectedText)
        End Using
    End Sub
End Class
