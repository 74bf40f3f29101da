''' <summary>
''' Exercises the form end to end through its menu items, grids and binding source. The tests cover
''' loading, adding, cloning and switching samples, option check boxes, saving, reloading, closing
''' with and without saving, export to an editor, and font reset. Each test writes a sample file and
''' opens the form on it; where it matters, the test reads the file back into a fresh RegexDataSet
''' to see what was written. The file holds two samples: "first", with (\w+) and no Multiline, and
''' "second", with (\d+), text "12 34" and Multiline.
''' </summary>
Public Class StartAndMenuTests

    <Fact>
    Public Sub Start_LoadsSamplesAndOptions_TitleIsFilePath()
        Dim fileName As String = WriteSampleFile()
        Using frm As frmRegexTester08 = OpenForm(fileName)
            ' The window title is the full path of the loaded file.
            Assert.Equal(fileName, frm.Text)
            Assert.Equal({"first", "second"}, frm.DTS.Sample.Select(Function(r) r.Description).ToArray())
            Assert.Equal(8, frm.DTS.RgxOption.Count)
            Assert.Equal("(\w+)", frm.rtbSearchpattern.OneLineText())
            Assert.False(OptionRow(frm, RegexOptions.Multiline).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SampleList_KeepsAddedSample_BoxesFollowCurrentSample()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            ' Wie ein Benutzer: in die neue Zeile klicken, den Namen tippen, Return.
            Dim grid As DataGridView = frm.DataGridView1
            For Each name As String In {"third", "fourth"}
                ' NewRowIndex is the grid's empty placeholder row, and typing there is how a user
                ' adds a sample.
                grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(0)
                grid.BeginEdit(True)
                grid.EditingControl.Text = name
                grid.NotifyCurrentCellDirty(True)
                ' ProcessEnterKey is not public, so reflection stands in for pressing Return,
                ' which commits the edit and the new row.
                GetType(DataGridView).GetMethod("ProcessEnterKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {Keys.Enter})
                Application.DoEvents()
            Next
            ' Both added rows must be kept, in order, after the two loaded ones.
            Assert.Equal({"first", "second", "third", "fourth"}, frm.DTS.Sample.Select(Function(r) r.Description).ToArray())
            ' Position 1 is the second sample, so the boxes must show its pattern and text.
            frm.SampleBindingSource.Position = 1
            Assert.Equal("(\d+)", frm.rtbSearchpattern.Text)
            Assert.Equal("12 34", frm.rtbToParse.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckedOptions_AreOredIntoTheCurrentSample_AndFollowSampleSwitch()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            OptionRow(frm, RegexOptions.IgnoreCase).Checked = True
            OptionRow(frm, RegexOptions.Singleline).Checked = True
            ' IgnoreCase (1) Or Singleline (16) is stored as 17 in the current sample.
            Assert.Equal(RegexOptions.IgnoreCase Or RegexOptions.Singleline, CType(CurrentSample(frm).RgxOption, RegexOptions))
            OptionRow(frm, RegexOptions.Singleline).Checked = False
            ' Unchecking clears just that bit, which leaves 1.
            Assert.Equal(RegexOptions.IgnoreCase, CType(CurrentSample(frm).RgxOption, RegexOptions))

            ' Das zweite Sample zeigt seine eigenen Optionen; beim Zurückwechseln gelten wieder die ersten.
            frm.SampleBindingSource.Position = 1
            ' The check boxes are refilled from the second sample's value, Multiline (2).
            Assert.True(OptionRow(frm, RegexOptions.Multiline).Checked)
            Assert.False(OptionRow(frm, RegexOptions.IgnoreCase).Checked)
            Assert.Equal(RegexOptions.Multiline, CType(frm.DTS.Sample(1).RgxOption, RegexOptions))
            frm.SampleBindingSource.Position = 0
            Assert.True(OptionRow(frm, RegexOptions.IgnoreCase).Checked)
            Assert.False(OptionRow(frm, RegexOptions.Multiline).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingSample_ClearsTheOutput()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            frm.ParseToolStripMenuItem.PerformClick()
            Assert.NotEqual(0, frm.tlvMatches.Nodes.Count)
            frm.SampleBindingSource.Position = 1
            ' Both outputs are emptied when Position changes.
            Assert.Equal(0, frm.tlvMatches.Nodes.Count)
            Assert.Equal("", frm.rtbReplaceResult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesAllSamplesWithTheirOptions()
        Dim fileName As String = WriteSampleFile()
        Using frm As frmRegexTester08 = OpenForm(fileName)
            ' Getippt, das Feld hat noch den Fokus.
            frm.rtbComments.Focus()
            frm.rtbComments.Text = "typed"
            ' Wie ein Klick auf das Häkchen von IgnoreCase, noch nicht übernommen.
            Dim cell As DataGridViewCheckBoxCell = frm.OptionGrid.Rows.Cast(Of DataGridViewRow)().First( _
                Function(r) DirectCast(r.DataBoundItem, DataRowView).Row Is OptionRow(frm, RegexOptions.IgnoreCase)).Cells(0)
            frm.OptionGrid.CurrentCell = cell
            frm.OptionGrid.BeginEdit(False)
            ' Sets the editing value without ending the edit, as a click on the check box does
            ' before the cell is left.
            cell.EditingCellFormattedValue = True
            frm.OptionGrid.NotifyCurrentCellDirty(True)
            frm.SaveToolStripMenuItem.PerformClick()
        End Using
        Using ds As New RegexDataSet
            ' Emptied first, so the rows checked come from the file alone.
            ds.Clear()
            ds.ReadXml(fileName)
            Assert.Equal(2, ds.Sample.Count)
            Assert.Equal("typed", ds.Sample(0).Comment)
            Assert.Equal(CInt(RegexOptions.IgnoreCase), ds.Sample(0).RgxOption)
            Assert.Equal(CInt(RegexOptions.Multiline), ds.Sample(1).RgxOption)
            ' The Checked flag of the option table is saved along with the samples.
            Assert.True(ds.RgxOption.FindByValue(RegexOptions.IgnoreCase).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Reload_DropsUnsavedChanges()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            frm.DTS.Sample(0).Searchpattern = "changed"
            frm.ReloadToolStripMenuItem.PerformClick()
            Assert.Equal("(\w+)", frm.DTS.Sample(0).Searchpattern)
            Assert.Equal(2, frm.DTS.Sample.Count)
        End Using
    End Sub

    <Fact>
    Public Sub QuitNoSave_ClosesWithoutWriting()
        Dim fileName As String = WriteSampleFile()
        Dim before As String = IO.File.ReadAllText(fileName)
        ' No Using here, because the menu item closes the form itself.
        Dim frm As frmRegexTester08 = OpenForm(fileName)
        frm.DTS.Sample(0).Searchpattern = "changed"
        frm.QuitNoSaveToolStripMenuItem.PerformClick()
        Assert.True(frm.IsDisposed OrElse Not frm.Visible)
        ' After Quit without saving, settings are not saved on exit either.
        Assert.False(Global.RegexTester08.My.MyProject.Application.SaveMySettingsOnExit)
        ' The file text must be unchanged despite the edited pattern.
        Assert.Equal(before, IO.File.ReadAllText(fileName))
    End Sub

    <Fact>
    Public Sub Closing_SavesFileAndRemembersItsName()
        Dim fileName As String = WriteSampleFile()
        Dim frm As frmRegexTester08 = OpenForm(fileName)
        frm.rtbSearchpattern.Text = "changed"
        ' Set to another name first, so the assertion shows that Close writes the loaded file's
        ' name back.
        Global.RegexTester08.My.MySettings.Default.SampleFile = "other.xml"
        frm.Close()
        Assert.Equal(fileName, Global.RegexTester08.My.MySettings.Default.SampleFile)
        Using ds As New RegexDataSet
            ds.Clear()
            ds.ReadXml(fileName)
            Assert.Equal("changed", ds.Sample(0).Searchpattern)
        End Using
    End Sub

    <Fact>
    Public Sub CloneSample_AddsCopyWithOwnID()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            frm.CloneSampleToolStripMenuItem.PerformClick()
            ' The copy of the first sample is appended as the third row.
            Assert.Equal(3, frm.DTS.Sample.Count)
            Dim original As RegexDataSet.SampleRow = frm.DTS.Sample(0)
            Dim clone As RegexDataSet.SampleRow = frm.DTS.Sample(2)
            ' Only SampleID differs; the text fields are copied.
            Assert.NotEqual(original.SampleID, clone.SampleID)
            Assert.Equal(original.Description, clone.Description)
            Assert.Equal(original.Searchpattern, clone.Searchpattern)
            Assert.Equal(original.ToParse, clone.ToParse)
            Assert.Equal(original.Comment, clone.Comment)
            ' Bei leerer Liste fügt CloneSample nichts hinzu und wirft nicht.
            frm.DTS.Sample.Clear()
            frm.CloneSampleToolStripMenuItem.PerformClick()
            Assert.Equal(0, frm.DTS.Sample.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Export_HandsPlainAndVBPatternToTheEditor()
        ' Ein eigener "notepad" vorn im PATH kopiert die übergebene Datei.
        Dim folder As String = NewTempFolder()
        Dim copy As String = IO.Path.Combine(folder, "copy.txt")
        Dim editor As String = IO.Path.Combine(folder, "notepad")
        ' A shell script named notepad copies its first argument to copy.txt. It needs /bin/sh and
        ' chmod, so the test runs only on Unix-like systems.
        IO.File.WriteAllText(editor, "#!/bin/sh" & vbLf & "cp ""$1"" '" & copy & "'" & vbLf)
        Process.Start("chmod", "+x " & editor).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first in PATH makes starting "notepad" find the script instead of a
        ' real editor.
        Environment.SetEnvironmentVariable("PATH", folder & IO.Path.PathSeparator & path)
        Try
            Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
                frm.rtbSearchpattern.Text = """(\w+)" & vbLf & """"
                frm.ExportToolStripMenuItem.PerformClick()
            End Using
            Dim waited As Integer
            ' The editor is started without waiting, so the test polls every 100 ms for up to 10
            ' seconds until the copy exists.
            While Not IO.File.Exists(copy) AndAlso waited < 10000
                Threading.Thread.Sleep(100)
                waited += 100
            End While
            Dim lines() As String = IO.File.ReadAllLines(copy)
            ' lines(1) holds the plain pattern with its line break removed.
            Assert.Equal("""(\w+)""", lines(1))
            ' lines(4) holds the VB form, with each quote doubled as inside a VB string literal.
            Assert.Equal("""""(\w+)""""", lines(4))
        Finally
            ' Restores PATH for later tests in the same process, even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    <Fact>
    Public Sub ResetFonts_ResetsFontAndColours()
        Using frm As frmRegexTester08 = OpenForm(WriteSampleFile())
            Dim rtb As RichTextBox = frm.rtbToParse
            rtb.SelectAll()
            rtb.SelectionFont = New Font(rtb.Font, FontStyle.Bold)
            rtb.SelectionColor = Color.Red
            frm.ResetFontsToolStripMenuItem.PerformClick()
            rtb.Select(1, 1)
            Assert.False(rtb.SelectionFont.Bold)
            ' Compared as ARGB, so a named Color and an unnamed one with the same value count as
            ' equal.
            Assert.Equal(rtb.ForeColor.ToArgb(), rtb.SelectionColor.ToArgb())
        End Using
    End Sub
End Class
