<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Masa_Sec
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.DG0 = New System.Windows.Forms.DataGrid
        Me.Btn_Sec = New System.Windows.Forms.Button
        Me.Btn_Cikis = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 14)
        Me.Label1.Text = "Masa Seçimi"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DG0
        '
        Me.DG0.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DG0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.DG0.Location = New System.Drawing.Point(3, 20)
        Me.DG0.Name = "DG0"
        Me.DG0.Size = New System.Drawing.Size(227, 195)
        Me.DG0.TabIndex = 0
        '
        'Btn_Sec
        '
        Me.Btn_Sec.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Sec.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Sec.ForeColor = System.Drawing.Color.White
        Me.Btn_Sec.Location = New System.Drawing.Point(3, 221)
        Me.Btn_Sec.Name = "Btn_Sec"
        Me.Btn_Sec.Size = New System.Drawing.Size(60, 34)
        Me.Btn_Sec.TabIndex = 1
        Me.Btn_Sec.Text = "Seç"
        '
        'Btn_Cikis
        '
        Me.Btn_Cikis.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_Cikis.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Btn_Cikis.ForeColor = System.Drawing.Color.White
        Me.Btn_Cikis.Location = New System.Drawing.Point(170, 221)
        Me.Btn_Cikis.Name = "Btn_Cikis"
        Me.Btn_Cikis.Size = New System.Drawing.Size(60, 34)
        Me.Btn_Cikis.TabIndex = 2
        Me.Btn_Cikis.Text = "Çıkış"
        '
        'Masa_Sec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(638, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Cikis)
        Me.Controls.Add(Me.Btn_Sec)
        Me.Controls.Add(Me.DG0)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Masa_Sec"
        Me.Text = "Masa Seçimi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DG0 As System.Windows.Forms.DataGrid
    Friend WithEvents Btn_Sec As System.Windows.Forms.Button
    Friend WithEvents Btn_Cikis As System.Windows.Forms.Button

End Class
