Imports System.Drawing

Public Class MainWindowTests
    Inherits Ui

    Public Sub New()
        WriteAlumni(Dir, Three())
        ' Only ID 1230001 gets a photo, so 山本花子 shows none and 山田太郎 shows one.
        Using b As New Bitmap(30, 40)
            b.Save(Dir & "1230001.jpg", Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    <Fact>
    Public Sub ReadingAndYearGroupListAndSelectionShowsRecord()
        Run(Sub()
                Dim f = My.frmDoso
                f.Show()
                ' Nothing is listed until a reading is typed.
                Assert.Empty(Names())
                Assert.Equal("3", f.ToolStripStatusLabel1.Text)
                f.ComboBox1.Text = "や"
                Assert.Equal({"山田太郎", "山本花子"}, Names())
                ' ComboBox2 holds すべて and then each 回生 in the order it first appears in the file.
                Assert.Equal({"すべて", "75回生", "76回生"}, f.ComboBox2.Items.Cast(Of String).ToArray())
                ' Index 2 is 76回生, which narrows the や list to one graduate.
                f.ComboBox2.SelectedIndex = 2
                Assert.Equal({"山本花子"}, Names())
                Assert.Equal("1", f.ToolStripStatusLabel3.Text)
                f.ListBox1.SelectedIndex = 0
                Assert.Equal("第76回生", f.GroupBox2.Text)
                Assert.Equal("女", f.LabelSex.Text)
                Assert.Null(f.PictureBox1.Image)

                f.ComboBox2.SelectedIndex = 0
                f.ListBox1.SelectedIndex = 0
                Assert.Equal("山田太郎", f.LabelName.Text)
                Assert.Equal("ﾔﾏﾀﾞ ﾀﾛｳ", Trim(f.LabelKana.Text))
                Assert.Equal("(平成17年4月2日)", f.LblBirth.Text)
                Assert.Equal("男", f.LabelSex.Text)
                Assert.Equal("テスト市本町1-2", f.TextAd1.Text)
                Assert.Equal("サンプル市立第一中学校", f.LabelChugaku.Text)
                Assert.Equal("テスト大学", f.TextSinro.Text)
                ' The average is shown to one decimal place by hyouteiStr.
                Assert.Equal("4.3", f.LabelHAV.Text)
                Assert.Equal("野球部", f.TokkatsuGrid(1, 6).Value)
                Assert.Equal("学級委員長", f.TokkatsuGrid(1, 9).Value)
                Assert.Equal("副委員長", f.TokkatsuGrid(2, 10).Value)
                Assert.Equal(3, f.TokkatsuGrid(3, 12).Value)
                Assert.Equal("高橋", f.TokkatsuGrid(3, 13).Value)
                Assert.NotNull(f.PictureBox1.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadingsCompareAsHiraganaAndDatesInEraForm()
        MemoText = "ｶﾞｯｺｳ ﾊﾟﾝ"
        ' Half-width kana are widened and each katakana is moved down by &H60 to hiragana; the
        ' half-width space becomes a full-width one.
        kanaTrs()
        Assert.Equal("がっこう　ぱん", MemoText)
        ' The day before Heisei's start is still 昭和64, and its start day itself gives 元年.
        Assert.Equal("昭和64年1月7日", NengouTrs(#1/7/1989#, 1))
        Assert.Equal("平成元年1月8日", NengouTrs(#1/8/1989#, 1))
        Assert.Equal("令和元年5月1日", NengouTrs(#5/1/2019#, 1))
        ' Spaces, full-width spaces and NULs are all trimmed from the end.
        Assert.Equal("ab", TextUp("ab  　" & ChrW(0)))
        Assert.Equal(75, ikInt("75回生"))
        ' 312 / 100 = 3.12, whose whole-number part is the class in a 組 * 100 + 番号 value.
        Assert.Equal(3, ikInt(312 / 100))
        ' Zero means no average is recorded, so the text is empty.
        Assert.Equal("", hyouteiStr(0))
    End Sub
End Class
