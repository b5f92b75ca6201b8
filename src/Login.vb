Namespace WindowsApplication1
Public Class Login

    ''' <summary>
    ''' Fills both fields from the saved settings and ticks each remember box when its value was
    ''' saved, so a remembered entry stays remembered on the next submit.
    ''' </summary>
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = My.Settings.username
        TextBox2.Text = My.Settings.api

        If TextBox1.Text = "" Then
        Else
            QuaroToCheckBox1.Checked = True

        End If

        If TextBox2.Text = "" Then
        Else
            QuaroToCheckBox2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub QuaroToButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaroToButton1.Click
        End

    End Sub

    ''' <summary>
    ''' Saves or clears each setting according to its checkbox before validating, so a rejected
    ''' blank submit still overwrites what was stored.
    ''' </summary>
    Private Sub QuaroToButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaroToButton2.Click
        If QuaroToCheckBox1.Checked = True Then
            My.Settings.username = TextBox1.Text
            My.Settings.Save()
            My.Settings.Reload()

        Else
            My.Settings.username = ""
            My.Settings.Save()
            My.Settings.Reload()
        End If

        If QuaroToCheckBox2.Checked = True Then
            My.Settings.api = TextBox2.Text
            My.Settings.Save()
            My.Settings.Reload()

        Else
            My.Settings.api = ""
            My.Settings.Save()
            My.Settings.Reload()
        End If


        ' Both fields are required; a blank API field also shows a hint on where to get the token.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("You can not Leave the Username or API field Blank.")
            If TextBox2.Text = "" Then
                MsgBox("To get the API, log in at quaroto.com to get it.")
            End If
        Else
            MsgBox("You Have Successfully been logged into QuaroTo!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "-Login Successful-")
            Main.Show()
            ' Each value is escaped so characters such as spaces or ampersands cannot break the
            ' query string.
            Main.WebBrowser1.Navigate("https://quaroto.com/mobile/mini/index.php?username=" + Uri.EscapeDataString(TextBox1.Text) + "&apiToken=" + Uri.EscapeDataString(TextBox2.Text))
        End If

    End Sub


    ''' <summary>
    ''' Unticking the username box unticks and disables the API box, so the token is never
    ''' remembered without the username.
    ''' </summary>
    Private Sub QuaroToCheckBox1_CheckedChanged(ByVal sender As System.Object) Handles QuaroToCheckBox1.CheckedChanged
        If QuaroToCheckBox1.Checked = False Then
            QuaroToCheckBox2.Enabled = False
            QuaroToCheckBox2.Checked = False
        Else
            QuaroToCheckBox2.Enabled = True

        End If
    End Sub
End Class
End Namespace
