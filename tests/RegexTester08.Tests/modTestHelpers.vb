''' <summary>
''' Hilfen der Tests: Sample-Dateien im Temp-Ordner und das Hauptfenster darauf.
''' </summary>
Friend Module modTestHelpers

    Friend Function NewTempFolder() As String
        ' GetRandomFileName yields a fresh name on each call, so every test gets its own folder
        ' and no two tests share files.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Zwei Samples, geschrieben mit dem Dataset des Programms; das zweite hat Multiline.
    ''' </summary>
    Friend Function WriteSampleFile() As String
        Dim fileName As String = IO.Path.Combine(NewTempFolder(), "RegexDataset.xml")
        Using ds As New RegexDataSet
            ds.Sample.AddSampleRow("first", "(\w+)", "<$1>", "ab cd", "comment", 0)
            ' The last argument fills the options column with a RegexOptions value; the first
            ' sample passes 0, which means no options.
            ds.Sample.AddSampleRow("second", "(\d+)", "", "12 34", "", RegexOptions.Multiline)
            ds.WriteXml(fileName)
        End Using
        Return fileName
    End Function

    Friend Function OpenForm(ByVal SampleFile As String) As frmRegexTester08
        ' The setting is assigned before the form is created, so anything the form reads from it
        ' at startup sees this file.
        Global.RegexTester08.My.MySettings.Default.SampleFile = SampleFile
        Dim frm As New frmRegexTester08
        frm.Show()
        ' Lets queued window messages from Show be handled before the test inspects the form.
        Application.DoEvents()
        Return frm
    End Function

    Friend Function CurrentSample(ByVal frm As frmRegexTester08) As RegexDataSet.SampleRow
        Return frm.SampleBindingSource.At(Of RegexDataSet.SampleRow)()
    End Function

    Friend Function OptionRow(ByVal frm As frmRegexTester08, ByVal [Option] As RegexOptions) As RegexDataSet.RgxOptionRow
        ' Typed-dataset key lookup; it returns Nothing when no row has this value.
        Return frm.DTS.RgxOption.FindByValue([Option])
    End Function
End Module
