<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Klavye
    Inherits System.Windows.Forms.UserControl

    'UserControl, bileşen listesini temizlemek için dispose değiştirme üzerine aşırı yükler
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı'nı kullanarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.B_Q = New System.Windows.Forms.LinkLabel()
        Me.B_W = New System.Windows.Forms.LinkLabel()
        Me.B_E = New System.Windows.Forms.LinkLabel()
        Me.B_R = New System.Windows.Forms.LinkLabel()
        Me.B_T = New System.Windows.Forms.LinkLabel()
        Me.B_U = New System.Windows.Forms.LinkLabel()
        Me.B_I = New System.Windows.Forms.LinkLabel()
        Me.B_O = New System.Windows.Forms.LinkLabel()
        Me.B_P = New System.Windows.Forms.LinkLabel()
        Me.B_L = New System.Windows.Forms.LinkLabel()
        Me.B_K = New System.Windows.Forms.LinkLabel()
        Me.B_J = New System.Windows.Forms.LinkLabel()
        Me.B_H = New System.Windows.Forms.LinkLabel()
        Me.B_G = New System.Windows.Forms.LinkLabel()
        Me.B_F = New System.Windows.Forms.LinkLabel()
        Me.B_D = New System.Windows.Forms.LinkLabel()
        Me.B_S = New System.Windows.Forms.LinkLabel()
        Me.B_A = New System.Windows.Forms.LinkLabel()
        Me.B_Cn = New System.Windows.Forms.LinkLabel()
        Me.B_On = New System.Windows.Forms.LinkLabel()
        Me.B_M = New System.Windows.Forms.LinkLabel()
        Me.B_N = New System.Windows.Forms.LinkLabel()
        Me.B_B = New System.Windows.Forms.LinkLabel()
        Me.B_V = New System.Windows.Forms.LinkLabel()
        Me.B_C = New System.Windows.Forms.LinkLabel()
        Me.B_X = New System.Windows.Forms.LinkLabel()
        Me.B_Z = New System.Windows.Forms.LinkLabel()
        Me.B_AD = New System.Windows.Forms.LinkLabel()
        Me.B_Virgul = New System.Windows.Forms.LinkLabel()
        Me.B_nokta = New System.Windows.Forms.LinkLabel()
        Me.B_nn = New System.Windows.Forms.LinkLabel()
        Me.B_nV = New System.Windows.Forms.LinkLabel()
        Me.B_In = New System.Windows.Forms.LinkLabel()
        Me.B_Sn = New System.Windows.Forms.LinkLabel()
        Me.B_Un = New System.Windows.Forms.LinkLabel()
        Me.B_Gn = New System.Windows.Forms.LinkLabel()
        Me.B_9 = New System.Windows.Forms.LinkLabel()
        Me.B_8 = New System.Windows.Forms.LinkLabel()
        Me.B_7 = New System.Windows.Forms.LinkLabel()
        Me.B_6 = New System.Windows.Forms.LinkLabel()
        Me.B_5 = New System.Windows.Forms.LinkLabel()
        Me.B_4 = New System.Windows.Forms.LinkLabel()
        Me.B_3 = New System.Windows.Forms.LinkLabel()
        Me.B_2 = New System.Windows.Forms.LinkLabel()
        Me.B_1 = New System.Windows.Forms.LinkLabel()
        Me.B_0 = New System.Windows.Forms.LinkLabel()
        Me.B_Eksi = New System.Windows.Forms.LinkLabel()
        Me.B_Arti = New System.Windows.Forms.LinkLabel()
        Me.B_Carp = New System.Windows.Forms.LinkLabel()
        Me.B_Bol = New System.Windows.Forms.LinkLabel()
        Me.B_Sil = New System.Windows.Forms.LinkLabel()
        Me.B_Bos = New System.Windows.Forms.LinkLabel()
        Me.B_Enter = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.B_Y = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'B_Q
        '
        Me.B_Q.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Q.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Q.Location = New System.Drawing.Point(5, 19)
        Me.B_Q.Name = "B_Q"
        Me.B_Q.Size = New System.Drawing.Size(20, 20)
        Me.B_Q.TabIndex = 53
        Me.B_Q.Text = "Q"
        Me.B_Q.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_W
        '
        Me.B_W.BackColor = System.Drawing.Color.Gainsboro
        Me.B_W.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_W.Location = New System.Drawing.Point(26, 19)
        Me.B_W.Name = "B_W"
        Me.B_W.Size = New System.Drawing.Size(20, 20)
        Me.B_W.TabIndex = 52
        Me.B_W.Text = "W"
        Me.B_W.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_E
        '
        Me.B_E.BackColor = System.Drawing.Color.Gainsboro
        Me.B_E.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_E.Location = New System.Drawing.Point(47, 19)
        Me.B_E.Name = "B_E"
        Me.B_E.Size = New System.Drawing.Size(20, 20)
        Me.B_E.TabIndex = 51
        Me.B_E.Text = "E"
        Me.B_E.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_R
        '
        Me.B_R.BackColor = System.Drawing.Color.Gainsboro
        Me.B_R.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_R.Location = New System.Drawing.Point(68, 19)
        Me.B_R.Name = "B_R"
        Me.B_R.Size = New System.Drawing.Size(20, 20)
        Me.B_R.TabIndex = 50
        Me.B_R.Text = "R"
        Me.B_R.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_T
        '
        Me.B_T.BackColor = System.Drawing.Color.Gainsboro
        Me.B_T.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_T.Location = New System.Drawing.Point(89, 19)
        Me.B_T.Name = "B_T"
        Me.B_T.Size = New System.Drawing.Size(20, 20)
        Me.B_T.TabIndex = 49
        Me.B_T.Text = "T"
        Me.B_T.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_U
        '
        Me.B_U.BackColor = System.Drawing.Color.Gainsboro
        Me.B_U.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_U.Location = New System.Drawing.Point(131, 19)
        Me.B_U.Name = "B_U"
        Me.B_U.Size = New System.Drawing.Size(20, 20)
        Me.B_U.TabIndex = 48
        Me.B_U.Text = "U"
        Me.B_U.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_I
        '
        Me.B_I.BackColor = System.Drawing.Color.Gainsboro
        Me.B_I.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_I.Location = New System.Drawing.Point(152, 19)
        Me.B_I.Name = "B_I"
        Me.B_I.Size = New System.Drawing.Size(20, 20)
        Me.B_I.TabIndex = 47
        Me.B_I.Text = "I"
        Me.B_I.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_O
        '
        Me.B_O.BackColor = System.Drawing.Color.Gainsboro
        Me.B_O.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_O.Location = New System.Drawing.Point(173, 19)
        Me.B_O.Name = "B_O"
        Me.B_O.Size = New System.Drawing.Size(19, 20)
        Me.B_O.TabIndex = 46
        Me.B_O.Text = "O"
        Me.B_O.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_P
        '
        Me.B_P.BackColor = System.Drawing.Color.Gainsboro
        Me.B_P.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_P.Location = New System.Drawing.Point(194, 19)
        Me.B_P.Name = "B_P"
        Me.B_P.Size = New System.Drawing.Size(19, 20)
        Me.B_P.TabIndex = 45
        Me.B_P.Text = "P"
        Me.B_P.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_L
        '
        Me.B_L.BackColor = System.Drawing.Color.Gainsboro
        Me.B_L.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_L.Location = New System.Drawing.Point(173, 40)
        Me.B_L.Name = "B_L"
        Me.B_L.Size = New System.Drawing.Size(19, 20)
        Me.B_L.TabIndex = 36
        Me.B_L.Text = "L"
        Me.B_L.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_K
        '
        Me.B_K.BackColor = System.Drawing.Color.Gainsboro
        Me.B_K.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_K.Location = New System.Drawing.Point(152, 40)
        Me.B_K.Name = "B_K"
        Me.B_K.Size = New System.Drawing.Size(20, 20)
        Me.B_K.TabIndex = 37
        Me.B_K.Text = "K"
        Me.B_K.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_J
        '
        Me.B_J.BackColor = System.Drawing.Color.Gainsboro
        Me.B_J.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_J.Location = New System.Drawing.Point(131, 40)
        Me.B_J.Name = "B_J"
        Me.B_J.Size = New System.Drawing.Size(20, 20)
        Me.B_J.TabIndex = 38
        Me.B_J.Text = "J"
        Me.B_J.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_H
        '
        Me.B_H.BackColor = System.Drawing.Color.Gainsboro
        Me.B_H.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_H.Location = New System.Drawing.Point(110, 40)
        Me.B_H.Name = "B_H"
        Me.B_H.Size = New System.Drawing.Size(20, 20)
        Me.B_H.TabIndex = 39
        Me.B_H.Text = "H"
        Me.B_H.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_G
        '
        Me.B_G.BackColor = System.Drawing.Color.Gainsboro
        Me.B_G.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_G.Location = New System.Drawing.Point(89, 40)
        Me.B_G.Name = "B_G"
        Me.B_G.Size = New System.Drawing.Size(20, 20)
        Me.B_G.TabIndex = 40
        Me.B_G.Text = "G"
        Me.B_G.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_F
        '
        Me.B_F.BackColor = System.Drawing.Color.Gainsboro
        Me.B_F.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_F.Location = New System.Drawing.Point(68, 40)
        Me.B_F.Name = "B_F"
        Me.B_F.Size = New System.Drawing.Size(20, 20)
        Me.B_F.TabIndex = 41
        Me.B_F.Text = "F"
        Me.B_F.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_D
        '
        Me.B_D.BackColor = System.Drawing.Color.Gainsboro
        Me.B_D.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_D.Location = New System.Drawing.Point(47, 40)
        Me.B_D.Name = "B_D"
        Me.B_D.Size = New System.Drawing.Size(20, 20)
        Me.B_D.TabIndex = 42
        Me.B_D.Text = "D"
        Me.B_D.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_S
        '
        Me.B_S.BackColor = System.Drawing.Color.Gainsboro
        Me.B_S.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_S.Location = New System.Drawing.Point(26, 40)
        Me.B_S.Name = "B_S"
        Me.B_S.Size = New System.Drawing.Size(20, 20)
        Me.B_S.TabIndex = 43
        Me.B_S.Text = "S"
        Me.B_S.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_A
        '
        Me.B_A.BackColor = System.Drawing.Color.Gainsboro
        Me.B_A.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_A.Location = New System.Drawing.Point(5, 40)
        Me.B_A.Name = "B_A"
        Me.B_A.Size = New System.Drawing.Size(20, 20)
        Me.B_A.TabIndex = 44
        Me.B_A.Text = "A"
        Me.B_A.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Cn
        '
        Me.B_Cn.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Cn.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Cn.Location = New System.Drawing.Point(173, 61)
        Me.B_Cn.Name = "B_Cn"
        Me.B_Cn.Size = New System.Drawing.Size(19, 20)
        Me.B_Cn.TabIndex = 27
        Me.B_Cn.Text = "Ç"
        Me.B_Cn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_On
        '
        Me.B_On.BackColor = System.Drawing.Color.Gainsboro
        Me.B_On.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_On.Location = New System.Drawing.Point(152, 61)
        Me.B_On.Name = "B_On"
        Me.B_On.Size = New System.Drawing.Size(20, 20)
        Me.B_On.TabIndex = 28
        Me.B_On.Text = "Ö"
        Me.B_On.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_M
        '
        Me.B_M.BackColor = System.Drawing.Color.Gainsboro
        Me.B_M.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_M.Location = New System.Drawing.Point(131, 61)
        Me.B_M.Name = "B_M"
        Me.B_M.Size = New System.Drawing.Size(20, 20)
        Me.B_M.TabIndex = 29
        Me.B_M.Text = "M"
        Me.B_M.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_N
        '
        Me.B_N.BackColor = System.Drawing.Color.Gainsboro
        Me.B_N.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_N.Location = New System.Drawing.Point(110, 61)
        Me.B_N.Name = "B_N"
        Me.B_N.Size = New System.Drawing.Size(20, 20)
        Me.B_N.TabIndex = 30
        Me.B_N.Text = "N"
        Me.B_N.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_B
        '
        Me.B_B.BackColor = System.Drawing.Color.Gainsboro
        Me.B_B.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_B.Location = New System.Drawing.Point(89, 61)
        Me.B_B.Name = "B_B"
        Me.B_B.Size = New System.Drawing.Size(20, 20)
        Me.B_B.TabIndex = 31
        Me.B_B.Text = "B"
        Me.B_B.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_V
        '
        Me.B_V.BackColor = System.Drawing.Color.Gainsboro
        Me.B_V.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_V.Location = New System.Drawing.Point(68, 61)
        Me.B_V.Name = "B_V"
        Me.B_V.Size = New System.Drawing.Size(20, 20)
        Me.B_V.TabIndex = 32
        Me.B_V.Text = "V"
        Me.B_V.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_C
        '
        Me.B_C.BackColor = System.Drawing.Color.Gainsboro
        Me.B_C.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_C.Location = New System.Drawing.Point(47, 61)
        Me.B_C.Name = "B_C"
        Me.B_C.Size = New System.Drawing.Size(20, 20)
        Me.B_C.TabIndex = 33
        Me.B_C.Text = "C"
        Me.B_C.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_X
        '
        Me.B_X.BackColor = System.Drawing.Color.Gainsboro
        Me.B_X.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_X.Location = New System.Drawing.Point(26, 61)
        Me.B_X.Name = "B_X"
        Me.B_X.Size = New System.Drawing.Size(20, 20)
        Me.B_X.TabIndex = 34
        Me.B_X.Text = "X"
        Me.B_X.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Z
        '
        Me.B_Z.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Z.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Z.Location = New System.Drawing.Point(5, 61)
        Me.B_Z.Name = "B_Z"
        Me.B_Z.Size = New System.Drawing.Size(20, 20)
        Me.B_Z.TabIndex = 35
        Me.B_Z.Text = "Z"
        Me.B_Z.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_AD
        '
        Me.B_AD.BackColor = System.Drawing.Color.Gainsboro
        Me.B_AD.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_AD.Location = New System.Drawing.Point(173, 82)
        Me.B_AD.Name = "B_AD"
        Me.B_AD.Size = New System.Drawing.Size(19, 20)
        Me.B_AD.TabIndex = 18
        Me.B_AD.Text = "@"
        Me.B_AD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Virgul
        '
        Me.B_Virgul.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Virgul.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Virgul.Location = New System.Drawing.Point(152, 82)
        Me.B_Virgul.Name = "B_Virgul"
        Me.B_Virgul.Size = New System.Drawing.Size(20, 20)
        Me.B_Virgul.TabIndex = 19
        Me.B_Virgul.Text = ","
        Me.B_Virgul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_nokta
        '
        Me.B_nokta.BackColor = System.Drawing.Color.Gainsboro
        Me.B_nokta.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_nokta.Location = New System.Drawing.Point(131, 82)
        Me.B_nokta.Name = "B_nokta"
        Me.B_nokta.Size = New System.Drawing.Size(20, 20)
        Me.B_nokta.TabIndex = 20
        Me.B_nokta.Text = "."
        Me.B_nokta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_nn
        '
        Me.B_nn.BackColor = System.Drawing.Color.Gainsboro
        Me.B_nn.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_nn.Location = New System.Drawing.Point(110, 82)
        Me.B_nn.Name = "B_nn"
        Me.B_nn.Size = New System.Drawing.Size(20, 20)
        Me.B_nn.TabIndex = 21
        Me.B_nn.Text = ":"
        Me.B_nn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_nV
        '
        Me.B_nV.BackColor = System.Drawing.Color.Gainsboro
        Me.B_nV.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_nV.Location = New System.Drawing.Point(89, 82)
        Me.B_nV.Name = "B_nV"
        Me.B_nV.Size = New System.Drawing.Size(20, 20)
        Me.B_nV.TabIndex = 22
        Me.B_nV.Text = ";"
        Me.B_nV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_In
        '
        Me.B_In.BackColor = System.Drawing.Color.Gainsboro
        Me.B_In.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_In.Location = New System.Drawing.Point(194, 103)
        Me.B_In.Name = "B_In"
        Me.B_In.Size = New System.Drawing.Size(19, 20)
        Me.B_In.TabIndex = 23
        Me.B_In.Text = "İ"
        Me.B_In.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Sn
        '
        Me.B_Sn.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Sn.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Sn.Location = New System.Drawing.Point(194, 40)
        Me.B_Sn.Name = "B_Sn"
        Me.B_Sn.Size = New System.Drawing.Size(19, 20)
        Me.B_Sn.TabIndex = 24
        Me.B_Sn.Text = "Ş"
        Me.B_Sn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Un
        '
        Me.B_Un.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Un.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Un.Location = New System.Drawing.Point(194, 82)
        Me.B_Un.Name = "B_Un"
        Me.B_Un.Size = New System.Drawing.Size(19, 20)
        Me.B_Un.TabIndex = 25
        Me.B_Un.Text = "Ü"
        Me.B_Un.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Gn
        '
        Me.B_Gn.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Gn.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Gn.Location = New System.Drawing.Point(194, 61)
        Me.B_Gn.Name = "B_Gn"
        Me.B_Gn.Size = New System.Drawing.Size(19, 20)
        Me.B_Gn.TabIndex = 26
        Me.B_Gn.Text = "Ğ"
        Me.B_Gn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_9
        '
        Me.B_9.BackColor = System.Drawing.Color.Gainsboro
        Me.B_9.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_9.ForeColor = System.Drawing.Color.Green
        Me.B_9.Location = New System.Drawing.Point(173, 103)
        Me.B_9.Name = "B_9"
        Me.B_9.Size = New System.Drawing.Size(19, 20)
        Me.B_9.TabIndex = 9
        Me.B_9.Text = "9"
        Me.B_9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_8
        '
        Me.B_8.BackColor = System.Drawing.Color.Gainsboro
        Me.B_8.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_8.ForeColor = System.Drawing.Color.Green
        Me.B_8.Location = New System.Drawing.Point(152, 103)
        Me.B_8.Name = "B_8"
        Me.B_8.Size = New System.Drawing.Size(20, 20)
        Me.B_8.TabIndex = 10
        Me.B_8.Text = "8"
        Me.B_8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_7
        '
        Me.B_7.BackColor = System.Drawing.Color.Gainsboro
        Me.B_7.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_7.ForeColor = System.Drawing.Color.Green
        Me.B_7.Location = New System.Drawing.Point(131, 103)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(20, 20)
        Me.B_7.TabIndex = 11
        Me.B_7.Text = "7"
        Me.B_7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_6
        '
        Me.B_6.BackColor = System.Drawing.Color.Gainsboro
        Me.B_6.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_6.ForeColor = System.Drawing.Color.Green
        Me.B_6.Location = New System.Drawing.Point(110, 103)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(20, 20)
        Me.B_6.TabIndex = 12
        Me.B_6.Text = "6"
        Me.B_6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_5
        '
        Me.B_5.BackColor = System.Drawing.Color.Gainsboro
        Me.B_5.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_5.ForeColor = System.Drawing.Color.Green
        Me.B_5.Location = New System.Drawing.Point(89, 103)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(20, 20)
        Me.B_5.TabIndex = 13
        Me.B_5.Text = "5"
        Me.B_5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_4
        '
        Me.B_4.BackColor = System.Drawing.Color.Gainsboro
        Me.B_4.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_4.ForeColor = System.Drawing.Color.Green
        Me.B_4.Location = New System.Drawing.Point(68, 103)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(20, 20)
        Me.B_4.TabIndex = 14
        Me.B_4.Text = "4"
        Me.B_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_3
        '
        Me.B_3.BackColor = System.Drawing.Color.Gainsboro
        Me.B_3.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_3.ForeColor = System.Drawing.Color.Green
        Me.B_3.Location = New System.Drawing.Point(47, 103)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(20, 20)
        Me.B_3.TabIndex = 15
        Me.B_3.Text = "3"
        Me.B_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_2
        '
        Me.B_2.BackColor = System.Drawing.Color.Gainsboro
        Me.B_2.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_2.ForeColor = System.Drawing.Color.Green
        Me.B_2.Location = New System.Drawing.Point(26, 103)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(20, 20)
        Me.B_2.TabIndex = 16
        Me.B_2.Text = "2"
        Me.B_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_1
        '
        Me.B_1.BackColor = System.Drawing.Color.Gainsboro
        Me.B_1.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_1.ForeColor = System.Drawing.Color.Green
        Me.B_1.Location = New System.Drawing.Point(5, 103)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(20, 20)
        Me.B_1.TabIndex = 17
        Me.B_1.Text = "1"
        Me.B_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_0
        '
        Me.B_0.BackColor = System.Drawing.Color.Gainsboro
        Me.B_0.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_0.ForeColor = System.Drawing.Color.Green
        Me.B_0.Location = New System.Drawing.Point(5, 124)
        Me.B_0.Name = "B_0"
        Me.B_0.Size = New System.Drawing.Size(20, 20)
        Me.B_0.TabIndex = 8
        Me.B_0.Text = "0"
        Me.B_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Eksi
        '
        Me.B_Eksi.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Eksi.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Eksi.Location = New System.Drawing.Point(26, 82)
        Me.B_Eksi.Name = "B_Eksi"
        Me.B_Eksi.Size = New System.Drawing.Size(20, 20)
        Me.B_Eksi.TabIndex = 6
        Me.B_Eksi.Text = "-"
        Me.B_Eksi.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Arti
        '
        Me.B_Arti.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Arti.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Arti.Location = New System.Drawing.Point(5, 82)
        Me.B_Arti.Name = "B_Arti"
        Me.B_Arti.Size = New System.Drawing.Size(20, 20)
        Me.B_Arti.TabIndex = 7
        Me.B_Arti.Text = "+"
        Me.B_Arti.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Carp
        '
        Me.B_Carp.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Carp.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Carp.Location = New System.Drawing.Point(68, 82)
        Me.B_Carp.Name = "B_Carp"
        Me.B_Carp.Size = New System.Drawing.Size(20, 20)
        Me.B_Carp.TabIndex = 4
        Me.B_Carp.Text = "*"
        Me.B_Carp.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Bol
        '
        Me.B_Bol.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Bol.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Bol.Location = New System.Drawing.Point(47, 82)
        Me.B_Bol.Name = "B_Bol"
        Me.B_Bol.Size = New System.Drawing.Size(20, 20)
        Me.B_Bol.TabIndex = 5
        Me.B_Bol.Text = "/"
        Me.B_Bol.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Sil
        '
        Me.B_Sil.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Sil.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Sil.ForeColor = System.Drawing.Color.Red
        Me.B_Sil.Location = New System.Drawing.Point(26, 124)
        Me.B_Sil.Name = "B_Sil"
        Me.B_Sil.Size = New System.Drawing.Size(41, 20)
        Me.B_Sil.TabIndex = 3
        Me.B_Sil.Text = "<Sil"
        Me.B_Sil.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Bos
        '
        Me.B_Bos.BackColor = System.Drawing.Color.Silver
        Me.B_Bos.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Bos.Location = New System.Drawing.Point(69, 124)
        Me.B_Bos.Name = "B_Bos"
        Me.B_Bos.Size = New System.Drawing.Size(82, 20)
        Me.B_Bos.TabIndex = 2
        Me.B_Bos.Text = "Boşluk"
        Me.B_Bos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'B_Enter
        '
        Me.B_Enter.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Enter.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Enter.ForeColor = System.Drawing.Color.Red
        Me.B_Enter.Location = New System.Drawing.Point(152, 124)
        Me.B_Enter.Name = "B_Enter"
        Me.B_Enter.Size = New System.Drawing.Size(61, 20)
        Me.B_Enter.TabIndex = 1
        Me.B_Enter.Text = "Enter"
        Me.B_Enter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel1.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(217, 17)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.Text = "Büyük Klavye"
        '
        'B_Y
        '
        Me.B_Y.BackColor = System.Drawing.Color.Gainsboro
        Me.B_Y.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.B_Y.Location = New System.Drawing.Point(110, 19)
        Me.B_Y.Name = "B_Y"
        Me.B_Y.Size = New System.Drawing.Size(20, 20)
        Me.B_Y.TabIndex = 55
        Me.B_Y.Text = "Y"
        Me.B_Y.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Red
        Me.LinkLabel2.Font = New System.Drawing.Font("Tahoma", 10.0!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle))
        Me.LinkLabel2.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(194, -1)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(20, 17)
        Me.LinkLabel2.TabIndex = 56
        Me.LinkLabel2.Text = "X"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Klavye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.B_Y)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.B_Enter)
        Me.Controls.Add(Me.B_Bos)
        Me.Controls.Add(Me.B_Sil)
        Me.Controls.Add(Me.B_Carp)
        Me.Controls.Add(Me.B_Bol)
        Me.Controls.Add(Me.B_Eksi)
        Me.Controls.Add(Me.B_Arti)
        Me.Controls.Add(Me.B_0)
        Me.Controls.Add(Me.B_9)
        Me.Controls.Add(Me.B_8)
        Me.Controls.Add(Me.B_7)
        Me.Controls.Add(Me.B_6)
        Me.Controls.Add(Me.B_5)
        Me.Controls.Add(Me.B_4)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.B_AD)
        Me.Controls.Add(Me.B_Virgul)
        Me.Controls.Add(Me.B_nokta)
        Me.Controls.Add(Me.B_nn)
        Me.Controls.Add(Me.B_nV)
        Me.Controls.Add(Me.B_In)
        Me.Controls.Add(Me.B_Sn)
        Me.Controls.Add(Me.B_Un)
        Me.Controls.Add(Me.B_Gn)
        Me.Controls.Add(Me.B_Cn)
        Me.Controls.Add(Me.B_On)
        Me.Controls.Add(Me.B_M)
        Me.Controls.Add(Me.B_N)
        Me.Controls.Add(Me.B_B)
        Me.Controls.Add(Me.B_V)
        Me.Controls.Add(Me.B_C)
        Me.Controls.Add(Me.B_X)
        Me.Controls.Add(Me.B_Z)
        Me.Controls.Add(Me.B_L)
        Me.Controls.Add(Me.B_K)
        Me.Controls.Add(Me.B_J)
        Me.Controls.Add(Me.B_H)
        Me.Controls.Add(Me.B_G)
        Me.Controls.Add(Me.B_F)
        Me.Controls.Add(Me.B_D)
        Me.Controls.Add(Me.B_S)
        Me.Controls.Add(Me.B_A)
        Me.Controls.Add(Me.B_P)
        Me.Controls.Add(Me.B_O)
        Me.Controls.Add(Me.B_I)
        Me.Controls.Add(Me.B_U)
        Me.Controls.Add(Me.B_T)
        Me.Controls.Add(Me.B_R)
        Me.Controls.Add(Me.B_E)
        Me.Controls.Add(Me.B_W)
        Me.Controls.Add(Me.B_Q)
        Me.Name = "Klavye"
        Me.Size = New System.Drawing.Size(217, 143)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents B_Q As System.Windows.Forms.LinkLabel
    Friend WithEvents B_W As System.Windows.Forms.LinkLabel
    Friend WithEvents B_E As System.Windows.Forms.LinkLabel
    Friend WithEvents B_R As System.Windows.Forms.LinkLabel
    Friend WithEvents B_T As System.Windows.Forms.LinkLabel
    Friend WithEvents B_U As System.Windows.Forms.LinkLabel
    Friend WithEvents B_I As System.Windows.Forms.LinkLabel
    Friend WithEvents B_O As System.Windows.Forms.LinkLabel
    Friend WithEvents B_P As System.Windows.Forms.LinkLabel
    Friend WithEvents B_L As System.Windows.Forms.LinkLabel
    Friend WithEvents B_K As System.Windows.Forms.LinkLabel
    Friend WithEvents B_J As System.Windows.Forms.LinkLabel
    Friend WithEvents B_H As System.Windows.Forms.LinkLabel
    Friend WithEvents B_G As System.Windows.Forms.LinkLabel
    Friend WithEvents B_F As System.Windows.Forms.LinkLabel
    Friend WithEvents B_D As System.Windows.Forms.LinkLabel
    Friend WithEvents B_S As System.Windows.Forms.LinkLabel
    Friend WithEvents B_A As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Cn As System.Windows.Forms.LinkLabel
    Friend WithEvents B_On As System.Windows.Forms.LinkLabel
    Friend WithEvents B_M As System.Windows.Forms.LinkLabel
    Friend WithEvents B_N As System.Windows.Forms.LinkLabel
    Friend WithEvents B_B As System.Windows.Forms.LinkLabel
    Friend WithEvents B_V As System.Windows.Forms.LinkLabel
    Friend WithEvents B_C As System.Windows.Forms.LinkLabel
    Friend WithEvents B_X As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Z As System.Windows.Forms.LinkLabel
    Friend WithEvents B_AD As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Virgul As System.Windows.Forms.LinkLabel
    Friend WithEvents B_nokta As System.Windows.Forms.LinkLabel
    Friend WithEvents B_nn As System.Windows.Forms.LinkLabel
    Friend WithEvents B_nV As System.Windows.Forms.LinkLabel
    Friend WithEvents B_In As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Sn As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Un As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Gn As System.Windows.Forms.LinkLabel
    Friend WithEvents B_9 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_8 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_7 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_6 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_5 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_4 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_3 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_2 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_1 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Eksi As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Arti As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Carp As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Bol As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Sil As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Bos As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Enter As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents B_Y As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

End Class
