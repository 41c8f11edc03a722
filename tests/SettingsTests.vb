Imports System.IO

Public Class SettingsTests
    Inherits Ui

    ''' <summary>
    ''' Runs after Ui's constructor, which points DosoDrv and pdfDrv at Dir, so the three graduates
    ''' of Three() are the program's data at every start in these tests.
    ''' </summary>
    Public Sub New()
        WriteAlumni(Dir, Three())
    End Sub

    <Fact>
    Public Sub NewAlumniFolderAndPasswordHoldAtOnceAndAfterRestart()
        ' A second data folder holds one graduate whose kana starts with ﾜ, while the graduates in
        ' Dir read ﾔ or ｻ, so a わ search shows which folder is in use.
        Dim other = Dir & "other/"
        Directory.CreateDirectory(other)
        WriteAlumni(other, Graduate(1260001, 78, "渡辺三郎", "ﾜﾀﾅﾍﾞ ｻﾌﾞﾛｳ", 1, ""))
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ComboBox1.Text = "わ"
                My.frmDoso.ToolStripButton1.PerformClick()
                Assert.Equal("1", My.frmDoso.ToolStripStatusLabel1.Text)
                Assert.Equal({"渡辺三郎"}, Names())
            End Sub,
            Sub(f)
                ' The answer fills frmSet with the new folder and a new password, and gives the
                ' login dialog himitsu, the AdminPass in doso.ini; any other dialog is answered
                ' with OK.
                If TypeOf f Is frmSet Then
                    CType(f, frmSet).TextBox1.Text = other
                    CType(f, frmSet).TextBox4.Text = "atarashii"
                End If
                Login("himitsu", "OK")(f)
            End Sub)
        ' A second Run starts afresh with new form instances and PassOK reset, so the count of 1
        ' and the new password must have been saved, not just held in memory.
        Run(Sub()
                My.frmDoso.Show()
                Assert.Equal("1", My.frmDoso.ToolStripStatusLabel1.Text)
                My.frmDoso.ComboBox1.Text = "わ"
                My.frmDoso.ListBox1.SelectedIndex = 0
                My.frmDoso.Button1.PerformClick()
                ' PassOK is checked after a login answered with atarashii rather than himitsu; No
                ' declines the save prompt.
                Assert.True(PassOK)
            End Sub, Login("atarashii", "No"))
        ' Messages collects across both Runs, so the save prompt was the only message box shown in
        ' this test.
        Assert.Equal({"データの変更を保存しますか。"}, Messages)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ToolStripButton6.PerformClick()
                Assert.Equal("同窓生処理", My.AboutBox1.LabelProductName.Text)
                Assert.Equal("バージョン 1.0.0.0", My.AboutBox1.LabelVersion.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SurveyPdfOpensThroughItsAssociationOrIsMissing()
        ' The system's handler for PDF files is, for this test, one that notes the file it opens.
        Dim opened = Dir & "opened.txt"
        ' A desktop entry under XDG_DATA_HOME/applications and a mimeapps.list under
        ' XDG_CONFIG_HOME make note.sh the PDF handler; it writes the path it is given to
        ' opened.txt.
        Directory.CreateDirectory(Dir & "applications")
        File.WriteAllText(Dir & "note.sh", "echo ""$1"" > " & opened & vbLf)
        File.WriteAllLines(Dir & "applications/note.desktop", {"[Desktop Entry]", "Type=Application", "Name=note", "Exec=sh " & Dir & "note.sh %f", "MimeType=application/pdf;"})
        File.WriteAllLines(Dir & "mimeapps.list", {"[Default Applications]", "application/pdf=note.desktop"})
        ' Only 山田, ID 1230001, gets a PDF in pdfDrv.
        File.WriteAllText(Dir & "1230001.pdf", "%PDF-1.4" & vbLf & "%%EOF" & vbLf)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Dir.TrimEnd("/"c))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Dir.TrimEnd("/"c))
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ComboBox1.Text = "や"
                ' Index 1 of the や list is expected to be 山本, who has no PDF, so nothing opens and
                ' a message box appears instead.
                My.frmDoso.ListBox1.SelectedIndex = 1
                My.frmDoso.ToolStripButton5.PerformClick()
                Assert.False(File.Exists(opened))
                My.frmDoso.ListBox1.SelectedIndex = 0
                My.frmDoso.ToolStripButton5.PerformClick()
            End Sub)
        ' Cleared so later tests see the system's own handlers again.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Nothing)
        Assert.Equal({"この生徒の調査書PDFファイルはありません。"}, Messages)
        ' The handler received the full path: pdfDrv, then the graduate's ID and .pdf.
        Assert.Equal(Dir & "1230001.pdf", File.ReadAllText(opened).Trim())
    End Sub
End Class
