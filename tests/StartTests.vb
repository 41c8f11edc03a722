''' <summary>
''' Checks that the main window shows the school name from IKsystem32.INI or a default, and that
''' IniFileWrite and IniFileRead round-trip values per section and key.
''' </summary>
Public Class StartTests
    Inherits Ui

    <Fact>
    Public Sub MainWindowShowsSchoolNameOrDefault()
        Run(Sub()
                My.frmDoso.Show()
                Assert.Equal("同窓生処理", My.frmDoso.Text)
                Assert.Equal("テスト高等学校", My.frmDoso.ToolStripStatusLabel2.Text)
            End Sub)
        ' With only the section header left, 学校名 is missing and the label shows the default name.
        Ini("IKsystem32.INI", "[iksystem]")
        Run(Sub()
                My.frmDoso.Show()
                Assert.Equal("〇〇県立見本高等学校", My.frmDoso.ToolStripStatusLabel2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingWrittenIsReadBack()
        ' The path uses backslashes and a step back through sub, which must exist.
        Dim f As String = Dir.Replace("/", "\") & "sub\..\set.ini"
        IO.Directory.CreateDirectory(Dir & "sub")
        IniFileWrite("doso", "管理ファイルパス", "C:\管理\", f)
        IniFileWrite("other", "管理ファイルパス", "x", f)
        IniFileWrite("doso", "管理ファイルパス", "D:\新しい\", f)
        Assert.Equal("D:\新しい\", IniFileRead("doso", "管理ファイルパス", "", f))
        Assert.Equal("x", IniFileRead("other", "管理ファイルパス", "", f))
        Assert.Equal("既定", IniFileRead("doso", "AdminPass", "既定", f))
        Assert.Equal("既定", IniFileRead("doso", "AdminPass", "既定", Dir & "none.ini"))
    End Sub
End Class
