' Chat form that loads a support chat page into its second browser when opened, and can hide
' itself to bring back Main.
Namespace WindowsApplication1
Public Class ChatRoom

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    Private Sub ChatRoom_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        WebBrowser2.Navigate("http://chat.example/support-chat/")
    End Sub

    Private Sub KryptonButton1_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub CrystalClearButton1_Click(sender As System.Object, e As System.EventArgs)
        ' Hiding, unlike Close, keeps this form and its loaded page alive for reuse.
        Me.Hide()
        Main.Show()
    End Sub
End Class
End Namespace
