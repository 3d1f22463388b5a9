''' <summary>
''' Lets the user move a control with the mouse: press on it, drag, release.
''' </summary>
Public Class ClsCapture
    Private Shared grip As Point

    Public Shared Sub CaptureMe(ByVal c As Control)
        AddHandler c.MouseDown, AddressOf Press
        AddHandler c.MouseMove, AddressOf Drag
    End Sub

    Private Shared Sub Press(ByVal sender As Object, ByVal e As MouseEventArgs)
        grip = e.Location
    End Sub

    Private Shared Sub Drag(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Dim c As Control = CType(sender, Control)
            c.Location = New Point(c.Left + e.X - grip.X, c.Top + e.Y - grip.Y)
        End If
    End Sub
End Class
