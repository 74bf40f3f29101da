' Runs a regular-expression tester window over a list of samples that are read from and written
' back to an XML file. The sample and option tables are held in the DTS dataset, and the file path
' is kept in the save dialog and the application settings. When the current sample changes, its
' option bit mask is shown as checkboxes in the option grid. Parse runs the search and replace
' patterns on the input text with the current sample's options and fills a tree of matches and
' groups. Selecting a node in that tree highlights its group in both the pattern and the input.
Imports System.Text.RegularExpressions

Public Class frmRegexTester08
    ''' <summary>
    ''' Relative names, so FileInfo fixes their full paths against the working directory at the
    ''' moment the form is built.
    ''' </summary>
    Private _Reference As New System.IO.FileInfo("RgxReference.doc")
    Private _Manual As New System.IO.FileInfo("Manual.doc")

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        rtbComments.SelectionIndent = rtbSearchpattern.IndentSize \ 2
        ' The last used sample file seeds the dialog, because Reload and Save always read the path
        ' from SaveFileDialog1.FileName.
        Dim fi As New System.IO.FileInfo(My.Settings.SampleFile)
        SaveFileDialog1.FileName = fi.FullName
        SaveFileDialog1.InitialDirectory = fi.Directory.FullName
        DTS.EventDisabler.ExecuteExit()
        Reload()
        ' The handler is attached here instead of with Handles, so that Quit can detach it and
        ' close without saving.
        AddHandler FormClosing, AddressOf frmRegexTester08_FormClosing
    End Sub

    Private Sub ResetFonts()
        ' SelectAll followed by the box's own font and colours strips all formatting, and the
        ' whole text is left selected.
        For Each rtb As RichTextBox In New RichTextBox() {Me.rtbComments, Me.rtbSearchpattern, Me.rtbReplacepattern, Me.rtbReplaceResult, Me.rtbToParse}
            rtb.SelectAll()
            rtb.SelectionFont = rtb.Font
            rtb.SelectionColor = rtb.ForeColor
            rtb.SelectionBackColor = rtb.BackColor
        Next
    End Sub

    Private Sub MenuStripEx1_ItemClick(Sender As System.Object, e As System.Windows.Forms.MenuStripEx.ItemClickEventArgs) Handles MenuStripEx1.ItemClick
        ' Items are matched by their full caption path, ampersands included, so renaming a menu
        ' text silently disables its action.
        Select Case e.FullCaption
            Case "&File\&Reload"
                Reload()
            Case "&File\&Change..."
                ' Only the path changes here. Reload then clears the dataset, so unsaved edits to
                ' the previous file are dropped.
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Reload()
                End If
            Case "&File\&Save"
                Save()
            Case "&File\&Quit - no Save"
                RemoveHandler FormClosing, AddressOf frmRegexTester08_FormClosing
                ' Sonst schreibt Mono beim Beenden die nur gelesene SampleFile-Einstellung leer.
                My.Application.SaveMySettingsOnExit = False
                Me.Close()
            Case "&Parse!"
                Parse()
            Case "ResetF&onts"
                ResetFonts()
            Case "E&xport"
                Export()
            Case "&Reference"
                Try
                    ' The document is opened with whatever program the shell associates with it.
                    ' Any failure shows the path and the full exception text.
                    System.Diagnostics.Process.Start(_Reference.FullName)
                Catch ex As Exception
                    modMessageBox.NewMessageBox().AppendLines( _
                    "Fehler beim Öffnen der Datei\n'", _Reference.FullName, "'\n", ex.ToString).Show()
                End Try
            Case "&Manual"
                Try
                    System.Diagnostics.Process.Start(_Manual.FullName)
                Catch ex As Exception
                    modMessageBox.NewMessageBox().AppendLines( _
                    "Fehler beim Öffnen der Datei\n'", _Manual.FullName, "'\n", ex.ToString).Show()
                End Try
            Case "&CloneSample"
                CloneSampleRow()
        End Select
    End Sub

    Private Sub Export()
        ' Splitting on both CR and LF and concatenating the pieces removes every line break, for
        ' example "a\r\nb" becomes "ab".
        Dim content As String = String.Concat(rtbSearchpattern.Text.Split(vbCrLf.ToCharArray))
        With New System.Text.StringList
            .AddLine("the pure Regex-Search-Pattern (c#: enclose in @""...""):")
            .AddLine(content)
            .AddLine()
            .AddLine("elaborated for VB-Syntax (quotes doubled, if present):")
            ' Each quote is doubled for a VB literal, for example a"b becomes a""b.
            .AddLine(content.Replace("""", """""").Replace(vbCrLf, ""))

            LaunchEditorWith(.ToString())

        End With
    End Sub

    Private Sub CloneSampleRow()
        With DTS.Sample
            Dim sampleNew As RegexDataSet.SampleRow = .NewSampleRow()
            Dim sampleOld As RegexDataSet.SampleRow = SampleBindingSource.At(Of RegexDataSet.SampleRow)()
            ' Ohne aktuelles Sample (leere Liste) gibt es nichts zu klonen.
            If sampleOld Is Nothing Then Exit Sub
            ' Unique columns keep the new row's default values, because copying them would break
            ' the uniqueness constraint when the row is added.
            For Each column As DataColumn In .Columns
                If Not column.Unique Then _
                    sampleNew(column) = sampleOld(column)
            Next
            .AddSampleRow(sampleNew)
        End With
    End Sub

    Private Sub Parse()
        ClearOutput()
        ' Commits a pending checkbox edit so that RgxOption already holds the current options when
        ' it is read below.
        OptionGrid.EndEdit()
        ' Ohne aktuelles Sample (leere Liste) gibt es keine Optionen und nichts zu parsen.
        If SampleBindingSource.Current Is Nothing Then Exit Sub
        Dim ix As Integer
        Dim opts As RegexOptions = SampleBindingSource.At(Of RegexDataSet.SampleRow)().RgxOption.CastX(Of RegexOptions)()
        Dim matchs As MatchCollection
        Dim ex As Exception
        Try
            ' An invalid pattern throws here, before any output is written, and ClearOutput has
            ' already emptied the tree and the replace result.
            matchs = Regex.Matches(rtbToParse.Text, rtbSearchpattern.OneLineText, opts)
            rtbReplaceResult.Text = Regex.Replace _
                (rtbToParse.Text, rtbSearchpattern.OneLineText, rtbReplacepattern.Text, opts)
        Catch ex
            modMessageBox.NewMessageBox().AppendLines(ex.Message).Buttons(MessageBoxButtons.OK).Caption("Fehler in regulärem Ausdruck").Show()
            Exit Sub
        End Try
        ' Builds one top-level node per match plus one child per group-info entry from index 1
        ' onward. Entry 0 gets no child of its own.
        With New HierarchicalRegexPattern
            .Pattern(rtbSearchpattern.OneLineText())
            Dim groupinfos As List(Of clsGroupInfo) =
            .Groupinfos


            tlvMatches.BeginUpdate()
            For ix = 0 To matchs.Count - 1

                'add alle Groups von Match[ix] als Nodes
                Dim node As New RegexTreeNode(tlvMatches)
                node.SetGroupInfo(groupinfos, matchs, ix)
                For jx = 1 To groupinfos.Count - 1
                    RegexTreeNode.Create(node).SetGroupInfo(groupinfos, matchs, ix, jx)
                Next

            Next
            tlvMatches.EndUpdate()
        End With

    End Sub

    Private Sub Save()
        ' Validate pushes the focused box's edit into the row first. If validation fails, nothing
        ' is written.
        ' Monos Validate tut nichts: ValidateChildren übernimmt die Boxen, EndEdit das Häkchen im Options-Grid.
        OptionGrid.EndEdit()
        If Me.ValidateChildren() Then
            ' Writes to the file that was last loaded or chosen, and creates it if it is missing.
            DTS.WriteXml(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub Reload()
        Dim fn As String = SaveFileDialog1.FileName
        If System.IO.File.Exists(fn) Then
            Dim bs As BindingSource = SampleBindingSource
            ' Setting the WithEvents field to Nothing unhooks its Handles handlers, so
            ' CurrentChanged does not fire while rows are loading. Restoring it re-hooks them.
            SampleBindingSource = Nothing
            'Binding trennen
            With DTS
                Using .EventDisabler.Enter
                    ' Monos DataGridView legt sonst beim Laden der ersten Zeile eine leere neue Zeile an.
                    DataGridView1.AllowUserToAddRows = False
                    ' Lets rows load in any order. Switching back to True rechecks every
                    ' constraint and throws if the file violates one.
                    .EnforceConstraints = False
                    .Clear()
                    .ReadXml(fn)
                    .EnforceConstraints = True
                    DataGridView1.AllowUserToAddRows = True
                End Using
            End With
            SampleBindingSource = bs
            ' Needed because CurrentChanged was detached during the load and did not refresh the
            ' option checkboxes.
            UpdateOptions(SampleBindingSource.At(Of RegexDataSet.SampleRow)())
        Else
            With modMessageBox.NewMessageBox().AppendLines("File nicht gefunden:\n")
                .Owner(Me)
                .FormatLine("'{0}'", fn)
                .FormatLine("Fortfahren (mit leerer Sample-Liste)?")
                .Buttons(MessageBoxButtons.OKCancel)
                ' Cancel leaves the previous data and window title untouched, while OK starts an
                ' empty list whose next save creates the missing file.
                If .Show() = System.Windows.Forms.DialogResult.OK Then
                    DTS.Clear()
                    DTS.RgxOption.InitOptions()
                Else
                    Exit Sub
                End If
            End With
        End If
        Me.Text = fn
    End Sub

    Private Sub frmRegexTester08_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' The path is stored before Save, so it persists even when validation fails and nothing is
        ' written. Closing is not cancelled in that case.
        My.Settings.SampleFile = SaveFileDialog1.FileName
        My.Settings.Save()
        Save()
    End Sub

    Private Sub tlvMatches_AfterSelect( _
     ByVal sender As Object, _
     ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tlvMatches.AfterSelect

        Dim rn As RegexTreeNode = e.Node
        ' The group-info positions refer to the single-line pattern that Parse used, hence the
        ' OneLine selection method.
        rtbSearchpattern.SelectFromOneLineText(rn.GroupInfo.Index, rn.GroupInfo.Length)
        rtbToParse.Select(rn.Group.Index, rn.Group.Length)

    End Sub

    Private Sub ClearOutput()
        ' Sonst wählt Mono beim Leeren einen alten Knoten aus, dessen GroupInfo nicht mehr passt.
        tlvMatches.TreeView.SelectedNode = Nothing
        tlvMatches.Nodes.Clear()
        rtbReplaceResult.Clear()
    End Sub

    Private Sub UpdateOptions(ByVal rwSample As RegexDataSet.SampleRow)
        Using DTS.EventDisabler.Enter
            For Each rr As RegexDataSet.RgxOptionRow In DTS.RgxOption
                ' Every option row is linked to the current sample. With no sample, all boxes are
                ' cleared.
                rr.SampleRow = rwSample
                If Null(rwSample) Then
                    rr.Checked = False
                Else
                    ' For example, RgxOption 3 (IgnoreCase 1 Or Multiline 2) And Value 2 gives 2,
                    ' which is nonzero, so Multiline is checked.
                    Dim b As Boolean = 0 <> (rwSample.RgxOption And rr.Value)
                    If rr.Checked <> b Then
                        rr.Checked = b
                    End If
                End If
            Next
        End Using
    End Sub

    Private Sub SampleBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SampleBindingSource.CurrentChanged
        ClearOutput()
        Dim r As RegexDataSet.SampleRow = SampleBindingSource.At(Of RegexDataSet.SampleRow)()
        UpdateOptions(r)
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        ' Mono: eine Zeile ohne Sample (die neue Zeile, bevor Mono es anlegt) nicht zur aktuellen machen, sonst stürzt Mono ab.
        Dim cell As DataGridViewCell = DataGridView1.CurrentCell
        If cell IsNot Nothing AndAlso cell.OwningRow.DataBoundItem Is Nothing Then
            ' Steps back to the same column one row up, or clears the current cell when the empty
            ' row is row 0.
            DataGridView1.CurrentCell = If(cell.RowIndex > 0, DataGridView1(cell.ColumnIndex, cell.RowIndex - 1), Nothing)
        End If
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' Monos neue Zeile still übernehmen und neu binden, sonst zeigt Mono sie doppelt oder stürzt ab.
        If DataGridView1.Rows(e.RowIndex).IsNewRow Then
            ' Commits the new row without list-change notifications. The fresh BindingContext then
            ' makes the grid rebind from scratch.
            SampleBindingSource.RaiseListChangedEvents = False
            SampleBindingSource.EndEdit()
            SampleBindingSource.RaiseListChangedEvents = True
            DataGridView1.BindingContext = New BindingContext()
        End If
    End Sub
End Class
