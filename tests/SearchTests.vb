Imports System.Drawing.Printing
Imports System.Drawing

Public Class SearchTests
    Inherits Ui

    Public Sub New()
        WriteAlumni(Dir, Three())
    End Sub

    ''' <summary>
    ''' The first two cells are joined by a colon: record number and 回生 in frmFind, item and count
    ''' in frmSum.
    ''' </summary>
    Private Shared Function Rows(g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & ":" & r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SearchListsMatchesAndTallyCountsAndCopies()
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ToolStripButton3.PerformClick()
                Dim find = My.frmFind
                ' Index 9 searches grid column 10, 進路先.
                find.ComboBox1.SelectedIndex = 9
                find.TextBox1.Text = "大学"
                find.Button1.PerformClick()
                ' Records 1 and 3 have 大学 in their destinations; record 2's サンプル短大 does not.
                Assert.Equal({"1:75", "3:75"}, Rows(find.DataGridView1))
                Assert.Equal({"山田太郎", "佐藤次郎"}, Names())
                Assert.Equal("検索結果", My.frmDoso.ComboBox1.Text)

                find.TextBox1.Text = ""
                find.Button1.PerformClick()
                ' An empty text lists every record.
                Assert.Equal(3, find.DataGridView1.Rows.Count)
                find.Button2.PerformClick()
                Dim sum = My.frmSum
                Assert.Equal({"76:1", "75:2"}, Rows(sum.DataGridView1))
                sum.ToolStripComboBox1.SelectedIndex = 9
                ' Index 9 tallies destinations, each with its count.
                Assert.Equal({"テスト大学:2", "サンプル短大:1"}, Rows(sum.DataGridView1))
                sum.ToolStripButton2.PerformClick()
                ' The copy is tab-separated, one line per row, with the header line first.
                Assert.Equal("項目名" & vbTab & "集計数" & vbCrLf & "テスト大学" & vbTab & "2" & vbCrLf & "サンプル短大" & vbTab & "1" & vbCrLf, Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintWithOkPrintsPagesAndCancelNone()
        ' Tallying 氏名 (index 1) over 80 different names gives 80 rows, which are expected to fill
        ' two pages.
        Dim many = Enumerable.Range(1, 80).Select(Function(i) Graduate(1230000 + i, 75, "卒業生" & i, "ｿﾂｷﾞｮｳｾｲ", 1, "")).ToArray()
        WriteAlumni(Dir, many)
        ' キャンセル leaves prtOK False and nothing prints; 印刷 installs ImagePrintController, whose
        ' pages are then counted.
        For Each reply In {"キャンセル", "印刷"}
            Dim pages() As PreviewPageInfo = {}
            Run(Sub()
                    My.frmDoso.Show()
                    My.frmFind.Show()
                    My.frmFind.Button1.PerformClick()
                    My.frmFind.Button2.PerformClick()
                    My.frmSum.ToolStripComboBox1.SelectedIndex = 1
                    My.frmSum.ToolStripButton1.PerformClick()
                    ' The pages that went to the printer, each drawn on a bitmap first.
                    Dim printed = TryCast(My.frmSum.PrintDocument1.PrintController, PreviewPrintController)
                    ' Any other controller means nothing went through the bitmap path, and the
                    ' page count stays 0.
                    If printed IsNot Nothing Then pages = printed.GetPreviewPageInfo()
                End Sub, Sub(f) Press(f, reply))
            Assert.Equal(If(reply = "印刷", 2, 0), pages.Length)
        Next
        ' Only the table prints, with no reading from the main window's list under it, and a
        ' picture column keeps its width: the text after it prints to its right.
        Run(Sub()
                My.frmDoso.Show()
                ' Without the new-row line the grid has exactly one row.
                Dim grid As New DataGridView With {.AllowUserToAddRows = False}
                grid.Columns.Add(New DataGridViewImageColumn With {.HeaderText = "写真", .Width = 100})
                grid.Columns.Add("氏名", "氏名")
                grid.Columns(1).Width = 100
                ' The name starts empty, so the first page has no name text on it.
                grid.Rows.Add(Nothing, "")
                Dim page = Function()
                               Dim bmp As New Bitmap(800, 600)
                               Using g = Graphics.FromImage(bmp)
                                   g.Clear(Color.White)
                                   SheetPrt(grid, Nothing, New PrintPageEventArgs(g, New Rectangle(0, 0, 800, 600), New Rectangle(0, 0, 800, 600), Nothing))
                               End Using
                               Return bmp
                           End Function
                Dim blank = page()
                grid.Item(1, 0).Value = "卒業生"
                Dim named = page()
                ' The leftmost column of pixels where the two pages differ is where the name's
                ' text begins.
                Dim left = Enumerable.Range(0, 800).First(Function(x) Enumerable.Range(0, 600).Any(Function(y) blank.GetPixel(x, y) <> named.GetPixel(x, y)))
                ' The text must start past Leftmerge plus the 100-pixel picture column.
                Assert.InRange(left, Leftmerge + 100, 800)
            End Sub)
    End Sub
End Class
