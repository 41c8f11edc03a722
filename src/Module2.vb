' Prints a DataGridView onto PrintDocument pages and holds the shared print settings: fonts,
' margins, rule flags and the pens those flags select. SheetPrt is called once per PrintPage
' event. It draws the date, title and header, then rows from PrintPropIndex until the bottom
' margin is passed, and stores the next start row and the page count back into module fields so
' the next call continues the table. RowBoldSet and ColBoldSet fill RowBold and ColBold, whose
' values index the pen array P, so they and P must be set up before printing. KojinSheet draws a
' whole grid as one boxed table at a given height without paging. The other helpers read and write
' INI values, list printers and pick a paper size.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Module Module2
    '--印刷用フォント
    Public PrtFont As Font = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
    Public OrgFont As Font = New Font("ＭＳ 明朝", 10, FontStyle.Regular)
    '印刷
    Public prtDate As Boolean = True   '印刷時に日付を入れるかどうか
    Public prtPage As Boolean = False   '印刷時にページ数を入れるかどうか
    Public TitleFont As New Font("ＭＳ Ｐゴシック", 12, FontStyle.Regular)
    Public TitleFontSize As Integer = 12
    Public NewSize As Single = 10
    ''' <summary>
    ''' Set by SheetPrt to the Y just below the last row it drew on the page.
    ''' </summary>
    Public SheetZ As Single
    Public UpMergeSub As Single
    Public lm As Integer
    Public tm As Integer
    ''' <summary>
    ''' Per row index, the index into P of the pen for that row's top rule; it stays 0 unless
    ''' RowBoldSet or KojinSheet sets it.
    ''' </summary>
    Public RowBold(1500) As Byte
    ''' <summary>
    ''' Per row index, the column index where that row's top rule begins; 0 gives a full-width rule,
    ''' and a value past the last column draws none.
    ''' </summary>
    Public StLine(1500) As Byte
    ''' <summary>
    ''' Per column index, 0 starts the column's vertical line at the top of the header, 1 starts it
    ''' below the header, and any other value draws no line.
    ''' </summary>
    Public UpLine(200) As Byte
    ''' <summary>
    ''' Per column index, the index into P of the pen for that column's vertical line.
    ''' </summary>
    Public ColBold(200) As Byte
    Public PrtLine(10) As String '--行出力データ
    ''' <summary>
    ''' Index into P of the pen for the table's right border.
    ''' </summary>
    Public R_Bold As Integer = 1
    Public PhotoPrt As Boolean = False           'Graph or Photo print

    ''' <summary>
    ''' Pens chosen by the values in RowBold, ColBold and R_Bold; nothing in this module creates
    ''' them, so every index those arrays hold must have a pen before printing.
    ''' </summary>
    Public P(3) As Pen

    Public Leftmerge As Integer = 80
    Public UpMerge As Integer = 60
    Public RightMerge As Integer = 80
    Public BtmMerge As Integer = 60
    ''' <summary>
    ''' The ANSI ("A") entry points are declared, so section, key and value strings pass through the
    ''' system code page. The strings that only go in are marshalled as LPStr: Mono copies a plain ByVal
    ''' String back after the call, cutting its multibyte characters.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" _
      (<MarshalAs(UnmanagedType.LPStr)> ByVal lpAppName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, _
       <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' lpReturnedString is a plain ByVal String, which a Declare passes as a writable ANSI buffer
    ''' and copies back into the string after the call; IniFileRead depends on that copy.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" _
    Alias "GetPrivateProfileStringA" _
    (<MarshalAs(UnmanagedType.LPStr)> ByVal lpAppName As String, _
    <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, _
    <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefValue As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
    Public HabaRatio As Single = 1.0F    '印刷時の幅--1.0F=見たまま、ー1.1=1.1倍、-0.9=0.9倍
    ''' <summary>
    ''' Row index where the next SheetPrt call starts; SheetPrt advances it after each page and
    ''' resets it to 0 after the last one.
    ''' </summary>
    Public PrintPropIndex As Integer
    Public PageCount As Integer
    ''' <summary>
    ''' Per row index, the path of the image file drawn in that row's Image-typed cell.
    ''' </summary>
    Public prSeitoStr(500) As String
    Public prtOK As Boolean                     '印刷見積り書キャンセル＝false
    Public PrtDateTime As String          '印刷日時
    Public prCount As Integer             '印刷数

    Public Function IniFileRead(ByVal SecName As String, ByVal KeyName As String, _
    ByVal DefValue As String, ByVal Filename As String) As String

        Dim Wrk As String
        ' The API writes the value and a terminating null into this 255-character buffer, cutting
        ' longer values to fit.
        Wrk = Space(255)
        Call GetPrivateProfileString(SecName, KeyName, DefValue, _
              Wrk, Len(Wrk), Filename)
        ' Keeps only the text before the first null, dropping the terminator and the leftover
        ' padding spaces.
        IniFileRead = Left(Wrk, InStr(Wrk, Chr(0)) - 1)

    End Function

    Public Sub IniFileWrite(ByVal SecName As String, ByVal KeyName As String, _
                                           ByVal Param As String, ByVal Filename As String)

        ' The API's return value is dropped, so a failed write goes unreported.
        Call WritePrivateProfileString(SecName, KeyName, Param, Filename)

    End Sub
    Sub SheetPrt(ByVal G As DataGridView, ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim b As Integer          '--清書の時の色　黒ー０　赤ー１
        ' With no rows the page is left blank and PrintPropIndex and PageCount are not touched.
        If G.Rows.Count = 0 Then Exit Sub

        '-----印刷
        Dim Itemp As Integer
        Dim S1 As Integer
        Dim Itemp1 As Integer
        Dim Heightscale As Single
        Dim TextStr As String
        Dim RowHeight As Single     '--1行の高さ
        Dim ToolHireSize As Single
        Dim Barimage As Bitmap
        Dim K3 As System.Drawing.StringFormat
        Dim MerMemori As String
        Dim MaxY As Single
        Dim X1 As Single
        Dim DrawXX As Single
        Dim DrawYY As Single

        ' Padding used for gaps around rules and text; with HabaRatio 1 it is 4 units.
        Heightscale = 4 * HabaRatio                      '--おおむね合わせる係数
        Dim JSenLen As Double
        ' Header height as a multiple of the first row's height; for example a 40-high header over
        ' 20-high rows gives 2.
        JSenLen = G.ColumnHeadersHeight / G.Rows(0).Height    '線の長さ

        Dim tate As Integer
        ' Number of header text lines that fit, taken as header height over font size; a 40-high
        ' header with a 9-pt font gives CInt(4.44) = 4.
        tate = CInt(G.ColumnHeadersHeight / G.Font.Size)
        Dim juon As Boolean
        juon = G.ColumnHeadersVisible
        MerMemori = ""
        K3 = New StringFormat()
        K3.Alignment = StringAlignment.Far
        PageCount = PageCount + 1
        DrawXX = Leftmerge - lm     'lmは１と２ページの左マージンの差
        DrawYY = UpMerge - tm  '1頁上マージン   tmは１と２ページの上マージンの差
        X1 = Leftmerge - lm
        MaxY = UpMerge - tm
        ' The printed row pitch is 90% of the grid row height, scaled by HabaRatio; a 20-high row
        ' at ratio 1 gives 18.
        RowHeight = CSng(G.Rows(0).Height * 0.9) * HabaRatio  '--行の高さ

        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)

        PrtFont = New Font(PrtFont.Name, 9, FontStyle.Regular)

        If prtDate = True Then
            ' Allows about 6 units per character so the date ends near the right margin.
            e.Graphics.DrawString(PrtDateTime, PrtFont, Brushes.Black, e.MarginBounds.Right - lm - Len(PrtDateTime) * 6, 20 - lm)
        End If

        '--title-----
        TextStr = TitleStr
        If prtPage = True Then
            TextStr = TextStr + "   -" + CStr(PageCount) + "-"
        End If
        e.Graphics.DrawString(TextStr, TitleFont, Brushes.Black, X1, MaxY)
        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
        ' Centres one line of text in the header band: the band is JSenLen*RowHeight high, so with
        ' JSenLen 2 and RowHeight 18 the text sits 18 minus half the font height below the band's
        ' top.
        DrawYY = MaxY + TitleFont.Height + Heightscale + CSng(JSenLen * RowHeight / 2 - PrtFont.Height / 2)
        ' With the header hidden, nothing is drawn here, but DrawXX still sums the visible column
        ' widths so ToolHireSize gets the table's right edge.
        If juon = False Then
            For S1 = 0 To G.Columns.Count - 1
                If G.Columns(S1).Visible = True Then
                    DrawXX = DrawXX + G.Columns(S1).Width * HabaRatio
                End If
            Next S1
        ElseIf juon = True Then
            For S1 = 0 To G.Columns.Count - 1
                If G.Columns(S1).Visible = True Then

                    Tempstr = G.Columns(S1).HeaderText
                    Select Case tate
                        Case 1
                            e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, DrawXX, DrawYY)
                        ' Reached when tate is 2 or more; a tate of 0 or less draws no header
                        ' text.
                        Case Is > 0
                            MerMemori = Tempstr
                            Dim nCount As Integer
                            ' Multi-line header text is counted by carriage returns; with three or
                            ' more it is drawn from the top of the band, otherwise Heightscale
                            ' above the centred position.
                            Dim indx As Integer = MerMemori.IndexOf(vbNewLine)
                            If indx > 0 Then
                                nCount = 0
                                Dim ii As Integer
                                For ii = 1 To Len(MerMemori)
                                    TextStr = Mid(MerMemori, ii, 1)
                                    If TextStr = vbCr Then
                                        nCount = nCount + 1
                                    End If
                                Next ii
                                If nCount > 2 Then
                                    e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, DrawXX, MaxY + TitleFont.Height + Heightscale)
                                Else
                                    e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, DrawXX, DrawYY - Heightscale)
                                End If

                            Else
                                If G.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells Then
                                    e.Graphics.DrawString(MerMemori, PrtFont, Brushes.Black, DrawXX, DrawYY)
                                Else

                                    ' Narrow columns get their header stacked one character per
                                    ' line, using the first tate characters, in a 90% font; below
                                    ' width 35 this always happens, and up to 50 only when the
                                    ' header is longer than two characters.
                                    Select Case G.Columns(S1).Width
                                        Case Is < 35
                                            MerMemori = ""
                                            For Itemp1 = 1 To tate
                                                MerMemori = MerMemori + Mid(Tempstr, Itemp1, 1) + vbCrLf
                                            Next Itemp1
                                            PrtFont = New Font(PrtFont.Name, CSng(NewSize * 0.9), FontStyle.Regular)
                                            e.Graphics.DrawString(MerMemori, PrtFont, Brushes.Black, DrawXX + Heightscale, MaxY + TitleFont.Height + Heightscale + (Heightscale / 2))

                                        Case Is <= 50
                                            If G.Columns(S1).Width <= 50 And MerMemori.Length > 2 Then
                                                MerMemori = ""
                                                For Itemp1 = 1 To tate
                                                    MerMemori = MerMemori + Mid(Tempstr, Itemp1, 1) + vbCrLf
                                                Next
                                                PrtFont = New Font(PrtFont.FontFamily.Name, CSng(NewSize * 0.9), FontStyle.Regular)
                                                e.Graphics.DrawString(MerMemori, PrtFont, Brushes.Black, DrawXX + Heightscale, MaxY + TitleFont.Height + Heightscale + (Heightscale / 2))
                                            Else
                                                e.Graphics.DrawString(MerMemori, PrtFont, Brushes.Black, DrawXX, DrawYY)
                                            End If

                                        Case Else
                                            e.Graphics.DrawString(MerMemori, PrtFont, Brushes.Black, DrawXX, DrawYY)
                                    End Select

                                End If

                            End If

                    End Select
                    ' Restores the body font after a stacked header shrank it, so the next column
                    ' starts at NewSize.
                    PrtFont = New Font(PrtFont.FontFamily.Name, NewSize, FontStyle.Regular)
                    DrawXX = DrawXX + G.Columns(S1).Width * HabaRatio
                End If
            Next S1

        End If

        Dim MKogakeHaba As Single
        ' Right edge of the table, used as the end point of every horizontal rule.
        ToolHireSize = DrawXX
        If juon = False Then
            DrawYY = MaxY + TitleFont.Height + CSng(Heightscale * 1.5)
        ElseIf juon = True Then
            DrawYY = MaxY + TitleFont.Height + Heightscale

            ' With the header shown, a rule is drawn at its top and rows start one header band
            ' plus padding lower.
            e.Graphics.DrawLine(P(1), X1, DrawYY, ToolHireSize, DrawYY)
            DrawYY = DrawYY + CSng(JSenLen * RowHeight) + Heightscale

        End If

        Dim BRU(1) As Brush
        BRU(0) = Brushes.Black
        BRU(1) = Brushes.Red
        ' Starts at PrintPropIndex so each page continues from where the previous one stopped;
        ' hidden rows are skipped without moving down.
        For Itemp = PrintPropIndex To G.Rows.Count - 1
            If G.Rows(Itemp).Visible = False Then GoTo GRows60
            DrawXX = Leftmerge - lm     '--1行の頭

            ' Walks column widths until the index in StLine is reached; for example StLine 2
            ' starts the rule after the widths of columns 0 and 1.
            For S1 = 0 To G.Columns.Count - 1    '--下太線
                If StLine(Itemp) = S1 Then
                    e.Graphics.DrawLine(P(RowBold(Itemp)), DrawXX, DrawYY - Heightscale / 2, ToolHireSize, DrawYY - Heightscale / 2)
                    Exit For
                Else
                    DrawXX = DrawXX + G.Columns(S1).Width * HabaRatio
                End If
            Next S1

            DrawXX = Leftmerge - lm     '--1行の頭
            For S1 = 0 To G.Columns.Count - 1    '--CELL
                If G.Columns(S1).Visible = True Then

                    PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
                    ' Red and magenta cells select the red brush through b; magenta is also drawn
                    ' italic and underlined, and red is italic only when RedtoItakic is set.
                    If G.Item(S1, Itemp).Style.ForeColor = Color.Red Then   '--赤か黒
                        b = 1
                        If RedtoItakic = True Then
                            PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Italic)
                        End If
                    ElseIf G.Item(S1, Itemp).Style.ForeColor = Color.Magenta Then
                        b = 1
                        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Italic Or FontStyle.Underline)
                    Else
                        b = 0
                    End If
                    MKogakeHaba = G.Columns(S1).Width * HabaRatio

                    ' The text box is the column width by the row pitch less padding; with ratio 1
                    ' and RowHeight 18 it is 14 high.
                    Dim copyRectf As New RectangleF(DrawXX, DrawYY, MKogakeHaba, RowHeight - Heightscale * HabaRatio)

                    If G.Item(S1, Itemp).ValueType.Name = "Image" Then
                        If File.Exists(prSeitoStr(Itemp)) = True Then
                            ' The image is scaled to the column width and keeps its aspect ratio;
                            ' a 200x100 image in an 80-wide column prints at 80x40.
                            Barimage = New Bitmap(prSeitoStr(Itemp))
                            e.Graphics.DrawImage(Barimage, _
                                                 DrawXX, _
                                                 DrawYY - Heightscale / 2, _
                                                 CInt(MKogakeHaba), _
                                                 CInt(Barimage.Height * MKogakeHaba / Barimage.Width))
                            Barimage.Dispose()
                        End If
                        DrawXX = DrawXX + MKogakeHaba
                    Else
                        Tempstr = G.Item(S1, Itemp).Value
                        ' With PhotoPrt on, text cells are not drawn, but X still advances so
                        ' later image columns stay aligned.
                        If PhotoPrt = False Then
                            DrawXX = DrawXX + MKogakeHaba

                            Select Case G.Columns(S1).DefaultCellStyle.Alignment
                                Case DataGridViewContentAlignment.MiddleRight
                                    K3.Alignment = StringAlignment.Far
                                Case DataGridViewContentAlignment.MiddleCenter
                                    K3.Alignment = StringAlignment.Center
                                Case Else
                                    K3.Alignment = StringAlignment.Near
                            End Select

                            ' The circled-digit values ① and ② print in the regular face even when
                            ' the cell colour asked for italic.
                            If Tempstr = "①" Or Tempstr = "②" Then
                                PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
                            End If

                            e.Graphics.DrawString(Tempstr, PrtFont, BRU(b), copyRectf, K3)
                        ElseIf PhotoPrt = True Then
                            DrawXX = DrawXX + MKogakeHaba
                        End If
                        ' Resets the font after each cell so italic or underline does not carry
                        ' into the next cell.
                        PrtFont = New Font(PrtFont.Name, NewSize, FontStyle.Regular)
                    End If

                End If
            Next
            DrawYY = DrawYY + RowHeight
            ' A row may pass the bottom margin by up to one row pitch; with bottom 1000 and pitch
            ' 18 the page breaks once Y reaches 1018, and the jump leaves Itemp on the last row
            ' drawn.
            If DrawYY >= e.MarginBounds.Bottom + RowHeight Then
                e.HasMorePages = True
                GoTo GRows65
            End If
GRows60:
        Next Itemp
GRows65:
        ' Closing rule under the last printed row.
        e.Graphics.DrawLine(P(1), X1, DrawYY - Heightscale / 2, ToolHireSize, DrawYY - Heightscale / 2)
        SheetZ = DrawYY
        DrawXX = X1
        For S1 = 0 To G.Columns.Count - 1
            If G.Columns(S1).Visible = True Then
                ' UpLine is indexed by the grid's column index, so hidden columns keep their own
                ' entries.
                Select Case UpLine(S1)
                    Case 0
                        e.Graphics.DrawLine(P(ColBold(S1)), DrawXX, MaxY + TitleFont.Height + Heightscale, DrawXX, DrawYY - Heightscale / 2)
                    Case 1
                        e.Graphics.DrawLine(P(ColBold(S1)), DrawXX, MaxY + TitleFont.Height + CInt(JSenLen * RowHeight) + CSng(Heightscale * 1.5), DrawXX, DrawYY - Heightscale / 2)
                End Select
                DrawXX = DrawXX + G.Columns(S1).Width * HabaRatio
            End If
        Next S1
        ' The right border is drawn with P(R_Bold) at the edge reached after all visible columns.
        e.Graphics.DrawLine(P(R_Bold), DrawXX, MaxY + TitleFont.Height + Heightscale, DrawXX, DrawYY - Heightscale / 2)
        If Gprint > 0 Then
            GraphPrt(CInt(DrawYY + RowHeight), G, sender, e)
        End If

        '---備考欄------
        If MemoText <> "" Then
            Dim Bikou2 As RectangleF
            Bikou2 = New RectangleF(X1, DrawYY + Heightscale, e.MarginBounds.Width, e.MarginBounds.Bottom - DrawYY)

            e.Graphics.DrawString(MemoText, PrtFont, BRU(b), Bikou2)
            MemoText = ""

        End If

        ' Records the final Y for callers, as SheetZ does.
        UpMergeSub = DrawYY

        ' After a page break Itemp is the last row drawn, so the next page starts one row later;
        ' after a full pass Itemp is Rows.Count, which ends the job.
        PrintPropIndex = Itemp + 1
        If PrintPropIndex > G.Rows.Count - 1 Then e.HasMorePages = False '終わりページ
        ' Resetting here lets the same document be printed again from page 1 and row 0.
        If e.HasMorePages = False Then
            PageCount = 0
            PrintPropIndex = 0
        End If
    End Sub

    Sub GraphPrt(ByVal y As Integer, ByVal G As DataGridView, ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    End Sub

    Public Sub printerListTool(ByVal C As ToolStripComboBox)
        ' A new PageSettings uses the default printer, whose name is used below to select that
        ' printer in the list.
        Dim pagesettinngs As PageSettings = New PageSettings()


        Dim sPrinter As String
        C.Items.Clear()
        For Each sPrinter In PrinterSettings.InstalledPrinters
            C.Items.Add(sPrinter)
        Next
        ' If no installed printer matches the default's name, this loop selects nothing.
        For p_No = 1 To C.Items.Count
            If pagesettinngs.PrinterSettings.PrinterName = CStr(C.Items(p_No - 1)) Then
                C.SelectedIndex = p_No - 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as printerListTool, but for a plain ComboBox.
    ''' </summary>
    Public Sub printerList(ByVal C As ComboBox)
        'Comboboxへプリンタを表示
        Dim pagesettinngs As PageSettings = New PageSettings()

        Dim sPrinter As String
        C.Items.Clear()
        For Each sPrinter In PrinterSettings.InstalledPrinters
            C.Items.Add(sPrinter)
        Next
        For p_No = 1 To C.Items.Count
            If pagesettinngs.PrinterSettings.PrinterName = CStr(C.Items(p_No - 1)) Then
                C.SelectedIndex = p_No - 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True if the printer offers the requested paper kind; if several sizes share that
    ''' kind, the last one found is set.
    ''' </summary>
    Public Function PaperSizeSet(ByVal P As PrintDocument, ByVal PS As Drawing.Printing.PaperKind) As Boolean
        Dim p_Size As PaperSize
        PaperSizeSet = False
        For Each p_Size In P.PrinterSettings.PaperSizes
            If p_Size.Kind = PS Then
                P.DefaultPageSettings.PaperSize = p_Size
                PaperSizeSet = True
            End If
        Next
    End Function
    ''' <summary>
    ''' Marks every fifth row after y for pen 1; y = 2 marks rows 7, 12, 17 and so on up to 1500.
    ''' Entries already 1 are never cleared.
    ''' </summary>
    Sub RowBoldSet(ByVal y As Integer)
        Dim w As Integer
        For w = 1 To 1500 - y
            If (w Mod 5) = 0 Then RowBold(w + y) = 1
        Next

    End Sub
    ''' <summary>
    ''' Marks columns x+5, x+10 and so on up to x+100 for pen 1, so x must not exceed 100 to stay
    ''' inside ColBold's 0 to 200 range.
    ''' </summary>
    Sub ColBoldSet(ByVal x As Integer)
        Dim w As Integer
        For w = 1 To 100
            If (w Mod 5) = 0 Then ColBold(w + x) = 1
        Next

    End Sub
    ''' <summary>
    ''' Draws the whole grid as one boxed table with title temp just above y, with no paging,
    ''' drawing every row.
    ''' </summary>
    Sub KojinSheet(ByVal temp As String, ByVal G As DataGridView, ByVal y As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim TateHeight As Single

        TateHeight = G.Rows(0).Height * HabaRatio
        Dim Itemp As Integer
        Dim Tempcol As Integer
        Dim RowHeight As Single     '--1行の高さ
        Dim X1 As Single
        Dim ToolHireSize As Single
        Dim K3 As System.Drawing.StringFormat
        Dim Frpoint As Single
        Dim DrawYY As Single
        Dim MKogakeHaba As Single

        ' Here RowHeight is only the 4-unit padding; the row pitch is TateHeight.
        RowHeight = 4 * HabaRatio
        K3 = New StringFormat()
        ' Row 1 and column index 1 are forced to pen P(1).
        RowBold(1) = 1
        ColBold(1) = 1
        X1 = Leftmerge - lm
        Frpoint = X1
        DrawYY = y + RowHeight
        e.Graphics.DrawString(temp, TitleFont, Brushes.Black, X1, y - RowHeight)
        '-----------------------
        DrawYY = DrawYY + TateHeight
        '-----------------------
        For Tempcol = 0 To G.Columns.Count - 1
            If G.Columns(Tempcol).Visible = True Then
                Tempstr = G.Columns(Tempcol).HeaderText
                e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, X1, DrawYY)
                X1 = X1 + G.Columns(Tempcol).Width * HabaRatio
            End If
        Next
        ToolHireSize = X1
        ' The frame covers the header plus every row; with y 100, a TateHeight of 20 and 3 rows it
        ' runs from 120 down to 200, where the last row's bottom edge ends.
        e.Graphics.DrawRectangle(P(1), Frpoint, DrawYY - RowHeight, ToolHireSize - Frpoint, (G.Rows.Count + 1) * TateHeight)
        DrawYY = DrawYY + TateHeight
        e.Graphics.DrawLine(P(1), Frpoint, DrawYY - RowHeight, ToolHireSize, DrawYY - RowHeight)
        '------------
        For Itemp = 1 To G.Rows.Count
            X1 = Frpoint
            For Tempcol = 0 To G.Columns.Count - 1
                If G.Columns(Tempcol).Visible = True Then
                    Tempstr = CStr(G.Item(Tempcol, Itemp - 1).Value)
                    MKogakeHaba = G.Columns(Tempcol).Width * HabaRatio
                    Dim tempRectf As New RectangleF(X1, DrawYY, MKogakeHaba, TateHeight - RowHeight * HabaRatio)
                    Select Case G.Columns(Tempcol).DefaultCellStyle.Alignment
                        Case DataGridViewContentAlignment.MiddleRight
                            K3.Alignment = StringAlignment.Far
                        Case DataGridViewContentAlignment.MiddleCenter
                            K3.Alignment = StringAlignment.Center
                        Case Else
                            K3.Alignment = StringAlignment.Near
                    End Select
                    X1 = X1 + G.Columns(Tempcol).Width * HabaRatio
                    e.Graphics.DrawString(Tempstr, PrtFont, Brushes.Black, tempRectf, K3)
                End If
            Next
            ' Each row's rule is drawn at its top edge, so row 1's rule retraces the header
            ' separator with P(RowBold(1)).
            e.Graphics.DrawLine(P(RowBold(Itemp)), Frpoint, DrawYY - RowHeight, ToolHireSize, DrawYY - RowHeight)
            DrawYY = DrawYY + TateHeight
        Next
        X1 = Frpoint
        For Tempcol = 0 To G.Columns.Count - 1
            If G.Columns(Tempcol).Visible = True Then
                ' Vertical lines run from the header top to the bottom of the last row; the frame
                ' supplies the right edge.
                e.Graphics.DrawLine(P(ColBold(Tempcol)), X1, y + TateHeight, X1, DrawYY - RowHeight)
                X1 = X1 + G.Columns(Tempcol).Width * HabaRatio
            End If
        Next Tempcol
    End Sub

End Module
