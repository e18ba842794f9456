Imports System.Reflection

''' <summary>
''' What the tests share: the windows as the program loads them, the events a user's click or key
''' raises, fixed settings, and the dialogs a click opens.
''' </summary>
Module Helpers

    Function MainWindow() As kaipoj1.Form2
        Dim f As New kaipoj1.Form2
        f.Show()
        Return f
    End Function

    Function PrintWindow() As kaipoj1.Form1
        Dim f As New kaipoj1.Form1
        f.Show()
        Return f
    End Function

    ''' <summary>Raises a control's own event, such as OnClick or OnKeyDown, as the user does.</summary>
    Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Runs a bash command line and returns what it printed.</summary>
    Function Sh(ByVal command As String) As String
        Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", "-c '" & command & "'") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim out = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return out.Trim()
    End Function

    Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Every problem costs price, its four digits from the thousands down.</summary>
    Sub FixPrice(ByVal f As Object, ByVal price As String)
        f.ComboBox14.Text = price(0) : f.ComboBox15.Text = price(0)
        f.ComboBox16.Text = price(1) : f.ComboBox17.Text = price(1)
        f.ComboBox18.Text = price(2) : f.ComboBox19.Text = price(2)
        f.ComboBox20.Text = price(3) : f.ComboBox21.Text = price(3)
    End Sub

    ''' <summary>Every wallet holds these coins, from 1 yen up to 500 yen, and no note.</summary>
    Sub FixWallet(ByVal f As Object, ByVal yen1 As Integer, ByVal yen5 As Integer, ByVal yen10 As Integer, ByVal yen50 As Integer, ByVal yen100 As Integer, ByVal yen500 As Integer)
        f.CheckBox4.Checked = True
        f.CheckBox2.Checked = False
        f.ComboBox1.Text = yen1 : f.ComboBox2.Text = yen1
        f.ComboBox4.Text = yen5 : f.ComboBox3.Text = yen5
        f.ComboBox6.Text = yen10 : f.ComboBox5.Text = yen10
        f.ComboBox8.Text = yen50 : f.ComboBox7.Text = yen50
        f.ComboBox10.Text = yen100 : f.ComboBox9.Text = yen100
        f.ComboBox12.Text = yen500 : f.ComboBox11.Text = yen500
    End Sub

    ''' <summary>
    ''' Runs act and presses OK in each dialog it opens; returns what each said, its caption, and
    ''' for a message box ": " and the message.
    ''' </summary>
    Function Dialogs(ByVal act As Action) As List(Of String)
        Dim said As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If o.Modal Then
                                       Dim text = o.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       said.Add(o.Text & If(text Is Nothing, "", ": " & CStr(text.GetValue(o))))
                                       o.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
        End Try
        Return said
    End Function

End Module
