Imports System.IO

''' <summary>Saving, listing and loading NAME.dat in the current directory, in both windows.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the instance is built, before the constructor moves to the temp directory.
    ''' </summary>
    Private ReadOnly before As String = Environment.CurrentDirectory

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts in its own empty
        ' directory, where the .dat files are written.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The directory has to be left before it can be deleted.
        Dim dir = Environment.CurrentDirectory
        Environment.CurrentDirectory = before
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>The 23 saved fields of a window, in the order they are written.</summary>
    Private Shared Function Fields(ByVal f As Object) As String()
        ' Order: ComboBox1–12, then CheckBox2–4, then ComboBox14–21, 23 in all. ComboBox13, the
        ' name box, is not included. Find searches nested containers.
        Return Enumerable.Range(1, 12).Select(Function(i) CStr(f.Controls.Find("ComboBox" & i, True)(0).Text)) _
            .Concat({f.CheckBox2.Checked.ToString, f.CheckBox3.Checked.ToString, f.CheckBox4.Checked.ToString}) _
            .Concat(Enumerable.Range(14, 8).Select(Function(i) CStr(f.Controls.Find("ComboBox" & i, True)(0).Text))).ToArray()
    End Function

    Private Shared Sub Fill(ByVal f As Object, ByVal values() As String)
        For i = 1 To 21
            ' Maps boxes onto Fields' order. ComboBox i below 13 takes values(i-1), and i above 13
            ' takes values(i+1); for example, ComboBox14 takes values(15), past the three checkbox
            ' slots.
            If i <> 13 Then f.Controls.Find("ComboBox" & i, True)(0).Text = values(If(i < 13, i - 1, i + 1))
        Next
        f.CheckBox2.Checked = CBool(values(12))
        f.CheckBox3.Checked = CBool(values(13))
        f.CheckBox4.Checked = CBool(values(14))
    End Sub

    ''' <summary>Types name, sets the fields and presses 登録.</summary>
    Private Shared Sub Save(ByVal f As Object, ByVal name As String, ByVal values() As String)
        f.ComboBox13.Text = name
        Fill(f, values)
        CType(f.Controls.Find("Button4", True)(0), Button).PerformClick()
    End Sub

    Private Shared ReadOnly Saved() As String = {"1", "3", "2", "0", "4", "1", "3", "2", "0", "1", "4", "2", "False", "True", "False", "1", "2", "3", "4", "5", "6", "7", "8"}

    <Fact>
    Public Sub MainWindow_SavesListsAndLoadsByName()
        Using f = MainWindow()
            f.Button3.PerformClick()
            ' A key in the name box must make Button4 (登録) visible, and saving hides it again.
            Raise(f.ComboBox13, "OnKeyDown", New KeyEventArgs(Keys.A))
            Assert.True(f.Button4.Visible)
            Save(f, "level1", Saved)
            Assert.False(f.Button4.Visible)
            ' The file holds the 23 values, each followed by a CR.
            Assert.Equal(String.Join(vbCr, Saved) & vbCr, File.ReadAllText("level1.dat"))

            ' Opening the drop-down lists the .dat names found in the current directory.
            Raise(f.ComboBox13, "OnDropDown", EventArgs.Empty)
            Assert.Equal({"level1"}, f.ComboBox13.Items.Cast(Of String))
            f.ComboBox13.Text = ""
            ' Overwrites every field, so that the check at 423 proves the values came from the
            ' file.
            Fill(f, Enumerable.Repeat("9", 12).Concat({"True", "False", "True"}).Concat(Enumerable.Repeat("9", 8)).ToArray())
            f.ComboBox13.SelectedIndex = 0
            Assert.Equal(Saved, Fields(f))
        End Using
    End Sub

    <Fact>
    Public Sub BothWindows_LoadWhatTheOtherSaved()
        Using main = MainWindow(), sheet = PrintWindow()
            Save(sheet, "from-print", Saved)
            ' Setting the name's Text alone, with no selection, must load the saved fields.
            main.ComboBox13.Text = "from-print"
            Assert.Equal(Saved, Fields(main))

            main.Button3.PerformClick()
            Raise(main.ComboBox13, "OnKeyDown", New KeyEventArgs(Keys.A))
            ' Changes one field, so the two saved files differ.
            main.ComboBox3.Text = "0"
            main.ComboBox13.Text = "from-main"
            main.Button4.PerformClick()
            Raise(sheet.ComboBox13, "OnDropDown", EventArgs.Empty)
            ' The names are sorted ordinally, because the listing order is not fixed.
            Assert.Equal({"from-main", "from-print"}, sheet.ComboBox13.Items.Cast(Of String).OrderBy(Function(n) n, StringComparer.Ordinal))
            sheet.ComboBox13.Text = "from-main"
            Assert.Equal(Fields(main), Fields(sheet))
        End Using
    End Sub

    <Fact>
    Public Sub MainWindow_LoadsEveryFieldAfterAnEmptyOne()
        Dim values = CType(Saved.Clone(), String())
        ' An empty third field must not shift the fields after it.
        values(2) = ""
        Using sheet = PrintWindow(), main = MainWindow()
            Save(sheet, "empty", values)
            main.ComboBox13.Text = "empty"
            Assert.Equal(values, Fields(main))
        End Using
    End Sub

End Class
