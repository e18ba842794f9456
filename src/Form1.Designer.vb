Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents Disp_print1 As disp_print
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ImageList2 As System.Windows.Forms.ImageList
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Disp_print1 = New kaipoj1.disp_print
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(504, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 48)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "イメージ"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(504, 118)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 48)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "印刷.."
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(476, 430)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "最大値"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(476, 467)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "最小値"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(498, 497)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 24)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "紙幣あり"
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(633, 135)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "解答あり"
        '
        'CheckBox4
        '
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(596, 501)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(81, 20)
        Me.CheckBox4.TabIndex = 10
        Me.CheckBox4.Text = "おつりあり"
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox11.Location = New System.Drawing.Point(504, 427)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(30, 20)
        Me.ComboBox11.TabIndex = 69
        Me.ComboBox11.Text = "4"
        '
        'ComboBox12
        '
        Me.ComboBox12.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox12.Location = New System.Drawing.Point(504, 464)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(30, 20)
        Me.ComboBox12.TabIndex = 68
        Me.ComboBox12.Text = "0"
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox9.Location = New System.Drawing.Point(545, 427)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox9.TabIndex = 67
        Me.ComboBox9.Text = "4"
        '
        'ComboBox10
        '
        Me.ComboBox10.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox10.Location = New System.Drawing.Point(545, 464)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox10.TabIndex = 66
        Me.ComboBox10.Text = "0"
        '
        'ComboBox7
        '
        Me.ComboBox7.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox7.Location = New System.Drawing.Point(587, 427)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(29, 20)
        Me.ComboBox7.TabIndex = 65
        Me.ComboBox7.Text = "4"
        '
        'ComboBox8
        '
        Me.ComboBox8.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox8.Location = New System.Drawing.Point(587, 464)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(29, 20)
        Me.ComboBox8.TabIndex = 64
        Me.ComboBox8.Text = "0"
        '
        'ComboBox5
        '
        Me.ComboBox5.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox5.Location = New System.Drawing.Point(631, 427)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox5.TabIndex = 63
        Me.ComboBox5.Text = "4"
        '
        'ComboBox6
        '
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox6.Location = New System.Drawing.Point(633, 464)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(29, 20)
        Me.ComboBox6.TabIndex = 62
        Me.ComboBox6.Text = "0"
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox3.Location = New System.Drawing.Point(668, 427)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox3.TabIndex = 61
        Me.ComboBox3.Text = "4"
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox4.Location = New System.Drawing.Point(668, 464)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox4.TabIndex = 60
        Me.ComboBox4.Text = "0"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(502, 408)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "500円"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(543, 408)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "100円"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(592, 408)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "50円"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(631, 408)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "10円"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(669, 408)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "5円"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(707, 408)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "1円"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox2.Location = New System.Drawing.Point(706, 427)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox2.TabIndex = 53
        Me.ComboBox2.Text = "4"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox1.Location = New System.Drawing.Point(706, 464)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox1.TabIndex = 52
        Me.ComboBox1.Text = "0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(476, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "値段"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(476, 386)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "財布の中身"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(478, 585)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(266, 20)
        Me.ComboBox13.TabIndex = 78
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(496, 545)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 23)
        Me.Button3.TabIndex = 79
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(587, 545)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(69, 20)
        Me.Button4.TabIndex = 80
        Me.Button4.Text = "登録"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(510, 449)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 12)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "|"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(557, 449)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 12)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "|"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(594, 449)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 12)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "|"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(648, 449)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 12)
        Me.Label13.TabIndex = 84
        Me.Label13.Text = "|"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(681, 449)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(8, 12)
        Me.Label14.TabIndex = 85
        Me.Label14.Text = "|"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(718, 449)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 12)
        Me.Label15.TabIndex = 86
        Me.Label15.Text = "|"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(700, 270)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 12)
        Me.Label21.TabIndex = 101
        Me.Label21.Text = "|"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(646, 270)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 12)
        Me.Label20.TabIndex = 100
        Me.Label20.Text = "|"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(596, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 12)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "|"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(550, 270)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(8, 12)
        Me.Label18.TabIndex = 98
        Me.Label18.Text = "|"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox20.Location = New System.Drawing.Point(686, 285)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox20.TabIndex = 97
        Me.ComboBox20.Text = "0"
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox21.Location = New System.Drawing.Point(687, 247)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox21.TabIndex = 96
        Me.ComboBox21.Text = "9"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox18.Location = New System.Drawing.Point(637, 285)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox18.TabIndex = 95
        Me.ComboBox18.Text = "0"
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox19.Location = New System.Drawing.Point(637, 247)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox19.TabIndex = 94
        Me.ComboBox19.Text = "9"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox16.Location = New System.Drawing.Point(587, 285)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox16.TabIndex = 93
        Me.ComboBox16.Text = "8"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox17.Location = New System.Drawing.Point(588, 247)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox17.TabIndex = 92
        Me.ComboBox17.Text = "9"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox15.Location = New System.Drawing.Point(539, 247)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox15.TabIndex = 91
        Me.ComboBox15.Text = "1"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox14.Location = New System.Drawing.Point(539, 285)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox14.TabIndex = 90
        Me.ComboBox14.Text = "0"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(494, 224)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 20)
        Me.Label17.TabIndex = 89
        Me.Label17.Text = "値段 　千の位　　百の位　　十の位　　一の位"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(494, 247)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 16)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "最大"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(494, 285)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 24)
        Me.Label23.TabIndex = 87
        Me.Label23.Text = "最小"
        Me.Label23.Visible = False
        '
        'Disp_print1
        '
        Me.Disp_print1.Location = New System.Drawing.Point(48, 24)
        Me.Disp_print1.Name = "Disp_print1"
        Me.Disp_print1.Size = New System.Drawing.Size(424, 600)
        Me.Disp_print1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(756, 661)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboBox20)
        Me.Controls.Add(Me.ComboBox21)
        Me.Controls.Add(Me.ComboBox18)
        Me.Controls.Add(Me.ComboBox19)
        Me.Controls.Add(Me.ComboBox16)
        Me.Controls.Add(Me.ComboBox17)
        Me.Controls.Add(Me.ComboBox15)
        Me.Controls.Add(Me.ComboBox14)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ComboBox13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox11)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Disp_print1)
        Me.Name = "Form1"
        Me.Text = "買い物支払い練習　プリント作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
