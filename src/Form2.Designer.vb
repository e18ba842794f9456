<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    '注意: 次のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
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
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LNEDAN As System.Windows.Forms.Label
    Public WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LNEDAN = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "終了"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "プリント作成"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(838, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 76)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "つぎへ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(838, 139)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 77)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "たしかめ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "500en.jpg")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.SystemColors.Control
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 656)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(858, 235)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(928, 651)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(57, 28)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "設定"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.ComboBox20)
        Me.GroupBox1.Controls.Add(Me.ComboBox21)
        Me.GroupBox1.Controls.Add(Me.ComboBox18)
        Me.GroupBox1.Controls.Add(Me.ComboBox19)
        Me.GroupBox1.Controls.Add(Me.ComboBox16)
        Me.GroupBox1.Controls.Add(Me.ComboBox17)
        Me.GroupBox1.Controls.Add(Me.ComboBox15)
        Me.GroupBox1.Controls.Add(Me.ComboBox14)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.ComboBox13)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ComboBox11)
        Me.GroupBox1.Controls.Add(Me.ComboBox12)
        Me.GroupBox1.Controls.Add(Me.ComboBox9)
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.ComboBox7)
        Me.GroupBox1.Controls.Add(Me.ComboBox8)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox6)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(600, 318)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 361)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "レベル設定"
        Me.GroupBox1.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(286, 177)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 12)
        Me.Label23.TabIndex = 75
        Me.Label23.Text = "|"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(236, 177)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(8, 12)
        Me.Label22.TabIndex = 74
        Me.Label22.Text = "|"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(187, 178)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(8, 12)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "|"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(151, 178)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(8, 12)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "|"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(112, 178)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(8, 12)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "|"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(66, 181)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(8, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "|"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "最大"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(14, 195)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 24)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "最小"
        Me.Label11.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(216, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 12)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "|"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(162, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 12)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "|"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(112, 75)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 12)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "|"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(66, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(8, 12)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "|"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox20.Location = New System.Drawing.Point(202, 90)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox20.TabIndex = 63
        Me.ComboBox20.Text = "0"
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox21.Location = New System.Drawing.Point(203, 52)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox21.TabIndex = 62
        Me.ComboBox21.Text = "9"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox18.Location = New System.Drawing.Point(153, 90)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox18.TabIndex = 61
        Me.ComboBox18.Text = "0"
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox19.Location = New System.Drawing.Point(153, 52)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox19.TabIndex = 60
        Me.ComboBox19.Text = "9"
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox16.Location = New System.Drawing.Point(103, 90)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox16.TabIndex = 59
        Me.ComboBox16.Text = "8"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox17.Location = New System.Drawing.Point(104, 52)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox17.TabIndex = 58
        Me.ComboBox17.Text = "9"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox15.Location = New System.Drawing.Point(55, 52)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox15.TabIndex = 57
        Me.ComboBox15.Text = "1"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBox14.Location = New System.Drawing.Point(55, 90)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(32, 20)
        Me.ComboBox14.TabIndex = 56
        Me.ComboBox14.Text = "0"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(9, 292)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(47, 23)
        Me.Button4.TabIndex = 55
        Me.Button4.Text = "登録"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(9, 321)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(313, 20)
        Me.ComboBox13.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(284, 20)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "値段 　千の位　　百の位　　十の位　　一の位"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "財布の中身"
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox11.Location = New System.Drawing.Point(55, 158)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(34, 20)
        Me.ComboBox11.TabIndex = 51
        Me.ComboBox11.Text = "4"
        '
        'ComboBox12
        '
        Me.ComboBox12.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox12.Location = New System.Drawing.Point(56, 192)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox12.TabIndex = 50
        Me.ComboBox12.Text = "0"
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox9.Location = New System.Drawing.Point(103, 158)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(31, 20)
        Me.ComboBox9.TabIndex = 48
        Me.ComboBox9.Text = "4"
        '
        'ComboBox10
        '
        Me.ComboBox10.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox10.Location = New System.Drawing.Point(104, 193)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox10.TabIndex = 47
        Me.ComboBox10.Text = "0"
        '
        'ComboBox7
        '
        Me.ComboBox7.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox7.Location = New System.Drawing.Point(141, 158)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(29, 20)
        Me.ComboBox7.TabIndex = 45
        Me.ComboBox7.Text = "4"
        '
        'ComboBox8
        '
        Me.ComboBox8.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox8.Location = New System.Drawing.Point(141, 193)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(30, 20)
        Me.ComboBox8.TabIndex = 44
        Me.ComboBox8.Text = "0"
        '
        'ComboBox5
        '
        Me.ComboBox5.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox5.Location = New System.Drawing.Point(176, 157)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox5.TabIndex = 42
        Me.ComboBox5.Text = "4"
        '
        'ComboBox6
        '
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox6.Location = New System.Drawing.Point(176, 192)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox6.TabIndex = 41
        Me.ComboBox6.Text = "0"
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox3.Location = New System.Drawing.Point(222, 157)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox3.TabIndex = 39
        Me.ComboBox3.Text = "4"
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox4.Location = New System.Drawing.Point(222, 192)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox4.TabIndex = 38
        Me.ComboBox4.Text = "0"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(53, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "500円"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(99, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "100円"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(139, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "50円"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(177, 139)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "10円"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(223, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "5円"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(272, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "1円"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"4", "3", "2", "1", "0"})
        Me.ComboBox2.Location = New System.Drawing.Point(274, 158)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox2.TabIndex = 20
        Me.ComboBox2.Text = "4"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.ComboBox1.Location = New System.Drawing.Point(274, 193)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(33, 20)
        Me.ComboBox1.TabIndex = 19
        Me.ComboBox1.Text = "0"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(16, 234)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 16)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Text = "紙幣あり"
        '
        'CheckBox3
        '
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(202, 250)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(84, 22)
        Me.CheckBox3.TabIndex = 14
        Me.CheckBox3.Text = "解答印刷"
        Me.CheckBox3.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(16, 256)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox4.TabIndex = 15
        Me.CheckBox4.Text = "おつりあり"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "最大"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "最小"
        Me.Label2.Visible = False
        '
        'LNEDAN
        '
        Me.LNEDAN.AutoSize = True
        Me.LNEDAN.BackColor = System.Drawing.Color.Black
        Me.LNEDAN.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LNEDAN.ForeColor = System.Drawing.Color.Lime
        Me.LNEDAN.Location = New System.Drawing.Point(25, 100)
        Me.LNEDAN.Name = "LNEDAN"
        Me.LNEDAN.Size = New System.Drawing.Size(119, 48)
        Me.LNEDAN.TabIndex = 19
        Me.LNEDAN.Text = "     0"
        Me.LNEDAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Button5.Location = New System.Drawing.Point(33, 347)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(106, 58)
        Me.Button5.TabIndex = 20
        Me.Button5.Text = "お金をもどす"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(992, 703)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.LNEDAN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form2"
        Me.Text = "お金のはらいかたを練習しよう"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
