Public Class frmLogin

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Only the administrator password of doso.ini sets PassOK; it then holds until the program ends.
        If PasswordTextBox.Text = AdminPass Then
            PassOK = True
        Else
            MessageBox.Show("パスワードが違います", "ログイン")
        End If
        Close()
    End Sub

    Private Sub frmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
End Class
