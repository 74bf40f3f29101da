''' <summary>
''' TreeView, der nach jedem WM_PAINT das Ereignis PaintEx auslöst.
''' </summary>
Public Class SubclassedTreeview
    Inherits TreeView

    Private Const WM_PAINT As Integer = &HF

    ''' <summary>
    ''' Nachdem die Basisklasse gezeichnet hat.
    ''' </summary>
    Public Event PaintEx As EventHandler

    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        If m.Msg = WM_PAINT Then RaiseEvent PaintEx(Me, EventArgs.Empty)
    End Sub
End Class
