Namespace Global.System.Windows.Forms

    ''' <summary>
    ''' MenuStrip, der für jeden Klick auf einen Eintrag ohne Untereinträge ItemClick mit dem
    ''' ganzen Menüpfad auslöst, z.B. "&amp;File\&amp;Reload".
    ''' </summary>
    Public Class MenuStripEx
        Inherits MenuStrip
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' Carries the path of the clicked item from the top-level menu down, as built in
        ''' Item_Click.
        ''' </summary>
        Public Class ItemClickEventArgs
            Inherits EventArgs

            Public ReadOnly FullCaption As String

            Public Sub New(ByVal FullCaption As String)
                Me.FullCaption = FullCaption
            End Sub
        End Class

        ''' <summary>
        ''' Raised once per click on a hooked item; Sender is this strip, not the clicked item.
        ''' </summary>
        Public Event ItemClick(ByVal Sender As Object, ByVal e As ItemClickEventArgs)

        ''' <summary>
        ''' Nothing to prepare here; handlers are attached in EndInit, once every item has been
        ''' added.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Erst hier sind alle Einträge angelegt.
        ''' </summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            HookItems(Items)
        End Sub

        ''' <summary>
        ''' Recurses into items that have drop-down children and hooks only the rest, so an item
        ''' that opens a submenu never raises ItemClick itself, while separators and non-menu items
        ''' are hooked too. A second EndInit hooks every item again, so each click would then raise
        ''' ItemClick twice.
        ''' </summary>
        Private Sub HookItems(ByVal Items As ToolStripItemCollection)
            For Each item As ToolStripItem In Items
                Dim menuItem As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
                If menuItem IsNot Nothing AndAlso menuItem.HasDropDownItems Then
                    HookItems(menuItem.DropDownItems)
                Else
                    AddHandler item.Click, AddressOf Item_Click
                End If
            Next
        End Sub

        Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As ToolStripItem = DirectCast(sender, ToolStripItem)
            Dim caption As String = item.Text
            ' Walks OwnerItem up to the top level and puts each Text in front, so Reload under
            ' File gives "&File\&Reload"; a top-level item without a submenu yields only its own
            ' text.
            While item.OwnerItem IsNot Nothing
                item = item.OwnerItem
                caption = item.Text & "\" & caption
            End While
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(caption))
        End Sub
    End Class
End Namespace
