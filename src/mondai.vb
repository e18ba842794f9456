' Sets up a paying exercise: it picks a random price, fills a wallet of coins and notes at random
' or with fixed counts, shows the wallet, and works out which pieces settle the price. gazoload
' must run first, since it sets nedan and fills osaihu_c through moneyrnd before moneydp lays the
' wallet out. With the picture-box constructor, clicking a piece shrinks or restores it, and
' tasikame reads the shrunken visible pieces as handed over before calc_saiteki fills optimize_c
' from a copy of the wallet in saihu_c. The count arrays run from cheapest (0 = 1 yen) to 8 =
' 10000 yen, while kingaku, kingaku2 and the picture rows run from the dearest piece down.
Partial Public Class mondai
    Private m_waku As Rectangle
    ''' <summary>
    ''' Coin values from 500 down to 1 yen, indexed like the rows of pic.
    ''' </summary>
    Private kingaku() As Integer = New Integer(5) {}
    ''' <summary>
    ''' Note values from 10000 down to 1000 yen, indexed like the rows of pic2.
    ''' </summary>
    Private kingaku2() As Integer = New Integer(2) {}
    ''' <summary>
    ''' True when pieces are picture boxes on a form, False when they are drawn on a canvas; it
    ''' picks the branch in gazoload, moneydp and tasikame.
    ''' </summary>
    Private dispflag As Boolean
    Public subete, nedan As Integer
    ''' <summary>
    ''' Wallet counts per denomination, indexed the way kingaku_cal reads them; only entries 0 to 8
    ''' are used.
    ''' </summary>
    Public osaihu_c() As Integer = New Integer(9) {}
    Public saihu_c() As Integer = New Integer(9) {}
    Public harau_c() As Integer = New Integer(9) {}
    ''' <summary>
    ''' Pieces chosen by calc_saiteki, indexed like osaihu_c.
    ''' </summary>
    Public optimize_c() As Integer = New Integer(9) {}
    ''' <summary>
    ''' For each digit position, how many five-unit coins of the position below were taken in pairs
    ''' to stand in for missing one-unit coins; shokyo uses it to undo that.
    ''' </summary>
    Public kari5() As Integer = New Integer(5) {}
    ''' <summary>
    ''' Rows 0 to 5 (one per coin value) and columns 0 to 3 are filled, so at most four of a kind
    ''' can show.
    ''' </summary>
    Public pic(6, 4) As PictureBox
    Public pic2(3, 4) As PictureBox

    Sub New(ByVal frm As Object, ByVal waku As Rectangle, ByRef picturebox1 As PictureBox)

        Dim ii As Integer

        init(waku)
        dispflag = True

        Dim i As Integer
        ' UBound(pic, 1) is 6, so rows 0 to 5 are built; row 6 stays empty.
        For i = 0 To UBound(pic, 1) - 1
            For ii = 0 To 3
                pic(i, ii) = New PictureBox
                pic(i, ii).Visible = False
                pic(i, ii).SizeMode = PictureBoxSizeMode.StretchImage
                pic(i, ii).Tag = i
                pic(i, ii).Image = frm.ImageList1.Images(i)
                picturebox1.Controls.Add(pic(i, ii))
                AddHandler pic(i, ii).Click, AddressOf mixedcontrols_click
            Next ii
        Next i
        For i = 0 To UBound(pic2, 1) - 1
            For ii = 0 To 3
                pic2(i, ii) = New PictureBox
                pic2(i, ii).Visible = False
                pic2(i, ii).SizeMode = PictureBoxSizeMode.StretchImage
                pic2(i, ii).Tag = i
                pic2(i, ii).Image = frm.ImageList2.Images(i)
                picturebox1.Controls.Add(pic2(i, ii))
                AddHandler pic2(i, ii).Click, AddressOf mixedcontrols_click
            Next ii
        Next i

    End Sub
    ''' <summary>
    ''' Canvas mode: no picture boxes are made, so moneydp draws images and tasikame leaves the paid
    ''' amount at zero.
    ''' </summary>
    Sub New(ByVal frm As Object, ByVal waku As Rectangle)
        init(waku)
        dispflag = False

    End Sub
    Private Sub init(ByVal wak As Rectangle)
        m_waku = wak
        subete = 0
        nedan = 0
        kingaku(0) = 500
        kingaku(1) = 100
        kingaku(2) = 50
        kingaku(3) = 10
        kingaku(4) = 5
        kingaku(5) = 1
        kingaku2(0) = 10000
        kingaku2(1) = 5000
        kingaku2(2) = 1000

    End Sub


    ''' <summary>
    ''' Maps an ascending index to yen: 0 to 5 read kingaku backwards (0 gives 1, 5 gives 500), and
    ''' 6 to 8 read kingaku2 backwards (6 gives 1000, 8 gives 10000).
    ''' </summary>
    Public Function kingaku_cal(ByVal i As Integer) As Integer

        If i <= 5 Then
            kingaku_cal = kingaku(5 - i)
        Else
            kingaku_cal = kingaku2(8 - i)
        End If
    End Function

    ''' <summary>
    ''' Toggles a piece between large and small by 3.2; the two branches are exact inverses, since
    ''' (top / 3.2 + 150 - 150) * 3.2 returns the old top. A height of 100 shrinks to 31.25, below
    ''' the 40 that tasikame treats as handed over.
    ''' </summary>
    Public Sub mixedcontrols_click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim shrink As Single = 3.2

        If sender.height > 40 Then
            sender.height = sender.height / shrink
            sender.width = sender.width / shrink
            sender.top = (sender.top / shrink) + 150
            sender.left = (sender.left / shrink)
        Else
            sender.height = sender.height * shrink
            sender.width = sender.width * shrink
            sender.top = (sender.top * shrink) - (150 * shrink)
            sender.left = (sender.left * shrink)
        End If

    End Sub
    ''' <summary>
    ''' Makes one problem: builds the price from four random digits, shows it, fills and shows the
    ''' wallet, and returns True only when the wallet holds at least the price.
    ''' </summary>
    Public Function gazoload(ByVal frm As Object, ByVal canvas As Object, ByVal bai As Object, ByVal tflg As Object) As Boolean

        Dim brush_fo As New SolidBrush(Color.Black)
        Dim fon As New Font("MS 明朝", 10)
        Dim pen1 As New Pen(Color.Black)

        Dim gzr0, gzr As Rectangle


        gzr0.X = m_waku.X
        gzr0.Y = m_waku.Y
        ' gzr0 is the slot for the price-tag image; gzr is the border drawn 10 units (scaled by
        ' bai) outside the cell.
        gzr0.Height = 30 * bai
        gzr0.Width = 40 * bai

        gzr.X = m_waku.X - 10 * bai
        gzr.Y = m_waku.Y - 10 * bai
        gzr.Height = m_waku.Height + 20 * bai
        gzr.Width = m_waku.Width + 20 * bai

        Dim ones, tens, hundreds, thousands As Integer


        ' Each digit is min + Int(Rnd * (max - min) + 0.5), so it lands from min to max inclusive,
        ' the ends at half weight: with min 2 and max 5, Rnd * 3 + 0.5 lies in [0.5, 3.5) and
        ' gives 0 to 3.
        ones = Int(frm.ComboBox20.Text) + Int((Rnd() * (frm.ComboBox21.Text - frm.ComboBox20.Text)) + 0.5)
        tens = Int(frm.ComboBox18.Text) + Int((Rnd() * (frm.ComboBox19.Text - frm.ComboBox18.Text)) + 0.5)
        hundreds = Int(frm.ComboBox16.Text) + Int((Rnd() * (frm.ComboBox17.Text - frm.ComboBox16.Text)) + 0.5)
        thousands = Int(frm.ComboBox14.Text) + Int((Rnd() * (frm.ComboBox15.Text - frm.ComboBox14.Text)) + 0.5)

        nedan = ones + tens * 10 + hundreds * 100 + thousands * 1000

        If dispflag Then
            mainForm.LNEDAN.Text = Str(nedan) & "円"
        Else
            canvas.drawrectangle(pen1, gzr)

            canvas.DrawString(Str(nedan) & "円", fon, brush_fo, m_waku.X - 5 * bai, m_waku.Y + 30 * bai)
        End If


        ' Image 3 of ImageList2 is drawn in both modes as the tag beside the price.
        canvas.drawimage(frm.ImageList2.Images(3), gzr0)

        moneyrnd(frm, tflg)


        subete = moneydp(frm, canvas, bai, nedan)


        ' A wallet that totals exactly the price counts as payable.
        If (subete >= nedan) Then
            gazoload = True
        Else
            gazoload = False
        End If
        brush_fo.Dispose()
        fon.Dispose()
        pen1.Dispose()

    End Function
    ''' <summary>
    ''' Resets the wallet and the kari5 records, then fills counts from the form's ranges or, when
    ''' tflg is False, four of each coin and two of each note.
    ''' </summary>
    Private Sub moneyrnd(ByVal frm As Object, ByVal tflg As Object)

        Dim i As Integer

        For i = 0 To 8
            osaihu_c(i) = 0
        Next

        For i = 0 To 4
            kari5(i) = 0
        Next

        If tflg = True Then
            ' Rounding works as for the price digits, so a count lands between the two boxes'
            ' values inclusive.
            osaihu_c(0) = Int(Rnd() * (Val(frm.ComboBox2.Text) - Val(frm.ComboBox1.Text)) + Val(frm.ComboBox1.Text) + 0.5)
            osaihu_c(1) = Int(Rnd() * (Val(frm.ComboBox3.Text) - Val(frm.ComboBox4.Text)) + Val(frm.ComboBox4.Text) + 0.5)
            osaihu_c(2) = Int(Rnd() * (Val(frm.ComboBox5.Text) - Val(frm.ComboBox6.Text)) + Val(frm.ComboBox6.Text) + 0.5)
            osaihu_c(3) = Int(Rnd() * (Val(frm.ComboBox7.Text) - Val(frm.ComboBox8.Text)) + Val(frm.ComboBox8.Text) + 0.5)
            osaihu_c(4) = Int(Rnd() * (Val(frm.ComboBox9.Text) - Val(frm.ComboBox10.Text)) + Val(frm.ComboBox10.Text) + 0.5)
            osaihu_c(5) = Int(Rnd() * (Val(frm.ComboBox11.Text) - Val(frm.ComboBox12.Text)) + Val(frm.ComboBox12.Text) + 0.5)

            If frm.CheckBox2.Checked = True Then
                For i = 0 To 2
                    ' Int(Rnd * 2 + 0.5) gives 0, 1 or 2, so each note kind gets up to two, and
                    ' none when the box is unchecked.
                    osaihu_c(2 - i + 6) = Int(Rnd() * 2 + 0.5)
                Next
            End If

        Else

            For i = 0 To 5
                osaihu_c(i) = 4
            Next
            For i = 6 To 8
                osaihu_c(i) = 2
            Next

        End If

    End Sub
    ''' <summary>
    ''' Shows the wallet that moneyrnd filled and returns its total in yen. It is laid out in
    ''' waku's units right of the price tag, a row each for the notes from 10000 yen down, then
    ''' two kinds of coin a row from 500 yen down: picset scales it by 1.2 onto the main window's
    ''' picture boxes, and a sheet draws it into the cell as it is.
    ''' </summary>
    Private Function moneydp(ByVal frm As Object, ByVal canvas As Object, ByVal bai As Object, ByVal nedan As Integer) As Integer
        Dim i, j, k As Integer
        ' The cell height is cut into nine row steps; each piece is three quarters of a step tall,
        ' leaving a gap between rows.
        Dim g As Single = m_waku.Height / 9
        Dim r As Rectangle
        Dim p As PictureBox

        moneydp = 0
        r.Height = g * 3 / 4
        For k = 0 To 8
            ' The total is summed here from the counts, including any above four, even though only
            ' four of a kind can show.
            moneydp = moneydp + osaihu_c(k) * kingaku_cal(k)
            For j = 0 To 3
                If k > 5 Then
                    ' A note takes twice a coin's room in its row.
                    i = 8 - k
                    r.Width = g * 7 / 4
                    r.X = m_waku.X + m_waku.Width / 3 + j * g * 2
                    r.Y = m_waku.Y + r.Height + i * g
                Else
                    ' i is the kingaku index (0 = 500 yen); odd i moves four steps right and i \ 2
                    ' picks the row, so 500 and 100 share row 3, 50 and 10 row 4, 5 and 1 row 5.
                    ' For i = 3, j = 2 the x step is 4 * 1 + 2 = 6.
                    i = 5 - k
                    r.Width = r.Height
                    r.X = m_waku.X + m_waku.Width / 3 + (4 * (i Mod 2) + j) * g
                    r.Y = m_waku.Y + r.Height + (3 + i \ 2) * g
                End If
                If dispflag Then
                    If k > 5 Then p = pic2(i, j) Else p = pic(i, j)
                    picset(p, r)
                    ' Every slot is positioned, but only the first osaihu_c(k) of a row stay
                    ' visible, hiding leftovers from the previous problem.
                    p.Visible = j < osaihu_c(k)
                ElseIf j < osaihu_c(k) Then
                    If k > 5 Then canvas.DrawImage(frm.ImageList2.Images(i), r) Else canvas.DrawImage(frm.ImageList1.Images(i), r)
                End If
            Next j
        Next k
    End Function
    ''' <summary>
    ''' Scales size and position by 1.2 alike, so the whole layout grows about the form's origin.
    ''' </summary>
    Private Sub picset(ByRef pic As PictureBox, ByVal waku As Rectangle)

        Dim bai As Single = 1.2
        pic.Height = waku.Height * bai
        pic.Width = waku.Width * bai
        pic.Left = waku.Left * bai
        pic.Top = waku.Top * bai

    End Sub

    ''' <summary>
    ''' Counts the pieces handed over into harau_c, finds the best pieces with calc_saiteki, writes
    ''' them into x from dearest to cheapest, and returns the amount paid minus the price, or -1
    ''' when calc_saiteki chose nothing.
    ''' </summary>
    Public Function tasikame(ByRef x As String) As Integer

        Dim i, j As Integer
        Dim kingk As Integer
        Dim fikin As Integer

        Dim flag As Boolean = False

        kingk = 0
        For i = 0 To 5
            harau_c(5 - i) = 0
        Next
        For i = 0 To 2
            harau_c(2 - i + 6) = 0
        Next

        If dispflag Then

            For i = 0 To 5
                For j = 0 To 3
                    ' A visible piece smaller than 40 tall is one the player shrank by clicking;
                    ' row i maps to count index 5 - i because the rows run from the dearest down.
                    If pic(i, j).Height < 40 And pic(i, j).Visible = True Then
                        harau_c(5 - i) += 1
                        kingk = kingk + kingaku(i)
                    End If
                Next j
            Next i

            For i = 0 To 2
                For j = 0 To 3

                    If pic2(i, j).Height < 40 And pic2(i, j).Visible = True Then
                        harau_c(2 - i + 6) += 1
                        kingk = kingk + kingaku2(i)
                    End If

                Next j
            Next i

            ' fikin is left at 0 in canvas mode, so there the result is 0 or -1.
            fikin = kingk - nedan

        End If
        calc_saiteki()

        x = ""
        For i = 0 To 8
            If optimize_c(i) > 0 Then
                ' Each entry is put in front of the text so far, and since i climbs from 1 yen,
                ' the dearest piece comes first.
                x = Str(kingaku_cal(i)) & "円:" & Str(optimize_c(i)) & "   " & x
                flag = True
            End If
        Next i

        If flag = False Then
            tasikame = -1
        Else
            tasikame = fikin
        End If

    End Function
    ''' <summary>
    ''' Splits the price into digits, ones first. Str puts a leading space before a positive number,
    ''' so klen is one more than the digit count and the top entry is 0: for 1234, Str gives "
    ''' 1234", klen is 5 and nedan_keta holds 4, 3, 2, 1, 0.
    ''' </summary>
    Private Sub nketacalc(ByVal nedan As Integer, ByRef nedan_keta() As Integer, ByRef klen As Integer)

        Dim i As Integer

        klen = Len(Str(nedan))

        For i = 0 To 4
            nedan_keta(i) = 0
        Next

        For i = 0 To klen - 1
            nedan_keta(i) = Val(Mid(Str(nedan), klen - i, 1))
        Next

    End Sub

    ''' <summary>
    ''' Tries to pay each digit exactly with that position's coins, ones upward, so a lower digit
    ''' takes its own five-unit coins before the next digit borrows them in pairs. If a digit cannot
    ''' be met, one extra piece is paid at or above the highest failed position, and lower
    ''' positions' pieces are returned with shokyo.
    ''' </summary>
    Private Sub calc_saiteki()

        Dim i, j, klen As Integer
        Dim front, startn As Integer
        Dim nedan_keta(5) As Integer
        Dim ficchiflag(5) As Boolean

        nketacalc(nedan, nedan_keta, klen)

        For i = 0 To 8
            optimize_c(i) = 0
            saihu_c(i) = osaihu_c(i)
        Next

        front = 0
        Dim total As Boolean = True
        Dim maxficchi As Integer = 99

        ' klen - 2 is the top real digit because of the space Str adds; maxficchi keeps the first
        ' failing position and stays 99 when every digit matched, in which case neither loop finds
        ' a failure and the exact payment stands.
        For i = 0 To klen - 2
            ficchiflag(i) = ficchi(i, nedan_keta(i))
            total = total And ficchiflag(i)
            If total = False And maxficchi = 99 Then maxficchi = i
        Next

        If maxficchi = 0 Then
            For i = klen - 2 To 0 Step -1
                If ficchiflag(i) = False Then
                    ' zoka pays one extra piece and returns its count index; startn = front \ 2 is
                    ' that piece's digit position, since indices 2n and 2n + 1 are the one- and
                    ' five-unit pieces of position n.
                    front = zoka(i, nedan_keta(i))
                    startn = front \ 2
                    j = startn - 1
                    If j = -1 Then Exit Sub
                    ' If the extra piece is a five at a position already paid exactly, that
                    ' position's one-unit coins are no longer needed and go back to the wallet.
                    If ficchiflag(startn) = True Then
                        If front Mod 2 = 1 Then
                            saihu_c(front - 1) = saihu_c(front - 1) + optimize_c(front - 1)
                            optimize_c(front - 1) = 0
                        End If
                    End If
                    ' Positions below the extra piece are cleared down to position 1, then
                    ' position 0 separately; when startn is 0 the line above has already left.
                    For j = startn - 1 To maxficchi + 1 Step -1
                        shokyo(j)
                    Next j
                    shokyo(0)
                    Exit Sub
                End If
            Next i
        Else
            For i = klen - 2 To 0 Step -1
                If ficchiflag(i) = False Then
                    front = zoka(i, nedan_keta(i))
                    startn = front \ 2
                    If ficchiflag(startn) = True Then
                        If front Mod 2 = 1 Then
                            saihu_c(front - 1) = saihu_c(front - 1) + optimize_c(front - 1)
                            optimize_c(front - 1) = 0
                        End If
                    End If
                    For j = startn - 1 To maxficchi Step -1
                        shokyo(j)
                    Next j
                    Exit Sub
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Returns position n's one- and five-unit pieces to the wallet and takes back the lower fives
    ''' borrowed for it, leaving the lower position's own fives for its own shokyo call. kari5(0) is
    ''' never set, so n = 0 does not reach index -1.
    ''' </summary>
    Private Sub shokyo(ByVal n As Integer)
        saihu_c(2 * n) += optimize_c(2 * n)
        optimize_c(2 * n) = 0
        saihu_c(2 * n + 1) += optimize_c(2 * n + 1)
        optimize_c(2 * n + 1) = 0
        If kari5(n) > 0 Then
            saihu_c(2 * n - 1) = saihu_c(2 * n - 1) + kari5(n)
            optimize_c(2 * n - 1) = optimize_c(2 * n - 1) - kari5(n)
        End If
    End Sub
    ''' <summary>
    ''' Pays one piece beyond digit i: one five-unit coin when the digit is under 5, two when it is
    ''' 5 or more, since ten units exceed any digit; failing that, the cheapest piece from the next
    ''' positions up. It returns 0 when nothing higher is left.
    ''' </summary>
    Private Function zoka(ByVal i As Integer, ByVal nketa As Integer) As Integer
        Dim j As Integer
        j = i

        If nketa < 5 Then
            If saihu_c(2 * j + 1) > 0 Then
                saihu_c(2 * j + 1) -= 1
                optimize_c(2 * j + 1) += 1
                zoka = 2 * j + 1
            Else
                GoTo lb1
            End If
        Else
            If saihu_c(2 * j + 1) >= 2 Then
                saihu_c(2 * j + 1) -= 2
                optimize_c(2 * j + 1) += 2
                zoka = 2 * j + 1
            Else
                GoTo lb1
            End If
        End If

        Exit Function
lb1:

        For j = i + 1 To 4
            If saihu_c(2 * j) > 0 Then
                saihu_c(2 * j) -= 1
                optimize_c(2 * j) += 1
                zoka = 2 * j
                Exit Function
            ElseIf saihu_c(2 * j + 1) > 0 Then
                saihu_c(2 * j + 1) -= 1
                optimize_c(2 * j + 1) += 1
                zoka = 2 * j + 1
                Exit Function
            End If
        Next j
    End Function
    ''' <summary>
    ''' Tries to pay digit nketa at position n exactly, moving pieces from saihu_c to optimize_c.
    ''' Beyond its own one- and five-unit coins it may use pairs of the lower position's fives, each
    ''' pair standing for one unit, recorded in kari5(n). For a digit of 3 with one ten and four
    ''' fives, 1 + 4 \ 2 = 3 suffices, so it takes the ten and (3 - 1) * 2 = 4 fives.
    ''' </summary>
    Private Function ficchi(ByVal n As Integer, ByVal nketa As Integer) As Boolean
        Dim i As Integer
        If nketa >= 5 Then
            If saihu_c(2 * n + 1) > 0 Then
                i = 5 + saihu_c(2 * n)
                If nketa <= i Then
                    saihu_c(2 * n + 1) -= 1
                    saihu_c(2 * n) -= nketa - 5
                    optimize_c(2 * n + 1) += 1
                    optimize_c(2 * n) += nketa - 5
                    Return True
                End If
                If n > 0 Then
                    ' With a five in hand but too few ones, the shortfall nketa - 5 - ones is
                    ' covered by twice as many lower fives, and all the ones are used.
                    i = 5 + saihu_c(2 * n) + (saihu_c(2 * n - 1) \ 2)
                    If nketa <= i Then
                        saihu_c(2 * n + 1) -= 1
                        saihu_c(2 * n - 1) -= (nketa - 5 - saihu_c(2 * n)) * 2
                        optimize_c(2 * n + 1) += 1
                        optimize_c(2 * n) += saihu_c(2 * n)
                        optimize_c(2 * n - 1) += (nketa - 5 - saihu_c(2 * n)) * 2
                        kari5(n) = (nketa - 5 - saihu_c(2 * n)) * 2
                        saihu_c(2 * n) = 0
                        Return True
                    End If
                End If
            Else
                If n > 0 Then
                    ' Without a five at this position a digit of 5 or more can only be met from
                    ' ones and lower fives, and position 0 has none below, so there it fails.
                    i = saihu_c(2 * n) + (saihu_c(2 * n - 1) \ 2)
                    If nketa <= i Then
                        saihu_c(2 * n - 1) -= (nketa - saihu_c(2 * n)) * 2
                        optimize_c(2 * n) += saihu_c(2 * n)
                        optimize_c(2 * n - 1) += (nketa - saihu_c(2 * n)) * 2
                        kari5(n) = (nketa - saihu_c(2 * n)) * 2
                        saihu_c(2 * n) = 0
                        Return True
                    End If
                End If
            End If
        Else
            ' A digit under 5 is first tried with one-unit coins alone, then with ones plus lower
            ' fives in pairs.
            i = saihu_c(2 * n)
            If nketa <= i Then
                saihu_c(2 * n) -= nketa
                optimize_c(2 * n) += nketa
                Return True
            End If
            If n > 0 Then
                i = saihu_c(2 * n) + (saihu_c(2 * n - 1) \ 2)
                If nketa <= i Then
                    saihu_c(2 * n - 1) -= (nketa - saihu_c(2 * n)) * 2
                    optimize_c(2 * n) += saihu_c(2 * n)
                    optimize_c(2 * n - 1) += (nketa - saihu_c(2 * n)) * 2
                    kari5(n) = (nketa - saihu_c(2 * n)) * 2
                    saihu_c(2 * n) = 0
                    Return True
                End If
            End If
        End If
        Return False
    End Function
End Class
