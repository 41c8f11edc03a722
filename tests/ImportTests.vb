Imports System.IO

Public Class ImportTests
    Inherits Ui

    ''' <summary>
    ''' A folder of management files of 回生 77 with two classes of 50 record slots: students in
    ''' slots 1 to 3 of class 1 (the third without a sex) and slot 1 of class 2.
    ''' </summary>
    Private Function Kanri(name As String) As String
        ' The path ends with "/" because KanriOpen and MasterOpen put the file names straight
        ' after the folder.
        Dim k = Dir & name & "/"
        Directory.CreateDirectory(k)
        ' KanriOpen reads 回生 and クラス数 from [kanri]; TanninOpen reads year-class keys, so 3-2 is
        ' the third-year teacher of class 2.
        File.WriteAllLines(k & "KANRI.INI", {"[kanri]", "回生=77", "クラス数=2", "[担任]", "1-1=一組先生", "2-1=二組先生", "3-1=三組先生", "3-2=別の先生"})
        ' kitei 0 is expected to get the school's prefix (本町1-2 shows as テスト市本町1-2), while kitei
        ' 999 keeps 他市3-4 as written.
        Dim s = {New Seitokanri With {.ID = 1250001, .Seito = "青木一郎", .kana = "ｱｵｷ ｲﾁﾛｳ", .sex = 1, .Address = "本町1-2", .GakuNo = {101, 101, 101}},
                 New Seitokanri With {.ID = 1250002, .Seito = "井上二美", .kana = "ｲﾉｳｴ ﾌﾀﾐ", .sex = 2, .kitei = 999, .Address = "他市3-4", .GakuNo = {102, 102, 202}},
                 New Seitokanri With {.ID = 1250003, .Seito = "宇野三太", .kana = "ｳﾉ ｻﾝﾀ", .sex = 0}}
        ' c(i Mod 2) gives slots 1 and 3 the university and slot 2 the company, expected to show
        ' as テスト商事営業部 with no 学部.
        Dim c = {New Chousasho With {.sinroBunrui = "1", .sinrosaki1 = "テスト大学", .sinrosaki2 = "工学部", .sinrosaki3 = "情報学科"},
                 New Chousasho With {.sinroBunrui = "A", .sinrosaki1 = "テスト商事", .sinrosaki2 = "営業部", .sinrosaki3 = ""}}
        For i = 0 To 2
            Put(k & KanriFiles(1), s(i), i + 1)
            Put(k & KanriFiles(2), c(i Mod 2), i + 1)
        Next
        ' Record 51 is class 2's first slot: (2 - 1) * 50 + 1.
        Put(k & KanriFiles(1), New Seitokanri With {.ID = 1250051, .Seito = "江藤四郎", .kana = "ｴﾄｳ ｼﾛｳ", .sex = 1, .kitei = 999, .GakuNo = {201, 201, 201}}, 51)
        ' Writing record 100 makes each file hold two classes of 50 slots.
        Put(k & KanriFiles(1), New Seitokanri, 100)
        Put(k & KanriFiles(2), New Chousasho, 100)
        For i = 3 To 5
            Put(k & KanriFiles(i), New Komento, 100)
        Next
        Put(k & KanriFiles(6), New Kojin With {.Birth = #5/6/2007#, .roma = "AOKI Ichiro"}, 1)
        Put(k & KanriFiles(6), New Kojin, 100)
        Return k
    End Function

    ''' <summary>
    ''' データ取込 after the login: answer works AddData, reply answers its message boxes, and
    ''' after runs in the main window once AddData has closed.
    ''' </summary>
    Private Sub Import(answer As Action(Of AddData), Optional reply As String = "Yes", Optional after As Action = Nothing)
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ToolStripButton2.PerformClick()
                If after IsNot Nothing Then after()
            End Sub,
            Sub(f)
                ' Every form other than AddData is answered with the password himitsu and the
                ' given reply.
                If TypeOf f Is AddData Then answer(CType(f, AddData)) Else Login("himitsu", reply)(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportAddsEachStudentOnceAndKeepsTheFolder()
        ' The existing graduate 1250002 is expected to be taken over under the new name, not added
        ' twice, and slot 3, without a sex, is expected to be left out, which leaves 3 records.
        WriteAlumni(Dir, Graduate(1250002, 77, "旧姓二美", "ｷｭｳ ﾌﾀﾐ", 2, ""))
        Dim k = Kanri("kanri")
        Import(Sub(a)
                   a.TextBox1.Text = k
                   a.Button2.PerformClick()
                   ' A second import of the same folder must add nothing, as the count of 3 shows.
                   a.Button2.PerformClick()
                   a.Button3.PerformClick()
               End Sub)
        Assert.Equal({"77回生の管理ファイルのデータを追加します", "77回生の管理ファイルのデータを追加します"}, Messages)
        ' The folder used is kept in doso.ini for the next import.
        Assert.Contains("管理ファイルパス=" & k, IniText("doso.ini"))
        Run(Sub()
                Dim f = My.frmDoso
                f.Show()
                Assert.Equal("3", f.ToolStripStatusLabel1.Text)
                f.ComboBox1.Text = ""
                Assert.Equal({"青木一郎", "井上二美", "江藤四郎"}, Names())
                f.ListBox1.SelectedIndex = 0
                Assert.Equal("第77回生", f.GroupBox2.Text)
                Assert.Equal("テスト市本町1-2", f.TextAd1.Text)
                Assert.Equal("(平成19年5月6日)", f.LblBirth.Text)
                Assert.Equal("テスト大学", f.TextSinro.Text)
                Assert.Equal("工学部", f.TextGakubu.Text)
                ' Row 13 holds each year's teacher: GakuNo 101 means class 1 in every year, so
                ' columns 1 and 3 show 1-1 and 3-1.
                Assert.Equal("一組先生", f.TokkatsuGrid(1, 13).Value)
                Assert.Equal("三組先生", f.TokkatsuGrid(3, 13).Value)
                f.ListBox1.SelectedIndex = 1
                Assert.Equal("他市3-4", f.TextAd1.Text)
                Assert.Equal("テスト商事営業部", f.TextSinro.Text)
                Assert.Equal("", f.TextGakubu.Text)
                ' GakuNo 202 in the third year means class 2, so the teacher comes from key 3-2.
                Assert.Equal("別の先生", f.TokkatsuGrid(3, 13).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelledOrRefusedImportsChangeNothing()
        WriteAlumni(Dir, Graduate(1230001, 75, "山田太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", 1, "テスト大学"))
        Dim k = Kanri("kanri")
        Dim old = Kanri("old")
        ' The old folder's ﾁﾖｳｻｼﾖ is made of the shorter OldChousasho records, which are told
        ' apart only by their length.
        File.Delete(old & KanriFiles(2))
        Put(old & KanriFiles(2), New OldChousasho, 100)
        Import(Sub(a)
                   a.TextBox1.Text = k
                   a.Button2.PerformClick()
                   ' Dir holds no management files, so KanriOpen fails and gives 管理ファイルではありません.
                   a.TextBox1.Text = Dir
                   a.Button2.PerformClick()
                   a.TextBox1.Text = old
                   a.Button2.PerformClick()
               End Sub, "No",
               Sub()
                   ' After the confirmation is answered No and the two refusals, the window is
                   ' usable again and its single record is unchanged.
                   Assert.True(My.frmDoso.Enabled)
                   Assert.Equal("1", My.frmDoso.ToolStripStatusLabel1.Text)
                   My.frmDoso.ComboBox1.Text = "や"
                   My.frmDoso.ListBox1.SelectedIndex = 0
                   Assert.Equal("山田太郎", My.frmDoso.LabelName.Text)
               End Sub)
        Assert.Equal({"77回生の管理ファイルのデータを追加します", "管理ファイルではありません", "NorreRexで調査書ファイルを更新してください"}, Messages)
    End Sub
End Class
