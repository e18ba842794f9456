''' <summary>
''' Form that draws a sheet layout, retrying until one succeeds, and saves or loads its control
''' values as named .dat files. disp clears the canvas, writes a header and the name in combobox13,
''' then asks a new haichi(2, 4) to lay out the sheet, optionally adding the eight answers in small
''' text at the bottom. Button4_Click writes 23 vbCr-ended fields in exactly the order
''' ComboBox13_TextChanged reads them back, so both lists must change together. The drop-down lists
''' files from the current directory, where the relative save and load paths also resolve.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs once when the form loads, so printForm holds this form before either button handler can
    ''' run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        printForm = Me

    End Sub
    ''' <summary>
    ''' Draws one sheet onto canvas, scaling both fonts by bai. canvas and frm are late bound, so
    ''' frm must expose combobox13 and canvas must support Clear and DrawString.
    ''' </summary>
    Public Sub disp(ByVal frm As Object, _
                    ByVal canvas As Object, _
                    ByVal bai As Object)
        ' Each try works on a fresh haichi(2, 4) object, built inside the loop.
        Dim layout As haichi
        Dim br As New System.Drawing.SolidBrush(Color.Black)
        ' Font sizes scale with bai and are rounded by CInt, e.g. bai 1.5 gives 12 for ft and 9
        ' for ft1.
        Dim ft As New System.Drawing.Font("MS 明朝", CInt(8 * bai))
        Dim ft1 As New System.Drawing.Font("MS 明朝", CInt(6 * bai))
        ' Holds 51 slots; naraberu is handed the array, and only elements 0 to 7 are read back
        ' below for the answer line.
        Dim kaito(50) As String
        Dim kai As String
        Dim i1 As Integer
        Dim i As Integer
        Dim i2 As Integer
        Dim sty As Integer
        Dim count As Integer

        ' Counts tries here, then is reused as the answer row index once a layout succeeds.
        count = 0
        ' Each try clears the canvas and draws a fresh layout. After 31 failed tries it asks for
        ' other settings and leaves the last try on the canvas.
        Do
            canvas.Clear(Color.White)
            canvas.DrawString("お店に、はらうお金を鉛筆で塗ろう   ", ft, br, 5, 5)
            canvas.DrawString("[" + frm.combobox13.text + "]", ft1, br, 350, 5)
            Dim ok As Boolean
            layout = New haichi(2, 4)
            ' ok reports whether naraberu placed the layout; False sends the loop round again, and
            ' the next pass clears everything this try drew.
            ok = layout.naraberu(frm, canvas, bai, kaito, CheckBox4.Checked)
            count = count + 1

            ' A success on any try, even the 31st, skips this branch, because the test needs ok to
            ' be False.
            If count > 30 And ok = False Then
                MsgBox("設定をかえてください")
                Exit Do
            Else
                If ok Then
                    '////////////////////////////////////////解答をいれる
                    If CheckBox3.Checked = True Then
                        kai = ""
                        ' Reads kaito(0) to kaito(7), one answer per cell of the 2 by 4
                        ' layout, numbered 1 to 8. Str puts a leading space before positive
                        ' numbers, giving "< 1>".
                        For i1 = 0 To 3
                            For i = 0 To 1
                                kai = kai & "<" & Str(i + i1 * 2 + 1) & ">" & kaito(i + i1 * 2) & "  "

                            Next

                        Next
                        ' The header-sized ft1 is disposed before being replaced, and the new
                        ' answer font, 40 percent of the header size (CInt(3.2) = 3 at bai 1), is
                        ' the one disposed after the loop.
                        ft1.Dispose()
                        ft1 = New System.Drawing.Font("MS 明朝", CInt(8 * bai * 0.4))

                        '/////////////////////////////////////////////////////////////////

                        count = 0
                        sty = 1100
                        i2 = 200
                        ' Worked example: a 450-character kai draws 200 at y 1100 and 200 at 1110,
                        ' then the loop stops and the last 50 go at 1120; exactly 400 leaves 200
                        ' for the final row, so that row is never empty.
                        While Len(kai) > i2

                            canvas.DrawString(VB.Left(kai, i2), ft1, br, 5, sty + 10 * count)

                            kai = VB.Right(kai, Len(kai) - i2)

                            count = count + 1
                        End While


                        canvas.DrawString(kai, ft1, br, 5, sty + 10 * count)

                    End If
                    ' Reached on any success, whether or not the answers were drawn.
                    Exit Do
                End If
            End If
        Loop
        ' Runs after both exits from the loop, so the brush and fonts are freed even when every
        ' try failed.
        br.Dispose()
        ft.Dispose()
        ft1.Dispose()


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Disp_print1.picturebox_disp()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Disp_print1.print_doc()
    End Sub

    ''' <summary>
    ''' Rebuilds the list each time it opens from the top level of the current directory, cutting
    ''' the last four characters so ".dat" is dropped; an error leaves the list empty or partly
    ''' filled.
    ''' </summary>
    Private Sub ComboBox13_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox13.DropDown
        Dim fname As String
        ComboBox13.Items.Clear()
        Try
            Dim fn As String
            For Each fn In My.Computer.FileSystem.GetFiles( _
               My.Computer.FileSystem.CurrentDirectory, _
               Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, _
               "*.dat")


                fname = My.Computer.FileSystem.GetName(fn)
                ComboBox13.Items.Add(VB.Left(fname, Len(fname) - 4))


            Next
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Any key typed into the name box shows the save button, which hides itself again after
    ''' saving.
    ''' </summary>
    Private Sub ComboBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox13.KeyDown
        Button4.Visible = True
    End Sub

    Private Sub ComboBox13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Writes 23 values, each ended by vbCr, to the named file in the current directory; the first
    ''' write replaces the file and every later one appends. The order is ComboBox1 to 12, then
    ''' CheckBox2 to 4 as "True" or "False", then ComboBox14 to 21, and it must match
    ''' ComboBox13_TextChanged.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        My.Computer.FileSystem.WriteAllText( _
                    ComboBox13.Text & ".dat", _
                    ComboBox1.Text & vbCr, False)
        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox2.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox3.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox4.Text & vbCr, True)
        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox5.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox6.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox7.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox8.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox9.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox10.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
        ComboBox13.Text & ".dat", _
        ComboBox11.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox12.Text & vbCr, True)
        '/////////////////////////////////////////////////////
        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            CheckBox2.Checked.ToString & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            CheckBox3.Checked.ToString & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            CheckBox4.Checked.ToString & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox14.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox15.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox16.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox17.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox18.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox19.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox20.Text & vbCr, True)

        My.Computer.FileSystem.WriteAllText( _
            ComboBox13.Text & ".dat", _
            ComboBox21.Text & vbCr, True)


        Button4.Visible = False
    End Sub

    ''' <summary>
    ''' Fires on every edit or selection and tries to load the file of that name; a name with no
    ''' file throws and is ignored, leaving the controls as they were.
    ''' </summary>
    Private Sub ComboBox13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox13.TextChanged
        Dim p1 As Integer
        Try
            Dim fdata As String
            fdata = My.Computer.FileSystem.ReadAllText(ComboBox13.Text & ".dat")
            ' Each step takes the text before the next vbCr and then drops both it and the vbCr:
            ' for "A" vbCr "B" vbCr, p1 is 2, the field is "A" and fdata becomes "B" vbCr.
            p1 = InStr(fdata, vbCr)

            ' If a vbCr is missing, p1 is 0, Left gets a length of -1 and throws, so every control
            ' after that point keeps its old value.
            ComboBox1.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox2.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox3.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox4.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox5.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox6.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox7.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox8.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox9.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox10.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox11.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox12.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ' The stored text "True" or "False" is converted to Boolean here; any other text
            ' throws and ends the load at this field.
            CheckBox2.Checked = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            CheckBox3.Checked = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            CheckBox4.Checked = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox14.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox15.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox16.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox17.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox18.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox19.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ComboBox20.Text = VB.Left(fdata, p1 - 1)
            fdata = VB.Right(fdata, Len(fdata) - p1)
            p1 = InStr(fdata, vbCr)

            ' The last field also needs its trailing vbCr, which Button4_Click always writes.
            ComboBox21.Text = VB.Left(fdata, p1 - 1)


        Catch ex As Exception

        End Try
    End Sub
End Class
