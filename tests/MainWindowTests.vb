''' <summary>The main window: つぎへ, paying by clicks, お金をもどす, たしかめ and 設定.</summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Counts the visible slots among the four in one row of a picture grid, so a wallet that holds
    ''' more than 4 of a kind can still show at most 4, as the Math.Min check at 130 requires.
    ''' </summary>
    Private Shared Function Shown(ByVal pics(,) As PictureBox, ByVal row As Integer) As Integer
        Return Enumerable.Range(0, 4).Count(Function(j) pics(row, j).Visible)
    End Function

    ''' <summary>
    ''' Takes a snapshot with ToList before any click moves a picture, so the same set serves as
    ''' dictionary keys and loop items. Nothing entries in pic and pic2 are skipped.
    ''' </summary>
    Private Shared Function Pictures(ByVal f As kaipoj1.Form2) As IEnumerable(Of PictureBox)
        Return f.mon.pic.Cast(Of PictureBox).Concat(f.mon.pic2.Cast(Of PictureBox)).Where(Function(p) p IsNot Nothing AndAlso p.Visible).ToList()
    End Function

    ''' <summary>A problem made by つぎへ at this price, from these coins, or else 4 of each coin and 2 of each note.</summary>
    Private Shared Function Problem(ByVal price As String, ByVal ParamArray coins() As Integer) As kaipoj1.Form2
        Dim f = MainWindow()
        FixPrice(f, price)
        ' With no coins given, clearing CheckBox4 makes つぎへ ignore the ranges and use the fixed
        ' wallet of 4 of each coin and 2 of each note, as 146 asserts.
        If coins.Length = 0 Then
            f.CheckBox4.Checked = False
        Else
            ' The coins go in FixWallet's order, 1 yen up to 500 yen, so exactly six values are
            ' needed.
            FixWallet(f, coins(0), coins(1), coins(2), coins(3), coins(4), coins(5))
        End If
        ' Building a problem must open no dialog. A 設定やりなおし box here would mean that no wallet
        ' could pay.
        Assert.Empty(Dialogs(Sub() f.Button1.PerformClick()))
        Return f
    End Function

    ''' <summary>
    ''' Clicks each picture into the tray, then presses Button2 (たしかめ) and returns what every dialog
    ''' said.
    ''' </summary>
    Private Shared Function Pay(ByVal f As kaipoj1.Form2, ByVal ParamArray pics() As PictureBox) As List(Of String)
        For Each p In pics
            Click(p)
        Next
        Return Dialogs(Sub() f.Button2.PerformClick())
    End Function

    <Fact>
    Public Sub Next_ShowsThePriceAndAWalletThatCoversIt()
        Using f = MainWindow()
            f.ComboBox13.Text = "level1"
            FixPrice(f, "1503")
            Assert.Empty(Dialogs(Sub() f.Button1.PerformClick()))

            Assert.Equal(1503, f.mon.nedan)
            Assert.Equal(" 1503円", f.LNEDAN.Text)
            Assert.Equal("お金のはらい方を練習しよう  [level1]", f.Text)
            Dim total = 0
            ' k walks the nine kinds. Coins 0–5 sit in pic rows in reverse order (k=0 is row 5),
            ' and notes 6–8 sit in pic2 row 8-k (k=6 is row 2). total adds count × value from
            ' kingaku_cal.
            For k = 0 To 8
                total += f.mon.osaihu_c(k) * f.mon.kingaku_cal(k)
                Assert.Equal(Math.Min(4, f.mon.osaihu_c(k)), If(k > 5, Shown(f.mon.pic2, 8 - k), Shown(f.mon.pic, 5 - k)))
            Next
            Assert.Equal(total, f.mon.subete)
            Assert.True(total >= 1503)
        End Using
    End Sub

    <Fact>
    Public Sub Next_FillsTheWalletFromTheCoinRangesAndNotesOnlyWhenAsked()
        Using f = Problem("1000", 0, 1, 2, 3, 4, 1)
            Assert.Equal({0, 1, 2, 3, 4, 1, 0, 0, 0}, f.mon.osaihu_c.Take(9))
            ' The rows are reversed, so row 0 shows the one 500, row 1 the four 100s, and so on
            ' down to row 5 with no 1 yen coin, giving {1,4,3,2,1,0}.
            Assert.Equal({1, 4, 3, 2, 1, 0}, Enumerable.Range(0, 6).Select(Function(i) Shown(f.mon.pic, i)))
            ' FixWallet cleared CheckBox2, so the note counts stay 0 and no pic2 picture shows.
            Assert.Empty(f.mon.pic2.Cast(Of PictureBox).Where(Function(p) p IsNot Nothing AndAlso p.Visible))

            f.CheckBox4.Checked = False
            f.Button1.PerformClick()
            Assert.Equal({4, 4, 4, 4, 4, 4, 2, 2, 2}, f.mon.osaihu_c.Take(9))
            ' 6 coins × 4 + 3 notes × 2 = 30 visible pictures.
            Assert.Equal(24 + 6, Pictures(f).Count())
        End Using
    End Sub

    <Fact>
    Public Sub Next_AsksForOtherSettingsWhenNoWalletCanPay()
        Using f = MainWindow()
            ' Four of each coin comes to 4 × 666 = 2664 yen, below 9999, so no wallet can pay.
            FixPrice(f, "9999")
            FixWallet(f, 4, 4, 4, 4, 4, 4)
            Assert.Equal({"kaipoj1: 設定やりなおし"}, Dialogs(Sub() f.Button1.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub Paying_MovesEachPictureToTheTrayAndBack()
        Using f = Problem("1503")
            Dim pics = Pictures(f)
            Dim place = pics.ToDictionary(Function(p) p, Function(p) p.Bounds)
            ' Moves a rectangle from PictureBox1's client coordinates to the form's coordinates,
            ' where LNEDAN and Button5 are placed.
            Dim onForm = Function(r As Rectangle) New Rectangle(r.X + f.PictureBox1.Left, r.Y + f.PictureBox1.Top, r.Width, r.Height)
            For Each p In pics
                Assert.True(f.PictureBox1.ClientRectangle.Contains(p.Bounds))
                Assert.False(New Rectangle(0, 0, 160, 120).IntersectsWith(p.Bounds))
                Assert.False(f.LNEDAN.Bounds.IntersectsWith(onForm(p.Bounds)))
                ' A count of 1 means the picture overlaps only itself.
                Assert.Equal(1, pics.Count(Function(q) q.Bounds.IntersectsWith(p.Bounds)))

                Click(p)
                Assert.True(p.Height < 40)
                ' The tray place is the old position divided by 3.2 and moved 150 down. For
                ' example, (320, 64) becomes (100, 170).
                Assert.Equal(New Point(CInt(place(p).X / 3.2), CInt(place(p).Y / 3.2 + 150)), p.Location)
                Assert.Equal(1, pics.Count(Function(q) q.Bounds.IntersectsWith(p.Bounds)))
                Assert.False(f.LNEDAN.Bounds.IntersectsWith(onForm(p.Bounds)))
                Assert.False(f.Button5.Bounds.IntersectsWith(onForm(p.Bounds)))

                ' A second click must restore the exact old bounds, size included.
                Click(p)
                Assert.Equal(place(p), p.Bounds)
            Next

            ' Five pictures go to the tray, then Button5 (お金をもどす) must put every picture back,
            ' including those never clicked.
            For Each p In pics.Take(5)
                Click(p)
            Next
            f.Button5.PerformClick()
            Assert.All(pics, Sub(p) Assert.Equal(place(p), p.Bounds))
        End Using
    End Sub

    <Fact>
    Public Sub Check_ThanksForTheExactPrice()
        Using f = Problem("1503")
            ' One from pic2 row 2, one 500 from pic row 0 and three 1 yen coins from row 5 make
            ' 1503 exactly.
            Dim said = Pay(f, f.mon.pic2(2, 0), f.mon.pic(0, 0), f.mon.pic(5, 0), f.mon.pic(5, 1), f.mon.pic(5, 2))
            Assert.Equal({"お店の人からひとこと: お買いあげ、ありがとうございました。"}, said)
        End Using
    End Sub

    <Fact>
    Public Sub Check_SaysWhenThePaymentIsShort()
        Using f = Problem("1503")
            ' Three 500s make 1500, which is 3 short.
            Assert.Equal({"お店の人からひとこと: お金がたりません!"}, Pay(f, f.mon.pic(0, 0), f.mon.pic(0, 1), f.mon.pic(0, 2)))
        End Using
    End Sub

    <Fact>
    Public Sub Check_ShowsTheBetterWayWhenTheChangeCouldBeLess()
        Using f = Problem("1503")
            ' Three 500s and a 10 make 1510, which leaves 7 in change. An exact way exists, so two
            ' dialogs follow: the change, then the suggested way.
            Dim said = Pay(f, f.mon.pic(0, 0), f.mon.pic(0, 1), f.mon.pic(0, 2), f.mon.pic(3, 0))
            Assert.Equal(2, said.Count)
            Assert.Equal("パソコンからのアドバイス:  7円のおつりです。でも、もっとよいはらい方はないかな？", said(0))
            Assert.Equal("パソコンからのアドバイス: 次のようにはらってみよう：　 1000円: 1    500円: 1    1円: 3   ", said(1))
        End Using
    End Sub

    <Fact>
    Public Sub Check_PraisesChangeWhenNoExactWayExists()
        ' No 1 yen coin: three 500s and a 5 is the best way, 2 yen back.
        Using f = Problem("1503", 0, 1, 4, 1, 4, 4)
            Dim said = Pay(f, f.mon.pic(0, 0), f.mon.pic(0, 1), f.mon.pic(0, 2), f.mon.pic(4, 0))
            Assert.Equal({"パソコンからのひとこと:  2円のおつりです。じょうずです！"}, said)
        End Using
    End Sub

    <Theory>
    <InlineData("0010", "0,2,0,0,0,0", "0,2,0,0,0,0,0,0,0")>
    <InlineData("0003", "0,0,1,0,0,0", "0,0,1,0,0,0,0,0,0")>
    Public Sub BestWay_PairsFiveCoinsOrTakesTheNextCoinUp(ByVal price As String, ByVal wallet As String, ByVal best As String)
        Dim c = wallet.Split(","c).Select(AddressOf Integer.Parse).ToArray()
        Using f = Problem(price, c)
            Dim way = ""
            ' way is passed only because tasikame takes an argument. The test reads optimize_c
            ' afterwards.
            f.mon.tasikame(way)
            ' A price of 10 with two 5s pays both 5s. A price of 3 with only one 10 pays the 10.
            Assert.Equal(best, String.Join(",", f.mon.optimize_c.Take(9)))
        End Using
    End Sub

    <Fact>
    Public Sub Settings_ButtonShowsAndHidesThePanel()
        Using f = MainWindow()
            f.Button3.PerformClick()
            Assert.True(f.GroupBox1.Visible)
            f.Button3.PerformClick()
            Assert.False(f.GroupBox1.Visible)
        End Using
    End Sub

End Class
