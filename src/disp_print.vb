Public Class disp_print
    Inherits System.Windows.Forms.UserControl

    Public Sub print_doc()
        Dim dr As DialogResult

        ' Set before ShowDialog so the chosen printer applies to PrintDocument1.
        PrintDialog1.Document = PrintDocument1

        dr = PrintDialog1.ShowDialog

        If dr = DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Scale 1.8 here against 1 on screen; one page only, as HasMorePages stays unset.
        ' Mono's printer Graphics puts text in points but lines in 1/100 inch, so the page is
        ' drawn in 1/100 inch on a bitmap of 300 dots an inch, and the bitmap is printed.
        Dim page As New Bitmap(e.PageBounds.Width * 3, e.PageBounds.Height * 3)
        page.SetResolution(100, 100)
        Dim g As Graphics = Graphics.FromImage(page)
        g.ScaleTransform(3, 3)
        printForm.disp(printForm, g, 1.8)
        e.Graphics.DrawImage(page, e.PageBounds)
        g.Dispose()
        page.Dispose()

    End Sub

    Public Sub picturebox_disp()
        ' CreateGraphics output is lost when the panel repaints.
        Dim g As Graphics = PictureBox1.CreateGraphics
        printForm.disp(printForm, g, 1)
        g.Dispose()

    End Sub

    Private Sub disp_print_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Width = Me.Width
        PictureBox1.Height = Me.Height

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter1.SplitterMoved

    End Sub
End Class
