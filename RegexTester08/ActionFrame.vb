Namespace Global.System

    ''' <summary>
    ''' Klammert einen Block: Enter führt EnterAction aus, Dispose des Ergebnisses ExitAction,
    ''' z.B. Using frame.Enter ... End Using.
    ''' </summary>
    Public Class ActionFrame
        Implements IDisposable

        Private ReadOnly _EnterAction As Action
        Private ReadOnly _ExitAction As Action

        Public Sub New(ByVal EnterAction As Action, ByVal ExitAction As Action)
            _EnterAction = EnterAction
            _ExitAction = ExitAction
        End Sub

        Public Function Enter() As IDisposable
            _EnterAction()
            Return Me
        End Function

        Public Sub ExecuteExit() Implements IDisposable.Dispose
            _ExitAction()
        End Sub
    End Class
End Namespace
