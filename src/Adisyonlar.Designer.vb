<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Adisyonlar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private mainMenu1 As System.Windows.Forms.MainMenu

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Btn_Duzelt = New System.Windows.Forms.Button
        Me.Btn_Ekle = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DG0 = New System.Windows.Forms.DataGrid
        Me.Btn_Cikis = New System.Windows.Forms.Button
        Me.Btn_Sec = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Txt_FisNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Txt_KisiSay = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txt_Notu = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.L_KKON = New System.Windows.Forms.Label
        Me.Btn_Vazgec = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.DG0)
        Me.Panel2.Controls.Add(Me.Btn_Cikis)
        Me.Panel2.Controls.Add(Me.Btn_Sec)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 255)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Btn_Duzelt)
        Me.Panel3.Controls.Add(Me.Btn_Ekle)
        Me.Panel3.Location = New System.Drawing.Point(60, 218)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(102, 37)
        '
        'Btn_Duzelt
        '
        Me.Btn_Duzelt.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Duzelt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Duzelt.ForeColor = System.Drawing.Color.White
        Me.Btn_Duzelt.Location = New System.Drawing.Point(57, 0)
        Me.Btn_Duzelt.Name = "Btn_Duzelt"
        Me.Btn_Duzelt.Size = New System.Drawing.Size(42, 34)
        Me.Btn_Duzelt.TabIndex = 77
        Me.Btn_Duzelt.Text = "Düzelt"
        '
        'Btn_Ekle
        '
        Me.Btn_Ekle.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Ekle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Ekle.ForeColor = System.Drawing.Color.White
        Me.Btn_Ekle.Location = New System.Drawing.Point(3, 0)
        Me.Btn_Ekle.Name = "Btn_Ekle"
        Me.Btn_Ekle.Size = New System.Drawing.Size(40, 34)
        Me.Btn_Ekle.TabIndex = 75
        Me.Btn_Ekle.Text = "Ekle"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 14)
        Me.Label1.Text = "                  Adisyon Listeleri"
        '
        'DG0
        '
        Me.DG0.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DG0.Location = New System.Drawing.Point(0, 17)
        Me.DG0.Name = "DG0"
        Me.DG0.Size = New System.Drawing.Size(227, 186)
        Me.DG0.TabIndex = 75
        '
        'Btn_Cikis
        '
        Me.Btn_Cikis.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Cikis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Cikis.ForeColor = System.Drawing.Color.White
        Me.Btn_Cikis.Location = New System.Drawing.Point(184, 218)
        Me.Btn_Cikis.Name = "Btn_Cikis"
        Me.Btn_Cikis.Size = New System.Drawing.Size(40, 34)
        Me.Btn_Cikis.TabIndex = 74
        Me.Btn_Cikis.Text = "Çıkış"
        '
        'Btn_Sec
        '
        Me.Btn_Sec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Sec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Sec.ForeColor = System.Drawing.Color.White
        Me.Btn_Sec.Location = New System.Drawing.Point(3, 218)
        Me.Btn_Sec.Name = "Btn_Sec"
        Me.Btn_Sec.Size = New System.Drawing.Size(40, 34)
        Me.Btn_Sec.TabIndex = 73
        Me.Btn_Sec.Text = "Seç"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Txt_FisNo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Txt_KisiSay)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Txt_Notu)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.L_KKON)
        Me.Panel1.Controls.Add(Me.Btn_Vazgec)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Location = New System.Drawing.Point(236, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 255)
        Me.Panel1.Visible = False
        '
        'Txt_FisNo
        '
        Me.Txt_FisNo.Location = New System.Drawing.Point(87, 92)
        Me.Txt_FisNo.Name = "Txt_FisNo"
        Me.Txt_FisNo.Size = New System.Drawing.Size(137, 23)
        Me.Txt_FisNo.TabIndex = 82
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 20)
        Me.Label5.Text = "Fis Numarası"
        '
        'Txt_KisiSay
        '
        Me.Txt_KisiSay.Location = New System.Drawing.Point(87, 64)
        Me.Txt_KisiSay.Name = "Txt_KisiSay"
        Me.Txt_KisiSay.Size = New System.Drawing.Size(137, 23)
        Me.Txt_KisiSay.TabIndex = 79
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.Text = "Kişi Sayısı"
        '
        'Txt_Notu
        '
        Me.Txt_Notu.Location = New System.Drawing.Point(87, 36)
        Me.Txt_Notu.Name = "Txt_Notu"
        Me.Txt_Notu.Size = New System.Drawing.Size(137, 23)
        Me.Txt_Notu.TabIndex = 77
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 20)
        Me.Label3.Text = "Adisyon Notu"
        '
        'L_KKON
        '
        Me.L_KKON.Dock = System.Windows.Forms.DockStyle.Top
        Me.L_KKON.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.L_KKON.ForeColor = System.Drawing.Color.Red
        Me.L_KKON.Location = New System.Drawing.Point(0, 0)
        Me.L_KKON.Name = "L_KKON"
        Me.L_KKON.Size = New System.Drawing.Size(227, 14)
        Me.L_KKON.Text = "YENİ KAYIT"
        Me.L_KKON.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_Vazgec
        '
        Me.Btn_Vazgec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Vazgec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Vazgec.ForeColor = System.Drawing.Color.White
        Me.Btn_Vazgec.Location = New System.Drawing.Point(161, 128)
        Me.Btn_Vazgec.Name = "Btn_Vazgec"
        Me.Btn_Vazgec.Size = New System.Drawing.Size(63, 34)
        Me.Btn_Vazgec.TabIndex = 74
        Me.Btn_Vazgec.Text = "Geri Dön"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.RoyalBlue
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(3, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(63, 34)
        Me.Button4.TabIndex = 75
        Me.Button4.Text = "Kaydet"
        '
        'Adisyonlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(638, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Menu = Me.mainMenu1
        Me.Name = "Adisyonlar"
        Me.Text = "Adisyonlar"
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Cikis As System.Windows.Forms.Button
    Friend WithEvents Btn_Sec As System.Windows.Forms.Button
    Friend WithEvents DG0 As System.Windows.Forms.DataGrid
    Friend WithEvents Btn_Ekle As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txt_FisNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_KisiSay As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Notu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L_KKON As System.Windows.Forms.Label
    Friend WithEvents Btn_Vazgec As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Duzelt As System.Windows.Forms.Button
End Class
