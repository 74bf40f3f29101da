''' <summary>
''' MessageBox, die durch verkettete Aufrufe aufgebaut wird.
''' </summary>
Public Module modMessageBox

    ''' <summary>
    ''' Each call starts a new box with empty text, caption "" and an OK button.
    ''' </summary>
    Public Function NewMessageBox() As clsMessageBox
        Return New clsMessageBox
    End Function

    ''' <summary>
    ''' Fügt die Teile aneinander; ein "\n" im Text wird zum Zeilenumbruch.
    ''' </summary>
    Public Function JoinLines(ByVal ParamArray Parts() As Object) As String
        ' Parts that are Nothing add no text. Only the two characters backslash and n are
        ' replaced, so ("a\n", 3) gives "a", a line break, then "3".
        Return String.Concat(Parts).Replace("\n", Environment.NewLine)
    End Function

    Public Class clsMessageBox
        ''' <summary>
        ''' Grows with every AppendLines call and is never cleared, so a repeated Show shows the
        ''' same text again.
        ''' </summary>
        Private ReadOnly _Text As New System.Text.StringBuilder
        Private _Owner As IWin32Window
        Private _Caption As String = ""
        Private _Buttons As MessageBoxButtons = MessageBoxButtons.OK

        ''' <summary>
        ''' Jeder Aufruf schließt seinen Text mit einem Zeilenumbruch ab.
        ''' </summary>
        Public Function AppendLines(ByVal ParamArray Parts() As Object) As clsMessageBox
            _Text.AppendLine(JoinLines(Parts))
            Return Me
        End Function

        ''' <summary>
        ''' Formatting happens first, so a "\n" that comes from an argument is also turned into a
        ''' line break.
        ''' </summary>
        Public Function FormatLine(ByVal Format As String, ByVal ParamArray Args() As Object) As clsMessageBox
            Return AppendLines(String.Format(Format, Args))
        End Function

        Public Function Owner(ByVal Value As IWin32Window) As clsMessageBox
            _Owner = Value
            Return Me
        End Function

        Public Function Caption(ByVal Value As String) As clsMessageBox
            _Caption = Value
            Return Me
        End Function

        Public Function Buttons(ByVal Value As MessageBoxButtons) As clsMessageBox
            _Buttons = Value
            Return Me
        End Function

        Public Function Show() As DialogResult
            Return MessageBox.Show(_Owner, _Text.ToString(), _Caption, _Buttons)
        End Function
    End Class
End Module
