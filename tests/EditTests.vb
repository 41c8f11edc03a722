''' <summary>
''' Tests editing a graduate in the main window: a change is kept only after the right password, and
''' destination codes outside their lists are refused. Each test begins with the alumni file that
''' the constructor writes.
''' </summary>
Public Class EditTests
    Inherits Ui

    Public Sub New()
        WriteAlumni(Dir, Three())
    End Sub

    ''' <summary>
    ''' Edits the first graduate whose reading starts with や and presses Button1, with the password
    ''' passed to Login for the dialogs that follow.
    ''' </summary>
    Private Sub Change(password As String, address As String)
        Run(Sub()
                Dim f = My.frmDoso
                f.Show()
                f.ComboBox1.Text = "や"
                f.ListBox1.SelectedIndex = 0
                f.TextAd1.Text = address
                f.TextTell.Text = "099-999-9999"
                f.TextSinro.Text = "新しい大学"
                f.Button1.PerformClick()
            End Sub, Login(password))
    End Sub

    ''' <summary>
    ''' Selecting index 1 and then 0 forces a new selection, so TextAd1 is read again from the file
    ''' and not left from the edit.
    ''' </summary>
    Private Sub ShownAfterComingBack(address As String)
        Run(Sub()
                Dim f = My.frmDoso
                f.Show()
                f.ComboBox1.Text = "や"
                f.ListBox1.SelectedIndex = 1
                f.ListBox1.SelectedIndex = 0
                Assert.Equal(address, f.TextAd1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordWritesNothingRightOneSaves()
        Change("machigai", "別の住所")
        ' A wrong password gives only this message, and the address stays the one written at the
        ' start.
        Assert.Equal({"パスワードが違います"}, Messages)
        ShownAfterComingBack("テスト市本町1-2")

        Change("himitsu", "テスト市新町9")
        ' Skip(1) passes over the earlier password message; the right password leads to the save
        ' question.
        Assert.Equal({"データの変更を保存しますか。"}, Messages.Skip(1))
        ShownAfterComingBack("テスト市新町9")
        Run(Sub()
                My.frmDoso.Show()
                ' The fuller reading やまだ leaves only the edited graduate at index 0.
                My.frmDoso.ComboBox1.Text = "やまだ"
                My.frmDoso.ListBox1.SelectedIndex = 0
                Assert.Equal("099-999-9999", My.frmDoso.TextTell.Text)
                Assert.Equal("新しい大学", My.frmDoso.TextSinro.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DestinationCodesOutsideTheirListsAreRefused()
        Run(Sub()
                Dim f = My.frmDoso
                f.Show()
                f.ComboBox1.Text = "や"
                f.ListBox1.SelectedIndex = 0
                f.TextBunrui.Text = "A"
                f.TextKeitai.Text = "ｽ"
                Assert.Empty(Messages)
                ' Z and 9 are each refused with a message and the box is reset to 1, giving two
                ' messages in all.
                f.TextBunrui.Text = "Z"
                Assert.Equal("1", f.TextBunrui.Text)
                f.TextKeitai.Text = "9"
                Assert.Equal("1", f.TextKeitai.Text)
            End Sub)
        Assert.Equal({"不正なデータが入力されました。", "不正なデータが入力されました。"}, Messages)
    End Sub
End Class
