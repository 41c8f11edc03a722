Imports System.Drawing.Printing

Public Class SearchTests
    Inherits Ui

    Public Sub New()
        WriteAlumni(Dir, Three())
    End Sub

    Private Shared Function Rows(g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & ":" & r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SearchListsMatchesAndTallyCountsAndCopies()
        Run(Sub()
                My.frmDoso.Show()
                My.frmDoso.ToolStripButton3.PerformClick()
                Dim find = My.frmFind
                find.ComboBox1.SelectedIndex = 9
                find.TextBox1.Text = "大学"
                find.Button1.PerformClick()
                Assert.Equal({"1:75", "3:75"}, Rows(find.DataGridView1))
                Assert.Equal({"山田太郎", "佐藤次郎"}, Names())
                Assert.Equal("検索結果", My.frmDoso.ComboBox1.Text)

                find.TextBox1.Text = ""
                find.Button1.PerformClick()
                Assert.Equal(3, find.DataGridView1.Rows.Count)
                find.Button2.PerformClick()
                Dim sum = My.frmSum
                Assert.Equal({"76:1", "75:2"}, Rows(sum.DataGridView1))
                sum.ToolStripComboBox1.SelectedIndex = 9
                Assert.Equal({"テスト大学:2", "サンプル短大:1"}, Rows(sum.DataGridView1))
                sum.ToolStripButton2.PerformClick()
                Assert.Equal("項目名" & vbTab & "集計数" & vbCrLf & "テスト大学" & vbTab & "2" & vbCrLf & "サンプル短大" & vbTab & "1" & vbCrLf, Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintWithOkPrintsPagesAndCancelNone()
        Dim many = Enumerable.Range(1, 80).Select(Function(i) Graduate(1230000 + i, 75, "卒業生" & i, "ｿﾂｷﾞｮｳｾｲ", 1, "")).ToArray()
        WriteAlumni(Dir, many)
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
                    If printed IsNot Nothing Then pages = printed.GetPreviewPageInfo()
                End Sub, Sub(f) Press(f, reply))
            Assert.Equal(If(reply = "印刷", 2, 0), pages.Length)
        Next
    End Sub
End Class
