''' <summary>
''' Drives the Login, Main and ChatRoom forms through the Ui helpers and checks what each form does
''' with saved settings, its check boxes, its buttons and its message boxes. Login reads the
''' username and api values that OpenLogin writes into the settings, so each test sets them before
''' it builds the form. Tests that save settings read them back with Reload, so the assertions see
''' what was stored and not just the values in memory. The ChatRoom test closes the window with its
''' close box and then asks Main for another one.
''' </summary>
Public Class JobTests
    Inherits Ui

    Private Shared Function OpenLogin(ByVal username As String, ByVal api As String) As Login
        ' These settings are written before the form is created and shown, so they are already in
        ' place when Login reads them.
        My.MySettings.Default.username = username
        My.MySettings.Default.api = api
        Dim login As New Login()
        login.Show()
        Return login
    End Function

    <Fact>
    Public Sub LoginOpensWithTheSavedValues()
        Dim login As Login = OpenLogin("alice", "key1")
        Assert.Equal("alice", login.TextBox1.Text)
        Assert.Equal("key1", login.TextBox2.Text)
        Assert.True(login.QuaroToCheckBox1.Checked)
        Assert.True(login.QuaroToCheckBox2.Checked)

        ' Blank saved values leave both boxes unticked, and the second box disabled.
        login = OpenLogin("", "")
        Assert.Equal("", login.TextBox1.Text)
        Assert.Equal("", login.TextBox2.Text)
        Assert.False(login.QuaroToCheckBox1.Checked)
        Assert.False(login.QuaroToCheckBox2.Checked)
        Assert.False(login.QuaroToCheckBox2.Enabled)
    End Sub

    <Fact>
    Public Sub RememberUsernameGovernsRememberApiKey()
        Dim login As Login = OpenLogin("alice", "key1")
        ' Unticking the first box disables the second and unticks it; ticking the first again
        ' enables the second.
        Click(login.QuaroToCheckBox1)
        Assert.False(login.QuaroToCheckBox2.Enabled)
        Assert.False(login.QuaroToCheckBox2.Checked)
        Click(login.QuaroToCheckBox1)
        Assert.True(login.QuaroToCheckBox2.Enabled)
    End Sub

    <Fact>
    Public Sub LoginShowsMainAndSavesWhatIsTicked()
        Dim login As Login = OpenLogin("", "old key")
        login.TextBox1.Text = "bob"
        login.TextBox2.Text = "key2"
        Click(login.QuaroToCheckBox1)
        Click(login.QuaroToCheckBox2)
        ' AnswerBoxes closes each message box that the click opens and returns their titles, so
        ' this asserts exactly one box with that title.
        Assert.Equal({"-Login Successful-"}, AnswerBoxes(Sub() Click(login.QuaroToButton2)))
        Assert.True(OpenForms().OfType(Of Main)().Single().Visible)
        ' Reload drops the in-memory values and reads the stored ones, so the asserts check what
        ' the login click saved.
        My.MySettings.Default.Reload()
        Assert.Equal("bob", My.MySettings.Default.username)
        Assert.Equal("", My.MySettings.Default.api)
    End Sub

    <Fact>
    Public Sub LoginWithABlankFieldWarnsAndStays()
        Dim login As Login = OpenLogin("", "")
        login.TextBox2.Text = "key2"
        ' A blank username brings one message box, and a blank key brings two; Main opens in
        ' neither case.
        Assert.Equal(1, AnswerBoxes(Sub() Click(login.QuaroToButton2)).Count)
        login.TextBox1.Text = "bob"
        login.TextBox2.Text = ""
        Assert.Equal(2, AnswerBoxes(Sub() Click(login.QuaroToButton2)).Count)
        Assert.Empty(OpenForms().OfType(Of Main)())
    End Sub

    <Fact>
    Public Sub ChatRoomButtonOpensTheChatRoomAgainAfterItCloses()
        Dim main As New Main()
        main.Show()
        main.Button2.PerformClick()
        Dim first As ChatRoom = OpenForms().OfType(Of ChatRoom)().Single()
        ' The close box disposes the first ChatRoom, so the second click must create a new
        ' instance, which NotSame confirms.
        Click(first.QuaroToCloseControlBox1)
        Assert.True(first.IsDisposed)
        main.Button2.PerformClick()
        Assert.NotSame(first, OpenForms().OfType(Of ChatRoom)().Single())
    End Sub
End Class
