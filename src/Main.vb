Namespace WindowsApplication1
'The main window: Form1 joined into the program, so that Main has a default instance.
Public Class Main
    Inherits Form1

    Protected Overrides Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ChatRoom.Show()
    End Sub
End Class
End Namespace
