<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyPad
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyPad))
        Me.P3 = New System.Windows.Forms.PictureBox
        Me.P2 = New System.Windows.Forms.PictureBox
        Me.P1 = New System.Windows.Forms.PictureBox
        Me.P6 = New System.Windows.Forms.PictureBox
        Me.P5 = New System.Windows.Forms.PictureBox
        Me.P4 = New System.Windows.Forms.PictureBox
        Me.P9 = New System.Windows.Forms.PictureBox
        Me.P8 = New System.Windows.Forms.PictureBox
        Me.P7 = New System.Windows.Forms.PictureBox
        Me.Pc = New System.Windows.Forms.PictureBox
        Me.Pn = New System.Windows.Forms.PictureBox
        Me.P0 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'P3
        '
        Me.P3.Image = CType(resources.GetObject("P3.Image"), System.Drawing.Image)
        Me.P3.Location = New System.Drawing.Point(112, 66)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(55, 33)
        '
        'P2
        '
        Me.P2.Image = CType(resources.GetObject("P2.Image"), System.Drawing.Image)
        Me.P2.Location = New System.Drawing.Point(57, 66)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(55, 33)
        '
        'P1
        '
        Me.P1.Image = CType(resources.GetObject("P1.Image"), System.Drawing.Image)
        Me.P1.Location = New System.Drawing.Point(2, 66)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(55, 33)
        '
        'P6
        '
        Me.P6.Image = CType(resources.GetObject("P6.Image"), System.Drawing.Image)
        Me.P6.Location = New System.Drawing.Point(112, 35)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(55, 33)
        '
        'P5
        '
        Me.P5.Image = CType(resources.GetObject("P5.Image"), System.Drawing.Image)
        Me.P5.Location = New System.Drawing.Point(57, 35)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(55, 33)
        '
        'P4
        '
        Me.P4.Image = CType(resources.GetObject("P4.Image"), System.Drawing.Image)
        Me.P4.Location = New System.Drawing.Point(2, 35)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(55, 33)
        '
        'P9
        '
        Me.P9.Image = CType(resources.GetObject("P9.Image"), System.Drawing.Image)
        Me.P9.Location = New System.Drawing.Point(112, 3)
        Me.P9.Name = "P9"
        Me.P9.Size = New System.Drawing.Size(55, 33)
        '
        'P8
        '
        Me.P8.Image = CType(resources.GetObject("P8.Image"), System.Drawing.Image)
        Me.P8.Location = New System.Drawing.Point(57, 3)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(55, 33)
        '
        'P7
        '
        Me.P7.Image = CType(resources.GetObject("P7.Image"), System.Drawing.Image)
        Me.P7.Location = New System.Drawing.Point(2, 3)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(55, 33)
        '
        'Pc
        '
        Me.Pc.Image = CType(resources.GetObject("Pc.Image"), System.Drawing.Image)
        Me.Pc.Location = New System.Drawing.Point(112, 100)
        Me.Pc.Name = "Pc"
        Me.Pc.Size = New System.Drawing.Size(55, 33)
        '
        'Pn
        '
        Me.Pn.Image = CType(resources.GetObject("Pn.Image"), System.Drawing.Image)
        Me.Pn.Location = New System.Drawing.Point(57, 100)
        Me.Pn.Name = "Pn"
        Me.Pn.Size = New System.Drawing.Size(55, 33)
        '
        'P0
        '
        Me.P0.Image = CType(resources.GetObject("P0.Image"), System.Drawing.Image)
        Me.P0.Location = New System.Drawing.Point(2, 100)
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(55, 33)
        '
        'KeyPad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.P6)
        Me.Controls.Add(Me.P5)
        Me.Controls.Add(Me.P4)
        Me.Controls.Add(Me.P9)
        Me.Controls.Add(Me.P8)
        Me.Controls.Add(Me.P7)
        Me.Controls.Add(Me.Pc)
        Me.Controls.Add(Me.Pn)
        Me.Controls.Add(Me.P0)
        Me.Name = "KeyPad"
        Me.Size = New System.Drawing.Size(169, 135)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents P3 As System.Windows.Forms.PictureBox
    Friend WithEvents P2 As System.Windows.Forms.PictureBox
    Friend WithEvents P1 As System.Windows.Forms.PictureBox
    Friend WithEvents P6 As System.Windows.Forms.PictureBox
    Friend WithEvents P5 As System.Windows.Forms.PictureBox
    Friend WithEvents P4 As System.Windows.Forms.PictureBox
    Friend WithEvents P9 As System.Windows.Forms.PictureBox
    Friend WithEvents P8 As System.Windows.Forms.PictureBox
    Friend WithEvents P7 As System.Windows.Forms.PictureBox
    Friend WithEvents Pc As System.Windows.Forms.PictureBox
    Friend WithEvents Pn As System.Windows.Forms.PictureBox
    Friend WithEvents P0 As System.Windows.Forms.PictureBox

End Class
