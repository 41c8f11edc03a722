Imports System.Drawing.Printing

Public Class PrtOption
    ''' <summary>
    ''' The document to print, handed in by the caller before ShowDialog.
    ''' </summary>
    Public PrintDocument1 As PrintDocument

    Private Sub PrtOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' prtOK stays False unless 印刷 is pressed.
        prtOK = False
        printerList(ComboBox1)
        CheckBox1.Checked = prtDate
        CheckBox2.Checked = prtPage
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        PrintDocument1.PrinterSettings.PrinterName = ComboBox1.Text
        prtDate = CheckBox1.Checked
        prtPage = CheckBox2.Checked
        PrtDateTime = Format(Now, "yyyy/MM/dd HH:mm")
        prtOK = True
        Close()
    End Sub

    Private Sub PrtOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
End Class
