Imports System.IO

Module Module1
    '--設定ファイル (IKsystem32.INI: 学校設定、doso.ini: 同窓生処理の設定)
    Public IKDrv As String
    Public IKini As String
    Public Dosoini As String
    Public SchoolName As String
    Public eSchoolName As String
    Public SchoolAdd As String
    Public eSchoolAdd As String
    Public SchoolTell As String
    Public SchoolYuubin As String
    Public SchoolSet As String
    Public eSchoolSet As String
    Public SchoolKatei As String
    Public SchoolGakka As String
    Public eSchoolKatei As String
    Public eSchoolGakka As String
    Public SchoolKobe As String       '生徒住所の既定（kitei が 999 以外の住所の前に付ける）
    Public ChugakuKobe As String
    Public SchoolMaster As String
    Public eSchoolMaster As String
    Public Classname(12) As String
    Public GakkiType As Integer
    Public GakkiStr(3) As String
    Public HrIndex As Integer
    Public GakuStr(3) As String
    Public photoDrv As String         '写真のフォルダ（ID.jpg）
    Public DosoDrv As String          '同窓生ファイルのフォルダ
    Public pdfDrv As String           '調査書PDFのフォルダ（ID.pdf）
    Public KanriPass As String        '管理ファイルのフォルダ
    Public AdminPass As String
    Public PassOK As Boolean          '管理者としてログイン済み

    '--コード表 (Code.ini、コード 0 から 100)
    Public ChugakuName(100) As String
    Public HrName(100) As String
    Public BukatsuName(100) As String

    '--同窓生処理
    Public sexStr(2) As String
    Public Tempstr As String
    Public MemoText As String
    Public NameDispOK As Boolean
    Public DataSu As Integer          '同窓生ファイルのレコード数
    ''' <summary>
    ''' The items of frmFind's columns 0 to 17; frmSum tallies 1 to 17.
    ''' </summary>
    Public fKoumoku() As String = {"番号", "回生", "氏名", "ふりがな", "性別", "生年月日", "郵便番号", "住所", "電話番号", _
        "出身中学", "進路先", "進路分類", "進路形態", "保護者氏名", "卒業年月日", "卒業生番号", "課程", "学科"}
    Public Uname() As String          '検索結果の行ごとの進路先（sinrosaki1）
    Public TitleStr As String
    Public RedtoItakic As Boolean
    Public Gprint As Integer

    '--管理ファイルの取り込み
    Public SeitoDrv As String
    Public KanriOK As Boolean
    Public kai1 As Integer            '管理ファイルの回生
    Public ClassMax As Integer        '管理ファイルのクラス数
    Public Tannin(2, 99) As String    '担任（学年 0 から 2、組）
    ''' <summary>
    ''' The management files that KanriOpen looks for; MasterOpen opens the last six as files 1,
    ''' 2 and 11 to 14.
    ''' </summary>
    Public KanriFiles() As String = {"KANRI.INI", "ｾｲﾄ.DAT", "ﾁﾖｳｻｼﾖ", "ｺﾒﾝﾄ1.DAT", "ｺﾒﾝﾄ2.DAT", "ｺﾒﾝﾄ3.DAT", "ｺﾒﾝﾄ4.DAT"}

    ''' <summary>
    ''' 同窓生データ: file 22, DosoDrv &amp; "DOSO.DAT", one record per graduate.
    ''' </summary>
    Structure douso
        Dim ID As Integer
        Dim kaisei As Short                         '回生
        <VBFixedString(20)> Dim namae As String
        <VBFixedString(30)> Dim kana As String
        <VBFixedString(20)> Dim namae0 As String
        <VBFixedString(30)> Dim kana0 As String
        <VBFixedString(30)> Dim roma As String
        Dim sex As Short                            '1 男 2 女
        Dim Birth As Date
        <VBFixedString(10)> Dim katei As String
        <VBFixedString(20)> Dim gakka As String
        <VBFixedString(8)> Dim Tban As String       '郵便番号
        <VBFixedString(80)> Dim Address As String
        <VBFixedString(60)> Dim Address2 As String
        <VBFixedString(15)> Dim Tell As String
        <VBFixedString(20)> Dim parentmei As String
        <VBFixedString(30)> Dim parentkana As String
        Dim ChugakuCode As Short
        Dim IntoDate As Date
        <VBFixedString(10)> Dim Into As String
        Dim GradDate As Date
        <VBFixedString(10)> Dim GradType As String
        Dim GradNo As Integer
        Dim gaku As Short
        <VBFixedString(1)> Dim sinroBunrui As String
        <VBFixedString(1)> Dim sinroKeitai As String
        <VBFixedString(100)> Dim sinrosaki1 As String
        <VBFixedString(30)> Dim sinrosaki2 As String
        <VBFixedString(30)> Dim sinrosaki3 As String
        <VBFixedArray(2)> Dim GakuNo() As Short     '組 * 100 + 番号、学年ごと
        <VBFixedArray(2), VBFixedString(20)> Dim HRtannin() As String
        <VBFixedArray(2)> Dim abDay() As Short
        <VBFixedArray(8)> Dim absent() As Short
        <VBFixedArray(8)> Dim HomeRoom() As Short
        <VBFixedArray(2)> Dim Bukatudou1() As Short
        <VBFixedArray(2)> Dim Bukatudou2() As Short
        <VBFixedArray(2)> Dim Bukatudou3() As Short
        <VBFixedArray(0)> Dim kav() As Single       '評定平均値
        <VBFixedString(600)> Dim TokkiData As String
    End Structure

    ''' <summary>
    ''' 同窓生の索引: file 21, DosoDrv &amp; "DOSOIDX.DAT", at the same record number as DOSO.DAT.
    ''' </summary>
    Structure DosoIndex
        Dim id As Integer
        <VBFixedString(30)> Dim kana As String
    End Structure

    ''' <summary>
    ''' 管理ファイルの生徒: file 1, "ｾｲﾄ.DAT", 50 records per class.
    ''' </summary>
    Structure Seitokanri
        Dim ID As Integer
        <VBFixedString(20)> Dim Seito As String
        <VBFixedString(30)> Dim kana As String
        Dim sex As Short
        <VBFixedArray(2)> Dim GakuNo() As Short
        <VBFixedString(8)> Dim Tban As String
        <VBFixedString(60)> Dim Address As String
        <VBFixedString(60)> Dim Address2 As String
        <VBFixedString(15)> Dim Tell As String
        Dim kitei As Short
        Dim ChugakuCode As Short
        Dim IntoDate As Date
        <VBFixedString(10)> Dim Into As String
        Dim GradDate As Date
        <VBFixedString(10)> Dim GradType As String
        <VBFixedArray(2)> Dim abDay() As Short
        <VBFixedArray(8)> Dim absent() As Short
    End Structure

    ''' <summary>
    ''' 管理ファイルの調査書: file 2, "ﾁﾖｳｻｼﾖ", at the student's record number.
    ''' </summary>
    Structure Chousasho
        Dim GradNo As Integer
        Dim gaku As Short
        <VBFixedString(20)> Dim parentmei As String
        <VBFixedString(30)> Dim parentkana As String
        <VBFixedString(1)> Dim sinroBunrui As String
        <VBFixedString(1)> Dim sinrosaki0 As String
        <VBFixedString(40)> Dim sinrosaki1 As String
        <VBFixedString(30)> Dim sinrosaki2 As String
        <VBFixedString(30)> Dim sinrosaki3 As String
        <VBFixedArray(8)> Dim HomeRoom() As Short
        <VBFixedArray(2)> Dim Bukatudou() As Short
        <VBFixedArray(2)> Dim Bukatudou2() As Short
        <VBFixedArray(2)> Dim Bukatudou3() As Short
        <VBFixedArray(0)> Dim kav() As Single
        <VBFixedString(600)> Dim TokkiData As String
    End Structure

    ''' <summary>
    ''' 管理ファイルのコメント: files 11 to 13, "ｺﾒﾝﾄ1.DAT" to "ｺﾒﾝﾄ3.DAT"; read but not used.
    ''' </summary>
    Structure Komento
        <VBFixedString(512)> Dim Memo As String
    End Structure

    ''' <summary>
    ''' 管理ファイルの個人データ: file 14, "ｺﾒﾝﾄ4.DAT".
    ''' </summary>
    Structure Kojin
        <VBFixedString(20)> Dim namae As String
        <VBFixedString(30)> Dim kana As String
        <VBFixedString(30)> Dim roma As String
        Dim Birth As Date
        <VBFixedString(10)> Dim katei As String
        <VBFixedString(20)> Dim gakka As String
    End Structure

    ''' <summary>
    ''' The older, shorter layouts of ﾁﾖｳｻｼﾖ and ｺﾒﾝﾄ1.DAT; only their lengths are used.
    ''' </summary>
    Structure OldChousasho
        <VBFixedString(512)> Dim Memo As String
    End Structure
    Structure OldKomento
        <VBFixedString(256)> Dim Memo As String
    End Structure

    Public DosoData As douso
    Public dIndex As DosoIndex
    Public SeitoData As Seitokanri
    Public ChousaData As Chousasho
    Public dd4 As Kojin
    Public OldChousaData As OldChousasho
    Public olddd1 As OldKomento
    '--FileGet の読み込み先（レコードを1件ずつ保持する）
    Public f21 As ValueType = New DosoIndex
    Public f22 As ValueType = New douso
    Public f1 As ValueType = New Seitokanri
    Public f2 As ValueType = New Chousasho
    Public f11 As ValueType = New Komento
    Public f12 As ValueType = New Komento
    Public f13 As ValueType = New Komento
    Public f14 As ValueType = New Kojin

    ''' <summary>
    ''' (Re)opens the alumni files in DosoDrv and lists every record in frmDoso.ListData: reading
    ''' in characters 1 to 12, record number in 13 to 17, year group in 18 to 20 and ID in the last
    ''' 7. ComboBox2 gets すべて (Val 0) and then each year group present.
    ''' </summary>
    Public Sub DosoOpen()
        FileClose(21, 22)
        FileOpen(21, DosoDrv & "DOSOIDX.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(dIndex))
        FileOpen(22, DosoDrv & "DOSO.DAT", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(DosoData))
        DataSu = LOF(22) \ Len(DosoData)
        Dim i As Integer
        With frmDoso
            .ListData.Items.Clear()
            .ComboBox2.Items.Clear()
            .ComboBox2.Items.Add("すべて")
            For i = 1 To DataSu
                FileGet(22, f22, i)
                DosoData = CType(f22, douso)
                .ListData.Items.Add(LSet(TextUp(DosoData.kana), 12) & Format(i, "00000") & Format(DosoData.kaisei, "000") & Format(DosoData.ID, "0000000"))
                Tempstr = DosoData.kaisei & "回生"
                If Not .ComboBox2.Items.Contains(Tempstr) Then .ComboBox2.Items.Add(Tempstr)
            Next i
            .ToolStripStatusLabel1.Text = DataSu
            .ComboBox2.SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Reads the names of junior high schools, homeroom offices and clubs, codes 0 to 100, from
    ''' Code.ini beside the program.
    ''' </summary>
    Public Sub CodeFileOpen()
        Dim i As Integer
        For i = 0 To 100
            ChugakuName(i) = IniFileRead("中学校", i, "", IKDrv & "Code.ini")
            HrName(i) = IniFileRead("学級役員", i, "", IKDrv & "Code.ini")
            BukatsuName(i) = IniFileRead("部活動", i, "", IKDrv & "Code.ini")
        Next i
    End Sub

    ''' <summary>
    ''' A fixed-length field without its padding: trailing spaces, full-width spaces and the NULs
    ''' of a record never written.
    ''' </summary>
    Public Function TextUp(ByVal s As String) As String
        TextUp = (s & "").TrimEnd(" "c, "　"c, ChrW(0))
    End Function

    ''' <summary>
    ''' The whole-number part of a number, or of the number that Val reads from a text.
    ''' </summary>
    Public Function ikInt(ByVal v As Object) As Integer
        ikInt = Fix(Val(v))
    End Function

    ''' <summary>
    ''' Turns MemoText into full-width hiragana, so that a reading compares with ComboBox1's items.
    ''' StrConv's Hiragana flag is not used: Mono returns katakana for it.
    ''' </summary>
    Public Sub kanaTrs()
        Dim c() As Char = StrConv(MemoText, VbStrConv.Wide).ToCharArray()
        Dim i As Integer
        For i = 0 To c.Length - 1
            If c(i) >= "ァ"c And c(i) <= "ヶ"c Then c(i) = ChrW(AscW(c(i)) - &H60)
        Next i
        MemoText = New String(c)
    End Sub

    ''' <summary>
    ''' The date in Japanese era form. kind 1, the form the program uses, gives the era name in
    ''' full, e.g. 平成17年4月2日; the first year is 元年.
    ''' </summary>
    Public Function NengouTrs(ByVal d As Date, ByVal kind As Integer) As String
        Dim Nengou() As String = {"明治", "大正", "昭和", "平成", "令和"}
        Dim Start() As Date = {#9/8/1868#, #7/30/1912#, #12/25/1926#, #1/8/1989#, #5/1/2019#}
        Dim i, y As Integer
        NengouTrs = ""
        For i = 4 To 0 Step -1
            If d >= Start(i) Then
                y = d.Year - Start(i).Year + 1
                Return Nengou(i) & IIf(y = 1, "元", y) & "年" & d.Month & "月" & d.Day & "日"
            End If
        Next i
    End Function

    ''' <summary>
    ''' 評定平均値 to one decimal place; empty when none is recorded (0).
    ''' </summary>
    Public Function hyouteiStr(ByVal v As Single) As String
        hyouteiStr = ""
        If v > 0 Then hyouteiStr = Format(v, "0.0")
    End Function

    ''' <summary>
    ''' The folder the user chooses; with sep it ends with "\", so that a file name can follow.
    ''' Empty when the dialog is cancelled.
    ''' </summary>
    Public Function folderGet(ByVal sep As Boolean) As String
        folderGet = ""
        Using dlg As New FolderBrowserDialog
            If dlg.ShowDialog() = DialogResult.OK Then folderGet = dlg.SelectedPath & IIf(sep, "\", "")
        End Using
    End Function

    ''' <summary>
    ''' True when the folder holds the management files (KanriFiles); kai1 and ClassMax are then
    ''' read from its KANRI.INI ([kanri] 回生, クラス数).
    ''' </summary>
    Public Function KanriOpen(ByVal folder As String) As Boolean
        Dim s As String
        For Each s In KanriFiles
            If Not File.Exists(folder & s) Then Return False
        Next
        kai1 = Val(IniFileRead("kanri", "回生", "0", folder & "KANRI.INI"))
        ClassMax = Val(IniFileRead("kanri", "クラス数", "0", folder & "KANRI.INI"))
        Return True
    End Function

    ''' <summary>
    ''' Opens the management files in SeitoDrv as random-access files of their current layouts.
    ''' </summary>
    Public Sub MasterOpen()
        FileClose(1, 2, 11, 12, 13, 14)
        FileOpen(1, SeitoDrv & KanriFiles(1), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f1))
        FileOpen(2, SeitoDrv & KanriFiles(2), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f2))
        FileOpen(11, SeitoDrv & KanriFiles(3), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f11))
        FileOpen(12, SeitoDrv & KanriFiles(4), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f12))
        FileOpen(13, SeitoDrv & KanriFiles(5), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f13))
        FileOpen(14, SeitoDrv & KanriFiles(6), OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(f14))
    End Sub

    ''' <summary>
    ''' Fills Tannin(year 0 to 2, class) with the homeroom teachers of KANRI.INI's [担任] section,
    ''' whose keys are year-class, e.g. 1-2 for the first year's class 2.
    ''' </summary>
    Public Sub TanninOpen(ByVal folder As String, ByVal classes As Integer)
        Dim y, c As Integer
        For y = 0 To 2
            For c = 1 To classes
                Tannin(y, c) = IniFileRead("担任", (y + 1) & "-" & c, "", folder & "KANRI.INI")
            Next c
        Next y
    End Sub

    ''' <summary>
    ''' Puts the grid on the clipboard as tab-separated text, one line a row, the header first.
    ''' </summary>
    Public Sub CopySheet(ByVal G As DataGridView)
        Dim r, c As Integer
        Dim s As String = ""
        For r = -1 To G.Rows.Count - 1
            For c = 0 To G.Columns.Count - 1
                If c > 0 Then s = s & vbTab
                If r < 0 Then s = s & G.Columns(c).HeaderText Else s = s & CStr(G(c, r).Value)
            Next c
            s = s & vbCrLf
        Next r
        Clipboard.SetText(s)
    End Sub

End Module
