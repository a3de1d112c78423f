''' <summary>
''' Lets any control accept drags by turning on AllowDrop and wiring handlers for drag enter and
''' drop; on enter, every drop effect is offered.
''' </summary>
Module DragDropSupport
    Public Sub AddDragDropSupportOn(ByVal ctrl As Control)
        ctrl.AllowDrop = True
        AddHandler ctrl.DragDrop, AddressOf OnDragDrop
        AddHandler ctrl.DragEnter, AddressOf OnDragEnter
    End Sub

    Private Sub OnDragDrop(ByVal sender As Object, ByVal e As DragEventArgs)

    End Sub

    Private Sub OnDragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        e.Effect = DragDropEffects.All
    End Sub
End Module
