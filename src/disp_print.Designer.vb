<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class disp_print
    Inherits System.Windows.Forms.UserControl

    'UserControl ‚ÍƒfƒtƒHƒ‹ƒgƒR[ƒhˆê——‚ğƒ_ƒs‚·‚é‚½‚ßAdispose ‚ğƒI[ƒoƒ‰ƒCƒh‚µ‚Ü‚·
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows ‚Ì ºİËİ ‚É•K—v
    Private components As System.ComponentModel.IContainer

    'ŒõŒÊ
    'WindowsÌß°Ä ºİËİ‚ğg—p‚µ‚Ä•Ò¯¸Œõ‚à‚Ì‚Ç‚·‚é‚ÆÌß¼Ş¸îñˆµÆ°Ù ×°¼°Û‚ªC¼±°È¸Ø“““
    'Ìß°Ä ºİËİ‚Ìó‘Ô‚Í--- ö•Ò¯¸—“‚Å‚Í•ÏX•s‰Â‚Å‚·B
    Friend WithEvents PictureBox1 As _
        System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As _
        System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As _
        System.Windows.Forms.PrintDialog
    Friend WithEvents Splitter1 As _
        System.Windows.Forms.Splitter

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 560)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Splitter1
        '
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 576)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'disp_print
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitter1, Me.PictureBox1})
        Me.Name = "disp_print"
        Me.Size = New System.Drawing.Size(416, 576)
        Me.ResumeLayout(False)

    End Sub
End Class
