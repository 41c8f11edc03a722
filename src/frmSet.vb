Public Class frmSet

    Private Sub frmSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = DosoDrv
        TextBox2.Text = pdfDrv
        TextBox3.Text = KanriPass
        TextBox4.Text = AdminPass
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The settings go to doso.ini for the next start and to the globals at once; the alumni
        ' files are opened again from the (new) DosoDrv.
        IniFileWrite("doso", "DosoDrv", TextBox1.Text, Dosoini)
        IniFileWrite("doso", "pdfDrv", TextBox2.Text, Dosoini)
        IniFileWrite("doso", "管理ファイルパス", TextBox3.Text, Dosoini)
        IniFileWrite("doso", "AdminPass", TextBox4.Text, Dosoini)
        DosoDrv = TextBox1.Text
        pdfDrv = TextBox2.Text
        KanriPass = TextBox3.Text
        AdminPass = TextBox4.Text
        DosoOpen()
        Close()
    End Sub

    Private Sub frmSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
End Class
