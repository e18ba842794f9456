' Runs a money-payment practice screen: Form2_Load creates the mondai object tied to PictureBox1,
' Button1 draws a new problem through gazoload, and Button2 grades the payment with tasikame and
' compares harau_c with optimize_c. Settings are stored as "<name>.dat" files in the current
' directory, one CR-terminated value per control, with ComboBox13 giving the name. Button4 writes
' the values and ComboBox13_TextChanged reads them back in the same fixed order. Every button
' handler uses mon, so Load must have run first. Option Strict Off is needed for the implicit
' string-to-Boolean and Single-to-Integer conversions below.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Public Class Form2
    ''' <summary>
    ''' Created once in Form2_Load; Button1, Button2 and Button5 all dereference it.
    ''' </summary>
    Public mon As mondai

    '終了メニュー
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        End
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Closing the print window disposes it, so the next click makes a new one.
        If printForm.IsDisposed Then printForm = New Form1
        printForm.Show()
    End Sub
    'つぎへ　ボタン
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        Dim bai As Single
        Dim ok As Boolean
        ' bai is passed unchanged to every gazoload attempt.
        bai = 4
        i = 0
        ' Each pass clears the picture box to the Window color and asks gazoload for a problem,
        ' repeating until it returns True.
        Do
            ' CreateGraphics returns a new Graphics on each pass, so it is disposed right after
            ' its one gazoload call.
            Dim g As Graphics = PictureBox1.CreateGraphics
            g.Clear(System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window))
            ok = mon.gazoload(mainForm, g, bai, CheckBox4.Checked)
            g.Dispose()
            i = i + 1
            ' i is counted after each attempt, so giving up happens when the 81st attempt still
            ' fails.
            If i > 80 And ok = False Then
                MsgBox("設定やりなおし")
                Exit Do
            End If
        Loop While ok = False
        ' The title shows the settings name even when the loop gave up.
        Me.Text = "お金のはらい方を練習しよう  [" & ComboBox13.Text & "]"
    End Sub
    ' 起動
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Rectangle
        ' mainForm must point at this form before mondai is built, because Button1 passes it to
        ' gazoload.
        mainForm = Me
        ' The Rectangle keeps its default X and Y of 0; only its size is set before it goes to
        ' mondai.
        x.Height = 480
        x.Width = 600
        mon = New mondai(Me, x, Me.PictureBox1)

    End Sub
    'たしかめ　ボタン
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim result As Integer
        Dim btext As String
        Dim retany As Boolean
        Dim i As Integer
        btext = ""
        retany = False
        ' btext starts empty; the second advice message shows whatever it holds after this call.
        result = mon.tasikame(btext)

        ' Any of the nine slots where harau_c differs from optimize_c sets retany.
        For i = 0 To 8
            If mon.harau_c(i) <> mon.optimize_c(i) Then
                retany = True
            End If
        Next

        ' A negative result means too little was paid, zero means the exact amount, and a positive
        ' result is the change; retany only matters in that last case.
        If result < 0 Then
            MsgBox("お金がたりません!", , "お店の人からひとこと")
        ElseIf result = 0 Then
            MsgBox("お買いあげ、ありがとうございました。", , "お店の人からひとこと")
        ElseIf retany = True Then

            ' Str puts a leading space before a positive number, so a result of 30 shows as "
            ' 30円…". With retany set, this message is followed by the suggestion.
            MsgBox(Str(result) & "円のおつりです。" & "でも、もっとよいはらい方はないかな？", , "パソコンからのアドバイス")
            MsgBox("次のようにはらってみよう：　" & btext, , "パソコンからのアドバイス")
        Else
            MsgBox(Str(result) & "円のおつりです。" & "じょうずです！", , "パソコンからのひとこと")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Each click toggles GroupBox1 between shown and hidden.
        If GroupBox1.Visible = False Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub ComboBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.Click

    End Sub

    ''' <summary>
    ''' The list is rebuilt each time it opens, from the *.dat files directly in the current
    ''' directory. Any exception is swallowed, which can leave the list empty or partly filled.
    ''' </summary>
    Private Sub ComboBox13_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.DropDown
        Dim fn As String
        ComboBox13.Items.Clear()
        Try

            For Each sFileName As String In My.Computer.FileSystem.GetFiles(
            My.Computer.FileSystem.CurrentDirectory, _
            Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.dat")

                fn = My.Computer.FileSystem.GetName(sFileName)
                ' Drops the last four characters, the ".dat" extension, so "abc.dat" is listed as
                ' "abc".
                ComboBox13.Items.Add(VB.Left(fn, Len(fn) - 4))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox13_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox13.DropDownClosed

    End Sub

    Private Sub ComboBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox13.KeyDown
        ' Typing in the name box shows Button4, which hides itself again after saving.
        Button4.Visible = True
    End Sub

    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Writes 23 values in a fixed order: ComboBox1–12, CheckBox2–4, then ComboBox14–21. Each value
    ''' ends with vbCr. ComboBox13_TextChanged reads them in this same order, so the two lists must
    ''' change together.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Only this first write has append set to False, so it replaces any earlier file of that
        ' name. The relative path lands in the current directory, where the drop-down searches.
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox1.Text & vbCr, False)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox2.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox3.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox4.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox5.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox6.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox7.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox8.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox9.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox10.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox11.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox12.Text & vbCr, True)
        ' Check boxes are saved as the text "True" or "False".
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", CheckBox2.Checked.ToString & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", CheckBox3.Checked.ToString & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", CheckBox4.Checked.ToString & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox14.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox15.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox16.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox17.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox18.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox19.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox20.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText(ComboBox13.Text & ".dat", ComboBox21.Text & vbCr, True)
        Button4.Visible = False
    End Sub

    ''' <summary>
    ''' Fires on every text change, whether from typing or picking an item. A name with no matching
    ''' file makes ReadAllText throw, and the controls keep their current values.
    ''' </summary>
    Private Sub ComboBox13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.TextChanged
        Dim fdata As String
        Dim i As Integer

        Try

            fdata = My.Computer.FileSystem.ReadAllText(ComboBox13.Text & ".dat")

            ' Each block finds the first CR, takes the text before it, then keeps only what
            ' follows the CR. For "100<CR>200<CR>…", i is 4, the control gets "100", and fdata
            ' becomes "200<CR>…".
            i = InStr(fdata, vbCr)
            ComboBox1.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox2.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)


            i = InStr(fdata, vbCr)
            ComboBox3.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox4.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)


            i = InStr(fdata, vbCr)
            ComboBox5.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox6.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)


            i = InStr(fdata, vbCr)
            ComboBox7.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox8.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)


            i = InStr(fdata, vbCr)
            ComboBox9.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox10.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)


            i = InStr(fdata, vbCr)
            ComboBox11.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox12.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ' With Option Strict Off, "True" or "False" converts to Boolean implicitly. Any other
            ' text throws, and the catch leaves the later controls unchanged.
            CheckBox2.Checked = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            CheckBox3.Checked = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            CheckBox4.Checked = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox14.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox15.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox16.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox17.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox18.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox19.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            i = InStr(fdata, vbCr)
            ComboBox20.Text = VB.Left(fdata, i - 1)
            fdata = VB.Right(fdata, Len(fdata) - i)

            ' If the file has fewer fields than expected, InStr returns 0 and Left with -1 throws.
            ' The controls already filled keep their new values and the rest keep their old ones.
            i = InStr(fdata, vbCr)
            ComboBox21.Text = VB.Left(fdata, i - 1)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enlarges each pic and pic2 item whose Height is at most 40 by 3.2 and moves it. The first
    ''' index runs to one below the first dimension's upper bound, and the second from 0 to 3.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim shrink As Single = 3.2
        Dim x As Integer
        Dim y As Integer
        For x = 0 To UBound(mon.pic) - 1
            For y = 0 To 3
                ' The height test skips items already enlarged, so a repeat click does not grow
                ' them again. An item 30 high becomes 96 and is then passed over.
                If mon.pic(x, y).Height <= 40 Then
                    mon.pic(x, y).Height = mon.pic(x, y).Height * shrink
                    mon.pic(x, y).Width = mon.pic(x, y).Width * shrink
                    ' The new top is scaled and then shifted up by 480, so a Top of 200 becomes
                    ' 640 − 480 = 160. The Single result is converted to Integer because Option
                    ' Strict is off.
                    mon.pic(x, y).Top = mon.pic(x, y).Top * shrink - 150 * shrink
                    mon.pic(x, y).Left = mon.pic(x, y).Left * shrink
                End If
            Next
        Next

        For x = 0 To UBound(mon.pic2) - 1
            For y = 0 To 3
                If mon.pic2(x, y).Height <= 40 Then
                    mon.pic2(x, y).Height = mon.pic2(x, y).Height * shrink
                    mon.pic2(x, y).Width = mon.pic2(x, y).Width * shrink
                    mon.pic2(x, y).Top = mon.pic2(x, y).Top * shrink - 150 * shrink
                    mon.pic2(x, y).Left = mon.pic2(x, y).Left * shrink
                End If
            Next
        Next

    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub

    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged

    End Sub
End Class
