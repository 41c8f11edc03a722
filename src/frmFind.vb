''' <summary>
''' Searches the alumni file record by record for graduates whose chosen item contains a text. The
''' matches go to an 18-column grid, and their names and record numbers go to the main window's two
''' lists. The load handler builds the columns from fKoumoku and offers only items 1 to 17, so
''' ComboBox1's index plus one is the grid column searched. Button1 reads file 22, which DosoOpen
''' must already have opened, and fills Uname in step with the grid rows; Button2 only shows frmSum.
''' </summary>
Public Class frmFind

    Private Sub frmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 0 To 17
            DataGridView1.Columns.Add("Column" & i, fKoumoku(i))
            ' Column 0, the record number, is not offered, so ComboBox1 index 0 is 回生, grid column
            ' 1.
            If i > 0 Then ComboBox1.Items.Add(fKoumoku(i))
        Next i
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Lists every graduate whose chosen item contains the text (all of them for an empty text),
        ' here and in the main window's name list. Uname keeps each row's destination for frmSum.
        Dim r, c As Integer
        Dim v() As Object
        DataGridView1.Rows.Clear()
        ' Rows are indexed from 0, so the at most DataSu matches use slots 0 to DataSu - 1.
        ReDim Uname(DataSu)
        ' ComboBox1_TextChanged leaves the name list alone while it shows 検索結果.
        frmDoso.ComboBox1.Text = "検索結果"
        frmDoso.ListBox1.Items.Clear()
        frmDoso.ListBox2.Items.Clear()
        For r = 1 To DataSu
            FileGet(22, f22, r)
            DosoData = CType(f22, douso)
            With DosoData
                c = .ChugakuCode
                ' A code outside ChugakuName's range 0 to 100 shows code 0's name instead of
                ' overrunning the array.
                If c < 0 Or c > 100 Then c = 0
                v = New Object() {r, .kaisei, TextUp(.namae), TextUp(.kana), sexStr(.sex), .Birth, TextUp(.Tban), _
                    TextUp(.Address) & TextUp(.Address2), TextUp(.Tell), ChugakuName(c), _
                    Trim(TextUp(.sinrosaki1) & " " & TextUp(.sinrosaki2) & " " & TextUp(.sinrosaki3)), _
                    .sinroBunrui, .sinroKeitai, TextUp(.parentmei), .GradDate, .GradNo, TextUp(.katei), TextUp(.gakka)}
            End With
            ' The value is compared as text, so dates and numbers match on their shown digits;
            ' e.g. index 9 (進路先) searches v(10), the three destination parts joined.
            If TextBox1.Text = "" Or InStr(CStr(v(ComboBox1.SelectedIndex + 1)), TextBox1.Text) > 0 Then
                ' This runs before Rows.Add, so the current row count is the index that the new
                ' row gets.
                Uname(DataGridView1.Rows.Count) = TextUp(DosoData.sinrosaki1)
                DataGridView1.Rows.Add(v)
                frmDoso.ListBox1.Items.Add(Microsoft.VisualBasic.Left(DosoData.namae, 20))
                frmDoso.ListBox2.Items.Add(r)
            End If
        Next r
        frmDoso.ToolStripStatusLabel3.Text = frmDoso.ListBox2.Items.Count
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frmSum.Show()
    End Sub
End Class
