''' <summary>
''' Counts how often each distinct value occurs in one column of frmFind's result grid and lists
''' each value with its count. The column is chosen in the toolbar combo box, and every selection
''' change reruns DataSumDisp. Load fills the combo with 17 items before setting SelectedIndex to 0,
''' because that assignment triggers the first count. The toolbar buttons copy the table with
''' CopySheet or print it through PrtOption and SheetPrt.
''' </summary>
Public Class frmSum

    Private Sub frmSum_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmSum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripButton1.Image = frmDoso.ImageList1.Images(0)
        ToolStripButton2.Image = frmDoso.ImageList1.Images(2)
        ToolStripComboBox1.Items.Clear()
        For I As Integer = 1 To 17
            ToolStripComboBox1.Items.Add(fKoumoku(I))
        Next
        MemoText = ""
        ToolStripComboBox1.SelectedIndex = 0
    End Sub

    Public Sub DataSumDisp()
        ' Slots 1 to Flag hold the distinct values found so far and their counts, and slot 0 is
        ' never used.
        Dim Kote(DataSu) As String
        Dim Suu(DataSu) As Integer
        DataGridView1.Rows.Clear()
        Dim Flag As Integer = 0
        Dim I, J As Integer
        ' Combo index 0 maps to grid column 1, so K runs from 1 to 17.
        Dim K As Integer = ToolStripComboBox1.SelectedIndex + 1
        For J = 1 To frmFind.DataGridView1.Rows.Count
            Tempstr = TextUp(CStr(frmFind.DataGridView1(K, J - 1).Value))
            ' For column 10 the key comes from Uname for that row instead of from the cell text.
            If K = 10 Then Tempstr = Uname(J - 1)
            ' This is a linear search. For example, the values A, B, A give Kote = A, B and Suu =
            ' 2, 1, in two rows.
            For I = 1 To Flag
                If Tempstr = Kote(I) Then
                    Suu(I) += 1
                    GoTo NextCode
                End If
            Next
            ' One blank row is added for each new value, so row I-1 is later filled from slot I.
            DataGridView1.Rows.Add("")
            Flag += 1
            Kote(Flag) = Tempstr
            Suu(Flag) += 1
NextCode:
        Next
        For I = 1 To Flag
            DataGridView1(0, I - 1).Value = Kote(I)
            DataGridView1(1, I - 1).Value = Suu(I)
        Next
        '降順表示
        Select Case K
            ' Column 1 is ordered by the value text. Every other column is ordered by count.
            Case 1
                DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
            Case Else
                DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Descending)
        End Select
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Call DataSumDisp()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        CopySheet(DataGridView1)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The page counter and title are reset for each print. Printing runs only when the dialog
        ' sets prtOK.
        PageCount = 0
        TitleStr = ToolStripComboBox1.Text
        PrtOption.PrintDocument1 = PrintDocument1
        PrtOption.ShowDialog()
        If prtOK = True Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        RowBoldSet(0)
        SheetPrt(DataGridView1, sender, e)
    End Sub
End Class
