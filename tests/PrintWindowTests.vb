Imports System.Drawing.Printing

''' <summary>The print window: the worksheet of 8 problems on screen and on paper.</summary>
Public Class PrintWindowTests

    ''' <summary>
    ''' Each drawn cell must have this exact colour at one fixed point, and Pictures starts a region
    ''' only from pixels of this colour.
    ''' </summary>
    Private Shared ReadOnly Placeholder As Integer = Color.LightGray.ToArgb()

    ''' <summary>A line crosses row y within 2 dots of x.</summary>
    Private Shared Function Dark(ByVal page As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' Looks at the five pixels from x-2 to x+2 on row y, so x must be at least 2 and below the
        ' width minus 2, or GetPixel throws.
        Return Enumerable.Range(x - 2, 5).Any(Function(d) page.GetPixel(d, y).GetBrightness() < 0.5)
    End Function

    <Fact>
    Public Sub Image_DrawsEightFramedProblemsEachWithItsWallet()
        Using f = PrintWindow(), page As New Bitmap(420, 620), g = Graphics.FromImage(page)
            Assert.Empty(Dialogs(Sub() f.disp(f, g, 1)))
            For i = 0 To 1
                For j = 0 To 3
                    ' The cells form 2 columns and 4 rows of 150×100, placed 200 and 150 apart
                    ' from (30,30). For example, i=1 and j=2 gives (230,330).
                    Dim cell As New Rectangle(i * 200 + 30, j * 150 + 30, 150, 100)
                    ' The frame lines are expected 10 dots outside the cell's left and right
                    ' edges, at mid-height.
                    Assert.True(Dark(page, cell.Left - 10, cell.Top + 50))
                    Assert.True(Dark(page, cell.Right + 10, cell.Top + 50))
                    Assert.Equal(Placeholder, page.GetPixel(cell.X + 20, cell.Y + 15).ToArgb())
                    ' The 105 dots on the right of the cell, from x+45, hold at least one picture.
                    Assert.True(Pictures(page, New Rectangle(cell.X + 45, cell.Y, 105, 100)) > 0)
                Next
            Next
        End Using
    End Sub

    ''' <summary>How many pictures, apart from each other, lie in this part of the page.</summary>
    Private Shared Function Pictures(ByVal page As Bitmap, ByVal part As Rectangle) As Integer
        ' seen is shared by all starts, so a connected region is counted once, even when it holds
        ' several placeholder pixels.
        Dim seen As New HashSet(Of Point)
        Dim count = 0
        For Each start In From x In Enumerable.Range(part.X, part.Width) From y In Enumerable.Range(part.Y, part.Height) Select New Point(x, y)
            If seen.Contains(start) OrElse page.GetPixel(start.X, start.Y).ToArgb() <> Placeholder Then Continue For
            count += 1
            Dim todo As New Stack(Of Point)({start})
            While todo.Count > 0
                Dim p = todo.Pop()
                ' The fill spreads through any pixel not near white (brightness up to 0.95) and
                ' never leaves part. LightGray, at about 0.83, passes.
                If Not part.Contains(p) OrElse seen.Contains(p) OrElse page.GetPixel(p.X, p.Y).GetBrightness() > 0.95 Then Continue While
                seen.Add(p)
                ' Four-way neighbours are kept on an explicit stack instead of recursion, so a
                ' large picture cannot overflow the call stack.
                todo.Push(New Point(p.X + 1, p.Y)) : todo.Push(New Point(p.X - 1, p.Y)) : todo.Push(New Point(p.X, p.Y + 1)) : todo.Push(New Point(p.X, p.Y - 1))
            End While
        Next
        Return count
    End Function

    <Fact>
    Public Sub Sheet_DrawsEveryCoinAndNoteOfEachWalletAndHoldsOnePaymentACell()
        ' The page is twice 420×620 because naraberu is given scale 2. The cell rectangles at 304
        ' are doubled to match.
        Using f = PrintWindow(), page As New Bitmap(840, 1240), g = Graphics.FromImage(page)
            g.Clear(Color.White)
            ' Holds 51 slots; naraberu fills the first eight, one answer string per cell.
            Dim key(50) As String
            ' Without おつりあり every wallet holds 4 of each coin and 2 of each note, and covers any price.
            Assert.True(New kaipoj1.haichi(2, 4).naraberu(f, g, 2, key, False))
            For i = 0 To 1
                For j = 0 To 3
                    Assert.Equal(6 * 4 + 3 * 2, Pictures(page, New Rectangle((i * 200 + 30 + 45) * 2, (j * 150 + 30) * 2, 105 * 2, 100 * 2)))
                Next
            Next
            ' Each answer is one or more groups like " 500円: 1   ".
            Assert.All(key.Take(8), Sub(k) Assert.Matches("^( \d+円: \d+   )+$", k))
        End Using
    End Sub

    <Fact>
    Public Sub Image_AsksForOtherSettingsWhenNoSheetCanBeMade()
        Using f = PrintWindow(), page As New Bitmap(420, 620), g = Graphics.FromImage(page)
            FixPrice(f, "9999")
            ' An empty wallet cannot pay 9999, so disp must show a dialog instead of drawing.
            FixWallet(f, 0, 0, 0, 0, 0, 0)
            Assert.Equal({"kaipoj1: 設定をかえてください"}, Dialogs(Sub() f.disp(f, g, 1)))
        End Using
    End Sub

    ''' <summary>As printed by the default printer, CUPS-PDF, into ~/PDF, then read at 100 dots an inch.</summary>
    <Fact>
    Public Sub Print_PrintsOnePageAtScale18WithTheAnswerKey()
        Dim out = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs already there are listed so that the new file can be found by difference.
        Dim before = If(IO.Directory.Exists(out), IO.Directory.GetFiles(out, "*.pdf"), New String() {})
        Using f = PrintWindow()
            Assert.Equal({"Print"}, Dialogs(Sub() f.Button2.PerformClick()))
        End Using
        Dim pdf As String = Nothing
        ' Polls for up to 60 × 0.5 s = 30 s.
        For n = 1 To 60
            Threading.Thread.Sleep(500)
            pdf = If(IO.Directory.Exists(out), IO.Directory.GetFiles(out, "*.pdf").Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then Exit For
        Next
        Assert.NotNull(pdf)
        ' Gives the writer time to finish the file before pdfinfo reads it.
        Threading.Thread.Sleep(1000)
        Assert.Contains("Pages:           1", Sh("pdfinfo " & pdf))
        ' With -singlefile, pdftoppm writes exactly the name given plus ".png".
        Sh("pdftoppm -r 100 -png -singlefile " & pdf & " " & pdf)
        Using page As New Bitmap(pdf & ".png")
            ' At 100 dots an inch, the two points are 3.6 and 2.7 inches apart, and a line must
            ' cross each.
            Assert.True(Dark(page, 36, 144))
            Assert.True(Dark(page, 36 + 360, 144 + 270))
            Assert.True(AnswerKey(page))
        End Using
    End Sub

    <Fact>
    Public Sub Print_LeavesTheAnswerKeyOutWhenNotAsked()
        Using f = PrintWindow()
            ' Keeps each page as an image in memory instead of sending it to a printer.
            Dim paper As New PreviewPrintController
            f.Disp_print1.PrintDocument1.PrintController = paper
            f.CheckBox3.Checked = False
            Assert.Equal({"Print"}, Dialogs(Sub() f.Button2.PerformClick()))
            ' Single also asserts that exactly one page was printed.
            Dim page = CType(paper.GetPreviewPageInfo().Single().Image, Bitmap)
            Assert.True(Dark(page, 36, 144))
            Assert.False(AnswerKey(page))
        End Using
    End Sub

    ''' <summary>Some text stands in the key's lines, 11 inches down.</summary>
    Private Shared Function AnswerKey(ByVal page As Bitmap) As Boolean
        ' Scans rows 1095–1129. The x values run 2, 7, …, 397, and since Dark covers x±2, every
        ' column from 0 to 399 is checked.
        Return Enumerable.Range(1095, 35).Any(Function(y) Enumerable.Range(0, 80).Any(Function(x) Dark(page, x * 5 + 2, y)))
    End Function

End Class
