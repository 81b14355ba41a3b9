<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Urun_Sec
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.L_Yol = New System.Windows.Forms.Label
        Me.DG1 = New System.Windows.Forms.DataGrid
        Me.Btn_GrupSec = New System.Windows.Forms.Button
        Me.Btn_UstGrup = New System.Windows.Forms.Button
        Me.DG2 = New System.Windows.Forms.DataGrid
        Me.Btn_UrunSec = New System.Windows.Forms.Button
        Me.Btn_Secilenler = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.L_Urun = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Adet = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_Porsiyon = New System.Windows.Forms.TextBox
        Me.KeyPad1 = New tordevia.KeyPad
        Me.Label3 = New System.Windows.Forms.Label
        Me.Cmb_Not = New System.Windows.Forms.ComboBox
        Me.Btn_Ekle = New System.Windows.Forms.Button
        Me.Btn_Vazgec = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.L_AdsNo = New System.Windows.Forms.Label
        Me.L_KisiSay = New System.Windows.Forms.Label
        Me.DG0 = New System.Windows.Forms.DataGrid
        Me.Label6 = New System.Windows.Forms.Label
        Me.L_Toplam = New System.Windows.Forms.Label
        Me.Btn_Cikar = New System.Windows.Forms.Button
        Me.Btn_Geri = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Btn_Secilenler)
        Me.Panel1.Controls.Add(Me.Btn_UrunSec)
        Me.Panel1.Controls.Add(Me.DG2)
        Me.Panel1.Controls.Add(Me.Btn_UstGrup)
        Me.Panel1.Controls.Add(Me.Btn_GrupSec)
        Me.Panel1.Controls.Add(Me.DG1)
        Me.Panel1.Controls.Add(Me.L_Yol)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 268)
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 18)
        Me.Label5.Text = ""
        '
        'L_Yol
        '
        Me.L_Yol.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.L_Yol.Location = New System.Drawing.Point(80, 2)
        Me.L_Yol.Name = "L_Yol"
        Me.L_Yol.Size = New System.Drawing.Size(158, 18)
        Me.L_Yol.Text = ""
        '
        'DG1
        '
        Me.DG1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DG1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.DG1.Location = New System.Drawing.Point(2, 22)
        Me.DG1.Name = "DG1"
        Me.DG1.Size = New System.Drawing.Size(236, 90)
        Me.DG1.TabIndex = 1
        '
        'Btn_GrupSec
        '
        Me.Btn_GrupSec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_GrupSec.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_GrupSec.ForeColor = System.Drawing.Color.White
        Me.Btn_GrupSec.Location = New System.Drawing.Point(2, 114)
        Me.Btn_GrupSec.Name = "Btn_GrupSec"
        Me.Btn_GrupSec.Size = New System.Drawing.Size(117, 22)
        Me.Btn_GrupSec.TabIndex = 2
        Me.Btn_GrupSec.Text = "Grup Seç"
        '
        'Btn_UstGrup
        '
        Me.Btn_UstGrup.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_UstGrup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_UstGrup.ForeColor = System.Drawing.Color.White
        Me.Btn_UstGrup.Location = New System.Drawing.Point(121, 114)
        Me.Btn_UstGrup.Name = "Btn_UstGrup"
        Me.Btn_UstGrup.Size = New System.Drawing.Size(117, 22)
        Me.Btn_UstGrup.TabIndex = 3
        Me.Btn_UstGrup.Text = "Üst Grup"
        '
        'DG2
        '
        Me.DG2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DG2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.DG2.Location = New System.Drawing.Point(2, 138)
        Me.DG2.Name = "DG2"
        Me.DG2.Size = New System.Drawing.Size(236, 80)
        Me.DG2.TabIndex = 4
        '
        'Btn_UrunSec
        '
        Me.Btn_UrunSec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_UrunSec.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_UrunSec.ForeColor = System.Drawing.Color.White
        Me.Btn_UrunSec.Location = New System.Drawing.Point(2, 220)
        Me.Btn_UrunSec.Name = "Btn_UrunSec"
        Me.Btn_UrunSec.Size = New System.Drawing.Size(117, 22)
        Me.Btn_UrunSec.TabIndex = 5
        Me.Btn_UrunSec.Text = "Ürün Seç"
        '
        'Btn_Secilenler
        '
        Me.Btn_Secilenler.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Secilenler.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Secilenler.ForeColor = System.Drawing.Color.White
        Me.Btn_Secilenler.Location = New System.Drawing.Point(121, 220)
        Me.Btn_Secilenler.Name = "Btn_Secilenler"
        Me.Btn_Secilenler.Size = New System.Drawing.Size(117, 22)
        Me.Btn_Secilenler.TabIndex = 6
        Me.Btn_Secilenler.Text = "Seçilenler (0)"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.RoyalBlue
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(2, 244)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(150, 22)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Kaydet"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(154, 244)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(84, 22)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Çıkış"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Btn_Vazgec)
        Me.Panel2.Controls.Add(Me.Btn_Ekle)
        Me.Panel2.Controls.Add(Me.Cmb_Not)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.KeyPad1)
        Me.Panel2.Controls.Add(Me.Txt_Porsiyon)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Txt_Adet)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.L_Urun)
        Me.Panel2.Location = New System.Drawing.Point(241, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 268)
        Me.Panel2.Visible = False
        '
        'L_Urun
        '
        Me.L_Urun.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_Urun.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.L_Urun.Location = New System.Drawing.Point(2, 2)
        Me.L_Urun.Name = "L_Urun"
        Me.L_Urun.Size = New System.Drawing.Size(236, 30)
        Me.L_Urun.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(2, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.Text = "Adet"
        '
        'Txt_Adet
        '
        Me.Txt_Adet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Txt_Adet.Location = New System.Drawing.Point(44, 36)
        Me.Txt_Adet.Name = "Txt_Adet"
        Me.Txt_Adet.Size = New System.Drawing.Size(70, 20)
        Me.Txt_Adet.TabIndex = 10
        Me.Txt_Adet.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(120, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.Text = "Porsiyon"
        '
        'Txt_Porsiyon
        '
        Me.Txt_Porsiyon.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Txt_Porsiyon.Location = New System.Drawing.Point(178, 36)
        Me.Txt_Porsiyon.Name = "Txt_Porsiyon"
        Me.Txt_Porsiyon.Size = New System.Drawing.Size(60, 20)
        Me.Txt_Porsiyon.TabIndex = 11
        Me.Txt_Porsiyon.Text = "1"
        '
        'KeyPad1
        '
        Me.KeyPad1.BackColor = System.Drawing.Color.White
        Me.KeyPad1.Location = New System.Drawing.Point(36, 60)
        Me.KeyPad1.Name = "KeyPad1"
        Me.KeyPad1.Size = New System.Drawing.Size(169, 135)
        Me.KeyPad1.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(2, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.Text = "Not"
        '
        'Cmb_Not
        '
        Me.Cmb_Not.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Cmb_Not.Location = New System.Drawing.Point(34, 198)
        Me.Cmb_Not.Name = "Cmb_Not"
        Me.Cmb_Not.Size = New System.Drawing.Size(204, 22)
        Me.Cmb_Not.TabIndex = 13
        '
        'Btn_Ekle
        '
        Me.Btn_Ekle.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Ekle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Ekle.ForeColor = System.Drawing.Color.White
        Me.Btn_Ekle.Location = New System.Drawing.Point(2, 226)
        Me.Btn_Ekle.Name = "Btn_Ekle"
        Me.Btn_Ekle.Size = New System.Drawing.Size(117, 30)
        Me.Btn_Ekle.TabIndex = 14
        Me.Btn_Ekle.Text = "Ekle"
        '
        'Btn_Vazgec
        '
        Me.Btn_Vazgec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Vazgec.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Vazgec.ForeColor = System.Drawing.Color.White
        Me.Btn_Vazgec.Location = New System.Drawing.Point(121, 226)
        Me.Btn_Vazgec.Name = "Btn_Vazgec"
        Me.Btn_Vazgec.Size = New System.Drawing.Size(117, 30)
        Me.Btn_Vazgec.TabIndex = 15
        Me.Btn_Vazgec.Text = "Vazgeç"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Btn_Geri)
        Me.Panel3.Controls.Add(Me.Btn_Cikar)
        Me.Panel3.Controls.Add(Me.L_Toplam)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.DG0)
        Me.Panel3.Controls.Add(Me.L_KisiSay)
        Me.Panel3.Controls.Add(Me.L_AdsNo)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(482, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 268)
        Me.Panel3.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.Text = ""
        '
        'L_AdsNo
        '
        Me.L_AdsNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_AdsNo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.L_AdsNo.Location = New System.Drawing.Point(114, 2)
        Me.L_AdsNo.Name = "L_AdsNo"
        Me.L_AdsNo.Size = New System.Drawing.Size(82, 20)
        Me.L_AdsNo.Text = ""
        '
        'L_KisiSay
        '
        Me.L_KisiSay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.L_KisiSay.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.L_KisiSay.Location = New System.Drawing.Point(198, 2)
        Me.L_KisiSay.Name = "L_KisiSay"
        Me.L_KisiSay.Size = New System.Drawing.Size(40, 20)
        Me.L_KisiSay.Text = ""
        '
        'DG0
        '
        Me.DG0.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DG0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.DG0.Location = New System.Drawing.Point(2, 24)
        Me.DG0.Name = "DG0"
        Me.DG0.Size = New System.Drawing.Size(236, 188)
        Me.DG0.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(2, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.Text = "Toplam Tutar"
        '
        'L_Toplam
        '
        Me.L_Toplam.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.L_Toplam.Location = New System.Drawing.Point(120, 218)
        Me.L_Toplam.Name = "L_Toplam"
        Me.L_Toplam.Size = New System.Drawing.Size(118, 16)
        Me.L_Toplam.Text = "0"
        Me.L_Toplam.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_Cikar
        '
        Me.Btn_Cikar.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Cikar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Cikar.ForeColor = System.Drawing.Color.White
        Me.Btn_Cikar.Location = New System.Drawing.Point(2, 238)
        Me.Btn_Cikar.Name = "Btn_Cikar"
        Me.Btn_Cikar.Size = New System.Drawing.Size(117, 28)
        Me.Btn_Cikar.TabIndex = 21
        Me.Btn_Cikar.Text = "Çıkar"
        '
        'Btn_Geri
        '
        Me.Btn_Geri.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Geri.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Geri.ForeColor = System.Drawing.Color.White
        Me.Btn_Geri.Location = New System.Drawing.Point(121, 238)
        Me.Btn_Geri.Name = "Btn_Geri"
        Me.Btn_Geri.Size = New System.Drawing.Size(117, 28)
        Me.Btn_Geri.TabIndex = 22
        Me.Btn_Geri.Text = "Geri"
        '
        'Urun_Sec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Urun_Sec"
        Me.Text = "Ürün Seçimi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents L_Yol As System.Windows.Forms.Label
    Friend WithEvents DG1 As System.Windows.Forms.DataGrid
    Friend WithEvents Btn_GrupSec As System.Windows.Forms.Button
    Friend WithEvents Btn_UstGrup As System.Windows.Forms.Button
    Friend WithEvents DG2 As System.Windows.Forms.DataGrid
    Friend WithEvents Btn_UrunSec As System.Windows.Forms.Button
    Friend WithEvents Btn_Secilenler As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents L_Urun As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Adet As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Porsiyon As System.Windows.Forms.TextBox
    Friend WithEvents KeyPad1 As tordevia.KeyPad
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Not As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Ekle As System.Windows.Forms.Button
    Friend WithEvents Btn_Vazgec As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents L_AdsNo As System.Windows.Forms.Label
    Friend WithEvents L_KisiSay As System.Windows.Forms.Label
    Friend WithEvents DG0 As System.Windows.Forms.DataGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents L_Toplam As System.Windows.Forms.Label
    Friend WithEvents Btn_Cikar As System.Windows.Forms.Button
    Friend WithEvents Btn_Geri As System.Windows.Forms.Button
End Class
