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
        PrintDocument1.PrintController = New ImagePrintController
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

''' <summary>
''' Draws each page on a bitmap first and then prints the bitmaps. Mono's printer graphics
''' (libgdiplus) puts text at 100/72 of its place and leaves out text drawn in a rectangle, while on
''' a bitmap it draws the page as it should.
''' </summary>
Public Class ImagePrintController
    Inherits PreviewPrintController

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        MyBase.OnEndPrint(document, e)
        Dim pages() As PreviewPageInfo = GetPreviewPageInfo()
        Dim n As Integer = 0
        Using paper As New PrintDocument
            paper.PrinterSettings = document.PrinterSettings
            paper.DefaultPageSettings = document.DefaultPageSettings
            AddHandler paper.PrintPage, Sub(s, p)
                                            p.Graphics.DrawImage(pages(n).Image, p.PageBounds)
                                            n += 1
                                            p.HasMorePages = n < pages.Length
                                        End Sub
            paper.Print()
        End Using
    End Sub
End Class
