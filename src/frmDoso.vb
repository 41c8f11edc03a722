''' <summary>
''' A form for browsing and editing alumni records kept in two random-access files opened as numbers
''' 21 (index records read into dIndex) and 22 (detail records read into DosoData). On load it reads
''' school and path settings from two ini files, fills the kana picker, builds the fixed rows of the
''' activity grid and opens the files through CodeFileOpen and DosoOpen. Typing or picking in
''' ComboBox1, or picking in ComboBox2, runs NameDisp, which fills two parallel list boxes: ListBox1
''' holds names and ListBox2 holds the record number at the same index. Selecting a name sets REC
''' and ID, which photoDisp, DataDisp, the save button and the PDF button then use, so each acts on
''' the record selected last. Setting, adding and saving sit behind the PassOK login check.
''' </summary>
Public Class frmDoso
    ''' <summary>
    ''' Record number of the selected person in files 21 and 22, taken from ListBox2; Button1_Click
    ''' writes the edited record back to this number.
    ''' </summary>
    Dim REC As Integer
    ''' <summary>
    ''' id from the index record of the selected person, naming the photo and PDF files; it stays 0
    ''' until a name is chosen, which makes the PDF button do nothing.
    ''' </summary>
    Dim ID As Integer

    Private Sub frmDoso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripButton1.Image = ImageList1.Images(14)
        ToolStripButton2.Image = ImageList1.Images(20)
        ToolStripButton3.Image = ImageList1.Images(1)
        ToolStripButton4.Image = ImageList1.Images(3)
        ToolStripButton5.Image = ImageList1.Images(19)
        ToolStripButton6.Image = ImageList1.Images(17)

        ' IKDrv ends in a backslash so file names can be appended directly, which puts both ini
        ' files beside the executable.
        IKDrv = Application.StartupPath + "\"
        IKini = IKDrv + "IKsystem32.INI"
        Dosoini = IKDrv + "doso.ini"
        ' readini fills SchoolName and the photo and PDF folders used later, so it runs before
        ' anything that shows or uses them.
        readini()
        ToolStripStatusLabel2.Text = SchoolName

        ' Indexes 1 and 2 are the sex values of DosoData.sex that DataDisp looks up here.
        sexStr(1) = "男" : sexStr(2) = "女"
        ' Each of these 44 characters becomes one combo item, so picking an item filters by that
        ' single leading kana.
        Tempstr = "あいうえおかきくけこさしすせそたちつてとなにぬねのはひふへほまみむめもやゆよらりるれろわ"
        Dim i As Integer
        With ComboBox1
            .Items.Clear()
            For i = 1 To Len(Tempstr)
                .Items.Add(Mid(Tempstr, i, 1))
            Next i
            .Text = "ふりがなを入力"
        End With
        CodeFileOpen()

        ' Row order is fixed because DataDisp addresses rows by index: 0 school days, 1
        ' suspension, 2 study abroad, 4 absence, 6 to 8 clubs, 9 to 11 class officers, 12 class,
        ' 13 teacher; inserting a row would shift all of them.
        TokkatsuGrid.Rows.Add("授業日数")
        TokkatsuGrid.Rows.Add("出席停止・忌引き")
        TokkatsuGrid.Rows.Add("留学中の授業日数")
        TokkatsuGrid.Rows.Add("出席すべき日数")
        TokkatsuGrid.Rows.Add("欠席日数")
        TokkatsuGrid.Rows.Add("出席日数")
        TokkatsuGrid.Rows.Add("部活動１")
        TokkatsuGrid.Rows.Add("部活動２")
        TokkatsuGrid.Rows.Add("部活動３")
        TokkatsuGrid.Rows.Add("学級役員１")
        TokkatsuGrid.Rows.Add("学級役員２")
        TokkatsuGrid.Rows.Add("学級役員３")
        TokkatsuGrid.Rows.Add("組")
        TokkatsuGrid.Rows.Add("担任")
        ' Rows 3 and 5, days required and days attended, stay hidden and DataDisp never fills
        ' them.
        TokkatsuGrid.Rows(3).Visible = False
        TokkatsuGrid.Rows(5).Visible = False
        DosoOpen()
        ' Pens of widths 0.3, 1, 2 and 3 are kept in P for drawing done through that array.
        P(0) = New Pen(Color.Black, 0.3)
        P(1) = New Pen(Color.Black, 1)
        P(2) = New Pen(Color.Black, 2)
        P(3) = New Pen(Color.Black, 3)
        ToolStripStatusLabel3.Text = ListBox2.Items.Count
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' The login dialog opens only while no login has succeeded; the second check stops here if
        ' it was cancelled or failed, so AddData opens only with PassOK True.
        If Not PassOK Then frmLogin.ShowDialog()
        If Not PassOK Then Exit Sub
        AddData.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each ListData entry holds a 12-character reading, then a 5-character record number at
    ''' position 13 and a 3-character number at 18 that is compared with ComboBox2, where 0 means no
    ''' filter. For example with か in ComboBox1 and 2 in ComboBox2, an entry whose converted reading
    ''' starts with か and whose characters 18 to 20 read 2 is listed, with its name taken from file
    ''' 22 at that record.
    ''' </summary>
    Private Sub NameDisp()
        'ふりがなにあった名前を表示
        If Not NameDispOK Then Exit Sub 'キーが押されたときに動作する、コンボボックスのTextChangeから
        ' Hiding ListBox1 while it is refilled keeps it from redrawing for each added name.
        ListBox1.Visible = False
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Dim h As Integer
        ' Val turns non-numeric text into 0, so such a value lists every entry.
        h = Val(ComboBox2.Text)
        Dim i, a, j As Integer
        Dim s As String
        For j = 1 To DataSu
            s = ListData.Items(j - 1)
            ' kanaTrs works on the shared MemoText, so the reading is copied there first and
            ' compared only after the conversion.
            MemoText = Microsoft.VisualBasic.Left(s, 12)
            kanaTrs()
            ' A prefix match on the typed text, so typing more characters narrows the list
            ' further.
            If Microsoft.VisualBasic.Left(MemoText, Len(ComboBox1.Text)) = ComboBox1.Text Then
                ' ListBox2 gets this record number at the same index as the name in ListBox1, and
                ' ListBox1_SelectedIndexChanged depends on that pairing.
                a = ikInt(Mid(ListData.Items(j - 1), 13, 5))
                FileGet(22, f22, a)
                DosoData = CType(f22, douso)
                ' A negative value from ComboBox2 matches neither case, so nothing is listed.
                Select Case h
                    Case Is = 0 'すべて
                        ListBox1.Items.Add(Microsoft.VisualBasic.Left(DosoData.namae, 20))
                        ListBox2.Items.Add(a)
                    Case Is > 0
                        i = Val(Mid(s, 18, 3))
                        If h = i Then
                            ListBox1.Items.Add(Microsoft.VisualBasic.Left(DosoData.namae, 20))
                            ListBox2.Items.Add(a)
                        End If
                End Select
            End If

        Next
        ' MemoText is also the memo that SheetPrt prints under a table, so no reading is left in it.
        MemoText = ""
        ToolStripStatusLabel3.Text = ListBox2.Items.Count
        ListBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Loads school names, addresses, class names, term and grade labels from IKsystem32.INI, and
    ''' the photo, PDF and data folders from doso.ini, passing a default for each key.
    ''' </summary>
    Private Sub readini()

        'iniファイルの読み込み（学校設定）
        SchoolName = IniFileRead("iksystem", "学校名", "〇〇県立見本高等学校", IKini)
        eSchoolName = IniFileRead("iksystem", "e学校名", "SAMPLE Senior High School", IKini)
        SchoolAdd = IniFileRead("iksystem", "所在地", "サンプル市中央区本町1-2-3", IKini)
        eSchoolAdd = IniFileRead("iksystem", "e所在地", "1-2-3,Honmachi,Chuo,SAMPLE CITY", IKini)
        SchoolTell = IniFileRead("iksystem", "電話番号", "000-000-0000", IKini)
        SchoolYuubin = IniFileRead("iksystem", "〒", "000-0000", IKini)
        SchoolSet = IniFileRead("iksystem", "設置", "公立", IKini)
        eSchoolSet = IniFileRead("iksystem", "e設置", "Sample Prefectural", IKini)
        SchoolKatei = IniFileRead("iksystem", "課程", "全日制", IKini)
        SchoolGakka = IniFileRead("iksystem", "学科", "普通科", IKini)
        eSchoolKatei = IniFileRead("iksystem", "e課程", "Full-Time", IKini)
        eSchoolGakka = IniFileRead("iksystem", "e学科", "General Course", IKini)
        SchoolKobe = IniFileRead("iksystem", "生徒住所", "サンプル市", IKini)
        ChugakuKobe = IniFileRead("iksystem", "中学既定", "サンプル市立", IKini)
        SchoolMaster = IniFileRead("iksystem", "学校長", "", IKini)
        eSchoolMaster = IniFileRead("iksystem", "e学校長", "", IKini)
        Dim i As Integer
        ' Twelve class names are read; a blank entry falls back to its own number, so class 3
        ' without a name shows as 3.
        For i = 1 To 12
            Classname(i) = IniFileRead("クラス名", i, "", IKini)
            If Classname(i) = "" Then Classname(i) = i
        Next i
        'iniの読み込み（学期関連）
        GakkiType = IniFileRead("iksystem", "学期制", "0", IKini)
        GakkiStr(1) = IniFileRead("iksystem", "学期１", "１学期", IKini)
        GakkiStr(2) = IniFileRead("iksystem", "学期２", "２学期", IKini)
        GakkiStr(3) = IniFileRead("iksystem", "学期３", "３学期", IKini)
        HrIndex = IniFileRead("特別活動", "役員任期", "0", IKini)
        GakuStr(0) = "指定しない"
        GakuStr(1) = IniFileRead("iksystem", "学年１", "第１学年", IKini)
        GakuStr(2) = IniFileRead("iksystem", "学年２", "第２学年", IKini)
        GakuStr(3) = IniFileRead("iksystem", "学年３", "第３学年", IKini)
        ' Two full-width spaces are prefixed and the last 4 characters kept: 第１学年 stays as it is,
        ' a 2-character name gets two leading spaces and a 5-character name loses its first
        ' character.
        For i = 1 To 3
            GakuStr(i) = Microsoft.VisualBasic.Right("　　" + GakuStr(i), 4)
        Next i
        photoDrv = IniFileRead("iksystem", "Drive3", Application.StartupPath + "\", IKini)
        DosoDrv = IniFileRead("doso", "DosoDrv", Application.StartupPath + "\", Dosoini)
        pdfDrv = IniFileRead("doso", "pdfDrv", Application.StartupPath + "\", Dosoini)
        KanriPass = IniFileRead("doso", "管理ファイルパス", Application.StartupPath + "\", Dosoini)
        AdminPass = IniFileRead("doso", "AdminPass", "YOUR_ADMIN_PASSWORD", Dosoini)

    End Sub

    ''' <summary>
    ''' Enter moves focus to the list and selects the first name, which fires
    ''' ListBox1_SelectedIndexChanged and shows that record.
    ''' </summary>
    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.Enter
                ListBox1.Focus()
                If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' The first match is selected at once, so its record shows without another click.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        NameDisp()
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        ' While the text reads 検索結果 the lists are left as they are and not rebuilt.
        If ComboBox1.Text = "検索結果" Then Exit Sub
        ' NameDisp exits early unless NameDispOK is True, so it is set here before the call.
        NameDispOK = True
        NameDisp()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' The index is -1 when the list has been cleared or has no selection, which is ignored.
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        REC = ListBox2.Items(ListBox1.SelectedIndex)
        FileGet(21, f21, REC)
        dIndex = CType(f21, DosoIndex)
        ID = dIndex.id
        ' photoDisp rereads the index record for r itself to find the photo name.
        photoDisp(REC)
        DataDisp(REC)

    End Sub

    ''' <summary>
    ''' Fills every display control from detail record r; Button1 is enabled only when r is above 0,
    ''' so a save always targets a real record.
    ''' </summary>
    Private Sub DataDisp(ByVal r As Integer)

        FileGet(22, f22, r)
        DosoData = CType(f22, douso)
        GroupBox2.Text = "第" & DosoData.kaisei & "回生"
        LabelKana.Text = DosoData.kana
        LabelName.Text = TextUp(DosoData.namae)
        LabelBirth.Text = DosoData.Birth
        ' Whole years of age: subtracting the yyyyMMdd numbers and dividing by 10000 drops the
        ' month and day, e.g. 20240315 − 20060401 = 179914, \ 10000 gives 17 since the birthday
        ' has not come yet; an age of 0 shows as 歳 alone because ## prints no digit for zero.
        LabelToshi.Text = ((CInt(Date.Today.ToString("yyyyMMdd")) - CInt(DosoData.Birth.ToString("yyyyMMdd"))) \ 10000).ToString("##歳")
        LblBirth.Text = "(" & NengouTrs(DosoData.Birth, 1) & ")"
        LabelSex.Text = sexStr(DosoData.sex)
        TextZip.Text = TextUp(DosoData.Tban)
        TextAd1.Text = TextUp(DosoData.Address)  '住所１
        TextAd2.Text = TextUp(DosoData.Address2)  '住所２
        TextTell.Text = TextUp(DosoData.Tell)   '電話番号
        TextPname.Text = TextUp(DosoData.parentmei) '保護者氏名
        TextPKana.Text = TextUp(DosoData.parentkana) '保護者氏名
        Dim a As Integer
        a = DosoData.ChugakuCode
        ' Codes outside 0 to 100 fall back to 0, so ChugakuName is only indexed from 0 to 100.
        If a < 0 Or a > 100 Then a = 0
        LabelChugaku.Text = ChugakuName(a)

        LabelInDate.Text = DosoData.IntoDate  '入学・転編入学・入学日付
        LabelInto.Text = DosoData.Into '入学・転編入学・入学区分
        LabelGradDate.Text = DosoData.GradDate '卒業・卒業区分・卒業日付
        LabelGrad.Text = DosoData.GradType '卒業・卒業区分・卒業区分
        LabelGradNo.Text = DosoData.GradNo '卒業生番号
        TextSinro.Text = TextUp(DosoData.sinrosaki1) '進路先
        TextGakubu.Text = TextUp(DosoData.sinrosaki2)
        TextGakka.Text = TextUp(DosoData.sinrosaki3)
        TextBunrui.Text = DosoData.sinroBunrui
        TextKeitai.Text = DosoData.sinroKeitai

        LabelHAV.Text = hyouteiStr(DosoData.kav(0)) '評定値
        Dim i As Integer
        ' Grid columns 1 to 3 hold the three years, while column 0 holds the row label.
        For i = 0 To 2
            TokkatsuGrid.Item(i + 1, 0).Value = DosoData.abDay(i) '授業日数
        Next i
        Dim k As Integer
        ' absent holds three values per year: suspension at k*3, absence at k*3+1 and study abroad
        ' at k*3+2, so year 2 (k = 1) uses 3, 4 and 5.
        For k = 0 To 2
            TokkatsuGrid.Item(k + 1, 1).Value = DosoData.absent(k * 3)  '出席停止日数
        Next k
        Dim m As Integer
        For m = 0 To 2
            TokkatsuGrid.Item(m + 1, 2).Value = DosoData.absent(m * 3 + 2)  '留学日数
        Next m
        Dim n As Integer
        For n = 0 To 2
            TokkatsuGrid.Item(n + 1, 4).Value = DosoData.absent(n * 3 + 1)  '欠席日数
        Next n
        Dim hr As Short
        Dim rowVib As Boolean = False
        ' HomeRoom holds three posts per year in year order: i 0 to 2 go to column 1, 3 to 5 to
        ' column 2 and 6 to 8 to column 3, always rows 9 to 11; e.g. i = 4 lands in column 2, row
        ' 10.
        For i = 0 To 8 'HR名の表示
            hr = DosoData.HomeRoom(i)
            If hr < 0 Or hr > 100 Then hr = 0
            Select Case i
                Case 0, 1, 2
                    TokkatsuGrid.Item(1, i + 9).Value = HrName(hr)
                Case 3, 4, 5
                    TokkatsuGrid.Item(2, i + 6).Value = HrName(hr)
                Case 6, 7, 8
                    TokkatsuGrid.Item(3, i + 3).Value = HrName(hr)
            End Select
        Next i
        ' An officer row is shown only if some year has non-empty text in it.
        For k = 9 To 11
            rowVib = False
            For i = 1 To 3
                If TokkatsuGrid.Item(i, k).Value <> "" Then rowVib = True
            Next i
            TokkatsuGrid.Rows(k).Visible = rowVib
        Next k
        rowVib = False
        ' Each club row is shown only when some year has a code above 0.
        For k = 0 To 2 '部活１
            hr = DosoData.Bukatudou1(k)
            If hr < 0 Or hr > 100 Then hr = 0
            TokkatsuGrid.Item(1 + k, 6).Value = BukatsuName(hr)
            If hr > 0 Then rowVib = True
        Next k
        TokkatsuGrid.Rows(6).Visible = rowVib
        rowVib = False
        For k = 0 To 2 '部活2
            hr = DosoData.Bukatudou2(k)
            If hr < 0 Or hr > 100 Then hr = 0
            TokkatsuGrid.Item(k + 1, 7).Value = BukatsuName(hr)
            If hr > 0 Then rowVib = True
        Next k
        TokkatsuGrid.Rows(7).Visible = rowVib
        rowVib = False
        For k = 0 To 2 '部活3
            hr = DosoData.Bukatudou3(k)
            If hr < 0 Or hr > 100 Then hr = 0
            TokkatsuGrid.Item(k + 1, 8).Value = BukatsuName(hr)
            If hr > 0 Then rowVib = True
        Next k
        TokkatsuGrid.Rows(8).Visible = rowVib
        For k = 0 To 2 '組、担任の表示
            hr = DosoData.GakuNo(k)
            ' GakuNo / 100 is a Double, e.g. 305 gives 3.05, which ikInt turns into the whole
            ' number shown in the class row.
            i = ikInt(hr / 100)
            TokkatsuGrid.Item(k + 1, 12).Value = i
            TokkatsuGrid.Item(k + 1, 13).Value = TextUp(DosoData.HRtannin(k))
        Next k
        Button1.Enabled = r > 0
    End Sub

    ''' <summary>
    ''' Shows the file photoDrv plus id plus .jpg for record r, and clears the box when r is 0 or
    ''' below or the file does not exist.
    ''' </summary>
    Private Sub photoDisp(ByVal r As Integer)
        Dim fname As String
        ' The photo shown before is released once another takes its place, unlocking its file.
        Dim oldImage As Image = PictureBox1.Image
        If r <= 0 Then
            PictureBox1.Image = Nothing
        Else
            FileGet(21, f21, r)
            dIndex = CType(f21, DosoIndex)
            fname = photoDrv & dIndex.id & ".jpg"
            If System.IO.File.Exists(fname) Then
                PictureBox1.Image = System.Drawing.Image.FromFile(fname)
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Else
                PictureBox1.Image = Nothing
            End If
        End If
        ' Disposing after the new image is assigned means the box never holds a disposed image.
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Not PassOK Then frmLogin.ShowDialog()
        If Not PassOK Then Exit Sub
        frmSet.ShowDialog()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If DataSu = 0 Then
            MessageBox.Show("卒業生データがありません", "同窓生処理")
            Exit Sub
        End If
        ' ID is still 0 when no name has been selected, so nothing opens.
        If ID <= 0 Then Exit Sub
        ' Str puts a leading space before positive numbers, which Trim removes, e.g. ID 57 gives
        ' pdfDrv followed by 57.pdf.
        Dim pdfName = pdfDrv & Trim(Str(ID)) & ".pdf"
        If Not System.IO.File.Exists(pdfName) Then
            MessageBox.Show("この生徒の調査書PDFファイルはありません。", "調査書pdfの表示")
            Exit Sub
        End If
        '参考:New System.Diagnostics.ProcessStartInfo（ある実行ファイルの情報を格納する）
        Dim si As New System.Diagnostics.ProcessStartInfo()
        'Processオブジェクトを作成
        Dim p As New System.Diagnostics.Process()
        Try
            '起動する実行ファイルの指定
            With si
                ' Mono's shell start fails for a document whenever xdg-open is installed, so the PDF
                ' goes to xdg-open, which opens it with the desktop's file association.
                .FileName = "xdg-open"
                ' The quotes keep a path containing spaces together as one argument.
                .Arguments = """" & pdfName & """"
                .UseShellExecute = False
                '未設定の場合、既定でfalse
                .CreateNoWindow = False
                '未設定の場合、既定でNormal
                .WindowStyle = ProcessWindowStyle.Normal
            End With
            'ProcessStartInfoをProcessオブジェクトに設定
            p.StartInfo = si
            If p.Start() Then
                ' WaitForExit holds the form until the started process ends.
                p.WaitForExit()
            Else
                '起動されていない時（起動に失敗（Objectがない等））
                MessageBox.Show("起動に失敗しました。", "エラー", MessageBoxButtons.OK)
            End If
            '捕捉例外
        Catch ex As System.InvalidOperationException
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list for the chosen grade value with the current kana text.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        NameDisp()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Show opens the search form without blocking this one.
        frmFind.Show()
    End Sub

    ''' <summary>
    ''' Rereads record REC and overwrites only the address, parent and career fields from the text
    ''' boxes, so every other stored field keeps its value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not PassOK Then frmLogin.ShowDialog()
        If Not PassOK Then Exit Sub
        Dim iAns As Integer
        iAns = MessageBox.Show("データの変更を保存しますか。", "データの保存", MessageBoxButtons.YesNo)
        If iAns = DialogResult.Yes Then
            FileGet(22, f22, REC)
            DosoData = CType(f22, douso)
            DosoData.sinroBunrui = TextBunrui.Text
            DosoData.sinroKeitai = TextKeitai.Text
            DosoData.sinrosaki1 = TextSinro.Text '進路先
            DosoData.sinrosaki2 = TextGakubu.Text
            DosoData.sinrosaki3 = TextGakka.Text
            DosoData.Tban = TextZip.Text
            DosoData.Address = TextAd1.Text  '住所１
            DosoData.Address2 = TextAd2.Text  '住所２
            DosoData.Tell = TextTell.Text   '電話番号
            DosoData.parentmei = TextPname.Text '保護者氏名
            DosoData.parentkana = TextPKana.Text '保護者氏名
            FilePut(22, DosoData, REC)

        End If
    End Sub

    Private Sub TextKeitai_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextKeitai.TextChanged
        If TextKeitai.Text = "" Then Exit Sub
        ' InStr searches for the whole text inside the allowed string, so any substring of it
        ' passes, e.g. ｽﾄ is accepted, while 2 is rejected and the stored value put back.
        If InStr("1ｽﾄｼA3 ", TextKeitai.Text) > 0 Then Exit Sub
        MessageBox.Show("不正なデータが入力されました。", "データ入力チェック")
        TextKeitai.Text = DosoData.sinroKeitai
    End Sub

    Private Sub TextBunrui_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBunrui.TextChanged
        If TextBunrui.Text = "" Then Exit Sub
        ' Any substring of the allowed string passes, e.g. 12 or AB, while E is rejected and the
        ' stored value put back.
        If InStr("ABCD123456 ", TextBunrui.Text) > 0 Then Exit Sub
        MessageBox.Show("不正なデータが入力されました。", "データ入力チェック")
        TextBunrui.Text = DosoData.sinroBunrui
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        AboutBox1.Show()
    End Sub

End Class
