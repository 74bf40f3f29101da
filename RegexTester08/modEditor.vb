Public Module modEditor

    ''' <summary>
    ''' Schreibt Text in eine temporäre .txt-Datei und öffnet sie im Texteditor notepad.
    ''' </summary>
    Public Sub LaunchEditorWith(ByVal Text As String)
        Dim fileName As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
        IO.File.WriteAllText(fileName, Text)
        Process.Start("notepad", """" & fileName & """")
    End Sub
End Module
