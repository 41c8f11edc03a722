' Merges records from the folder named in TextBox1 into the files on channels 21 and 22. KanriOpen
' must accept the folder, and KanriTrs and ChousaTrs then reject data files that are too small per
' slot. After a Yes answer, each of ClassMax * 50 slots is read from channels 1, 2 and 11 to 14 at
' the same record number. Slots that pass the ID, kana and sex checks are built into a DosoData
' record and written with its index. The exeOK field passes the size checks' verdict back to the
' click handler, and the folder path is saved to the ini file on closing.
Imports System.IO
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO

Public Class AddData
    ''' <summary>
    ''' Set True before the size checks; KanriTrs or ChousaTrs clears it, and Button2_Click then
    ''' closes the form instead of importing.
    ''' </summary>
    Dim exeOK As Boolean
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer, j As Integer, sID As Integer
        Dim Existflg As Boolean
        Dim DataSu1 As Integer
        Dim Current As Integer
        Dim Gaku As Integer, k As Integer, m As Integer
        SeitoDrv = TextBox1.Text
        KanriOK = KanriOpen(SeitoDrv)
        If KanriOK = False Then
            MessageBox.Show("管理ファイルではありません", "管理ファイルの取り込み")
            Exit Sub
        End If
        ' Reset on every click so a failure from an earlier attempt does not block this one.
        exeOK = True

        KanriTrs()
        ChousaTrs()
        If exeOK = False Then
            Close()
            Exit Sub
        End If

        i = MessageBox.Show(kai1 & "回生の管理ファイルのデータを追加します", "管理ファイルの取り込み", MessageBoxButtons.YesNo)
        ' Any answer other than Yes cancels before any alumni file is opened.
        If i <> DialogResult.Yes Then
            Exit Sub
        End If
        Call DosoOpen()
        Call MasterOpen()
        Call TanninOpen(SeitoDrv, ClassMax)

        'IDをキーにする与項目データ
        Existflg = False
        ' j is fixed before the loop, so the duplicate search only scans entries that were in
        ' frmDoso.ListData before this run, not records appended by it.
        j = DataSu
        ProgressBar1.Visible = True

        For Current = 1 To ClassMax * 50
            ' Maps the record number to a percentage; with ClassMax 8 there are 400 slots, and
            ' record 100 shows 25.
            ProgressBar1.Value = Current / (ClassMax * 50) * 100
            ProgressBar1.PerformStep()

            FileGet(1, f1, Current)
            FileGet(2, f2, Current)
            FileGet(11, f11, Current)
            FileGet(12, f12, Current)
            FileGet(13, f13, Current)
            FileGet(14, f14, Current)

            SeitoData = f1
            ChousaData = f2
            dd4 = f14

            sID = SeitoData.ID
            ' The ID splits into Gaku, taken from ID / 10000, and k, what remains after removing
            ' Gaku * 10000. Slots with Gaku of 0 or less, k outside 1 to 1300, blank kana or a sex
            ' other than 1 or 2 are skipped without writing.
            Gaku = ikInt(sID / 10000)
            If Gaku <= 0 Then
                Continue For
            End If
            k = sID - Gaku * 10000

            If k <= 0 Or k > 1300 Then
                Continue For
            End If
            If TextUp(SeitoData.kana) = "" Then
                Continue For
            End If
            m = SeitoData.sex
            If m <> 1 And m <> 2 Then
                Continue For
            End If

            ' By default the record is appended after the current count.
            DataSu1 = DataSu + 1
            Existflg = False
            For i = 1 To j
                ' A list entry whose last seven characters give the same ID means the student
                ' already exists. The five characters from position 13 hold its record number,
                ' which is then overwritten in place and leaves DataSu unchanged.
                If SeitoData.ID = ikInt(Strings.Right(frmDoso.ListData.Items(i - 1), 7)) Then     '同姓同名とkanaのIDがかぶった時

                    Gaku = ikInt(Mid(frmDoso.ListData.Items(i - 1).ToString(), 13, 5))
                    DataSu1 = Gaku
                    Existflg = True
                    Exit For
                End If
            Next i

            'データセット
            dIndex.id = SeitoData.ID
            dIndex.kana = SeitoData.kana

            DosoData.GakuNo = SeitoData.GakuNo
            DosoData.HRtannin = Nothing
            DosoData.ID = SeitoData.ID
            DosoData.kaisei = kai1
            DosoData.namae = SeitoData.Seito
            DosoData.kana = SeitoData.kana
            DosoData.namae0 = dd4.namae
            DosoData.kana0 = dd4.kana
            DosoData.roma = dd4.roma
            DosoData.ChugakuCode = SeitoData.ChugakuCode
            DosoData.Address = SeitoData.Address
            DosoData.sex = m
            DosoData.Birth = dd4.Birth
            ' Blank course or department fields fall back to the school-wide defaults.
            If TextUp(dd4.katei) = "" Then
                DosoData.katei = SchoolKatei
            Else
                DosoData.katei = dd4.katei
            End If
            If TextUp(dd4.gakka) = "" Then
                DosoData.gakka = SchoolGakka
            Else
                DosoData.gakka = dd4.gakka
            End If
            DosoData.Tban = SeitoData.Tban
            ' Any kitei other than 999 prefixes SchoolKobe to the address, replacing the plain
            ' address set above.
            If SeitoData.kitei <> 999 Then
                DosoData.Address = SchoolKobe & SeitoData.Address
            Else
                DosoData.Address = SeitoData.Address
            End If
            DosoData.Address2 = SeitoData.Address2
            DosoData.Tell = SeitoData.Tell
            DosoData.parentmei = ChousaData.parentmei
            DosoData.parentkana = ChousaData.parentkana
            DosoData.ChugakuCode = SeitoData.ChugakuCode
            DosoData.GradDate = SeitoData.GradDate
            DosoData.GradType = SeitoData.GradType
            DosoData.GradNo = ChousaData.GradNo
            DosoData.IntoDate = SeitoData.IntoDate
            DosoData.Into = SeitoData.Into

            DosoData.gaku = ChousaData.gaku

            DosoData.sinroBunrui = ChousaData.sinroBunrui
            ' Categories 1 to 6 keep three destination fields; any other value joins all three
            ' into sinrosaki1 and blanks the other two.
            Select Case ChousaData.sinroBunrui
                Case "1", "2", "3", "4", "5", "6"
                    DosoData.sinrosaki1 = TextUp(ChousaData.sinrosaki1)
                    DosoData.sinrosaki2 = TextUp(ChousaData.sinrosaki2)
                    DosoData.sinrosaki3 = TextUp(ChousaData.sinrosaki3)
                Case Else
                    DosoData.sinrosaki1 = TextUp(ChousaData.sinrosaki1) & TextUp(ChousaData.sinrosaki2) & TextUp(ChousaData.sinrosaki3)
                    DosoData.sinrosaki2 = ""
                    DosoData.sinrosaki3 = ""
            End Select
            DosoData.sinroKeitai = ChousaData.sinrosaki0
            DosoData.abDay = SeitoData.abDay
            DosoData.absent = SeitoData.absent

            DosoData.HomeRoom = ChousaData.HomeRoom
            DosoData.Bukatudou1 = ChousaData.Bukatudou
            DosoData.Bukatudou2 = ChousaData.Bukatudou2
            DosoData.Bukatudou3 = ChousaData.Bukatudou3
            DosoData.TokkiData = ChousaData.TokkiData
            DosoData.kav = ChousaData.kav

            ' The index and the record share record number DataSu1, which keeps the two files
            ' aligned.
            FilePut(21, dIndex, DataSu1)
            FilePut(22, DosoData, DataSu1)
            ' The record is written, read back, and written again once the homeroom teachers are
            ' filled in. m is reused as the loop counter here, after its sex value has already
            ' been stored.
            FileGet(22, f22, DataSu1)
            DosoData = f22
            For m = 0 To 2
                k = SeitoData.GakuNo(m)
                ' Each year's class number GakuNo(m) divided by 100 selects that year's teacher
                ' from Tannin.
                Gaku = ikInt(k / 100)
                DosoData.HRtannin(m) = Tannin(m, Gaku)
            Next m
            FilePut(22, DosoData, DataSu1)
            If Existflg = False Then
                DataSu = DataSu + 1
            End If
        Next

        ProgressBar1.Visible = False
        Call DosoOpen()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Tempstr = folderGet(True)
        ' A cancelled folder dialog leaves the current path untouched.
        If Tempstr = "" Then Exit Sub
        TextBox1.Text = Tempstr
        SeitoDrv = Tempstr
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub AddData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If TextBox1.Text <> "" Then
            ' The path is saved only when non-empty, so the next Load restores it through
            ' KanriPass.
            IniFileWrite("doso", "管理ファイルパス", TextBox1.Text, Dosoini)
            KanriPass = TextBox1.Text
        End If

        Call Dispose()
    End Sub
    Sub ChousaTrs()
        Dim Filename As String = SeitoDrv & "ﾁﾖｳｻｼﾖ"
        ' A missing or empty file passes without changing exeOK.
        If System.IO.File.Exists(Filename) = False OrElse FileLen(Filename) = 0 Then Exit Sub
        FileClose(2)
        FileOpen(2, Filename, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(OldChousaData))

        ' File length divided by ClassMax * 50 slots gives bytes per slot; 700 or less shows the
        ' update message and clears exeOK. The file is opened with the old record length and
        ' closed again without being read.
        If FileLen(Filename) / (ClassMax * 50) <= 700 Then
            MessageBox.Show("NorreRexで調査書ファイルを更新してください", "管理ファイル更新")
            exeOK = False
        End If
        FileClose(2)
    End Sub
    Sub KanriTrs()
        Dim Filename As String = SeitoDrv & "ｺﾒﾝﾄ1.DAT"
        If System.IO.File.Exists(Filename) = False OrElse FileLen(Filename) = 0 Then Exit Sub
        FileClose(11)
        FileOpen(11, Filename, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(olddd1))

        ' Same check as ChousaTrs, with a 400-byte threshold.
        If FileLen(Filename) / (ClassMax * 50) <= 400 Then
            MessageBox.Show("NorreRexで管理ファイルを更新してください", "管理ファイル更新")
            exeOK = False
        End If
        FileClose(11)
    End Sub
    Private Sub AddData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TextBox1.Text = KanriPass
    End Sub
End Class
