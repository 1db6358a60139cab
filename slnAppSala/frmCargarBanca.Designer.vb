<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCargarBanca
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.txt500000 = New System.Windows.Forms.TextBox()
        Me.lbl500000 = New System.Windows.Forms.Label()
        Me.txt100000 = New System.Windows.Forms.TextBox()
        Me.lbl100000 = New System.Windows.Forms.Label()
        Me.txt50000 = New System.Windows.Forms.TextBox()
        Me.lbl50000 = New System.Windows.Forms.Label()
        Me.txt20000 = New System.Windows.Forms.TextBox()
        Me.lbl20000 = New System.Windows.Forms.Label()
        Me.txt10000 = New System.Windows.Forms.TextBox()
        Me.lbl10000 = New System.Windows.Forms.Label()
        Me.txt5000 = New System.Windows.Forms.TextBox()
        Me.lbl5000 = New System.Windows.Forms.Label()
        Me.txt2500 = New System.Windows.Forms.TextBox()
        Me.lbl2500 = New System.Windows.Forms.Label()
        Me.txt2000 = New System.Windows.Forms.TextBox()
        Me.lbl2000 = New System.Windows.Forms.Label()
        Me.txt1000 = New System.Windows.Forms.TextBox()
        Me.lbl1000 = New System.Windows.Forms.Label()
        Me.txt500 = New System.Windows.Forms.TextBox()
        Me.lbl500 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.lblJuego = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel1.Controls.Add(Me.cmdCancelar)
        Me.panel1.Controls.Add(Me.cmdAceptar)
        Me.panel1.Controls.Add(Me.txt500000)
        Me.panel1.Controls.Add(Me.lbl500000)
        Me.panel1.Controls.Add(Me.txt100000)
        Me.panel1.Controls.Add(Me.lbl100000)
        Me.panel1.Controls.Add(Me.txt50000)
        Me.panel1.Controls.Add(Me.lbl50000)
        Me.panel1.Controls.Add(Me.txt20000)
        Me.panel1.Controls.Add(Me.lbl20000)
        Me.panel1.Controls.Add(Me.txt10000)
        Me.panel1.Controls.Add(Me.lbl10000)
        Me.panel1.Controls.Add(Me.txt5000)
        Me.panel1.Controls.Add(Me.lbl5000)
        Me.panel1.Controls.Add(Me.txt2500)
        Me.panel1.Controls.Add(Me.lbl2500)
        Me.panel1.Controls.Add(Me.txt2000)
        Me.panel1.Controls.Add(Me.lbl2000)
        Me.panel1.Controls.Add(Me.txt1000)
        Me.panel1.Controls.Add(Me.lbl1000)
        Me.panel1.Controls.Add(Me.txt500)
        Me.panel1.Controls.Add(Me.lbl500)
        Me.panel1.Location = New System.Drawing.Point(56, 191)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(1264, 487)
        Me.panel1.TabIndex = 12
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Location = New System.Drawing.Point(358, 385)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(202, 67)
        Me.cmdCancelar.TabIndex = 35
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Location = New System.Drawing.Point(718, 385)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(202, 67)
        Me.cmdAceptar.TabIndex = 34
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = True
        '
        'txt500000
        '
        Me.txt500000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt500000.Location = New System.Drawing.Point(969, 285)
        Me.txt500000.Name = "txt500000"
        Me.txt500000.Size = New System.Drawing.Size(285, 38)
        Me.txt500000.TabIndex = 33
        Me.txt500000.Tag = "Cantidad Gs  500.000"
        '
        'lbl500000
        '
        Me.lbl500000.AutoSize = True
        Me.lbl500000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl500000.Location = New System.Drawing.Point(721, 288)
        Me.lbl500000.Name = "lbl500000"
        Me.lbl500000.Size = New System.Drawing.Size(158, 31)
        Me.lbl500000.TabIndex = 32
        Me.lbl500000.Tag = "8"
        Me.lbl500000.Text = "Gs. 500.000  : "
        '
        'txt100000
        '
        Me.txt100000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt100000.Location = New System.Drawing.Point(275, 281)
        Me.txt100000.Name = "txt100000"
        Me.txt100000.Size = New System.Drawing.Size(285, 38)
        Me.txt100000.TabIndex = 31
        Me.txt100000.Tag = "Cantidad Gs  100.000"
        '
        'lbl100000
        '
        Me.lbl100000.AutoSize = True
        Me.lbl100000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl100000.Location = New System.Drawing.Point(71, 288)
        Me.lbl100000.Name = "lbl100000"
        Me.lbl100000.Size = New System.Drawing.Size(158, 31)
        Me.lbl100000.TabIndex = 30
        Me.lbl100000.Tag = "7"
        Me.lbl100000.Text = "Gs. 100.000  : "
        '
        'txt50000
        '
        Me.txt50000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt50000.Location = New System.Drawing.Point(969, 221)
        Me.txt50000.Name = "txt50000"
        Me.txt50000.Size = New System.Drawing.Size(285, 38)
        Me.txt50000.TabIndex = 29
        Me.txt50000.Tag = "Cantidad Gs  50.000"
        '
        'lbl50000
        '
        Me.lbl50000.AutoSize = True
        Me.lbl50000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl50000.Location = New System.Drawing.Point(733, 224)
        Me.lbl50000.Name = "lbl50000"
        Me.lbl50000.Size = New System.Drawing.Size(146, 31)
        Me.lbl50000.TabIndex = 28
        Me.lbl50000.Tag = "6"
        Me.lbl50000.Text = "Gs. 50.000  : "
        '
        'txt20000
        '
        Me.txt20000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt20000.Location = New System.Drawing.Point(275, 217)
        Me.txt20000.Name = "txt20000"
        Me.txt20000.Size = New System.Drawing.Size(285, 38)
        Me.txt20000.TabIndex = 27
        Me.txt20000.Tag = "Cantidad Gs 20.000 "
        '
        'lbl20000
        '
        Me.lbl20000.AutoSize = True
        Me.lbl20000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20000.Location = New System.Drawing.Point(83, 224)
        Me.lbl20000.Name = "lbl20000"
        Me.lbl20000.Size = New System.Drawing.Size(146, 31)
        Me.lbl20000.TabIndex = 26
        Me.lbl20000.Tag = "5"
        Me.lbl20000.Text = "Gs. 20.000  : "
        '
        'txt10000
        '
        Me.txt10000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt10000.Location = New System.Drawing.Point(969, 155)
        Me.txt10000.Name = "txt10000"
        Me.txt10000.Size = New System.Drawing.Size(285, 38)
        Me.txt10000.TabIndex = 25
        Me.txt10000.Tag = "Cantidad Gs  10.000"
        '
        'lbl10000
        '
        Me.lbl10000.AutoSize = True
        Me.lbl10000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10000.Location = New System.Drawing.Point(734, 158)
        Me.lbl10000.Name = "lbl10000"
        Me.lbl10000.Size = New System.Drawing.Size(146, 31)
        Me.lbl10000.TabIndex = 24
        Me.lbl10000.Tag = "4"
        Me.lbl10000.Text = "Gs. 10.000  : "
        '
        'txt5000
        '
        Me.txt5000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt5000.Location = New System.Drawing.Point(275, 151)
        Me.txt5000.Name = "txt5000"
        Me.txt5000.Size = New System.Drawing.Size(285, 38)
        Me.txt5000.TabIndex = 23
        Me.txt5000.Tag = "Cantidad Gs  5.000"
        '
        'lbl5000
        '
        Me.lbl5000.AutoSize = True
        Me.lbl5000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5000.Location = New System.Drawing.Point(95, 158)
        Me.lbl5000.Name = "lbl5000"
        Me.lbl5000.Size = New System.Drawing.Size(134, 31)
        Me.lbl5000.TabIndex = 22
        Me.lbl5000.Tag = "3"
        Me.lbl5000.Text = "Gs. 5.000  : "
        '
        'txt2500
        '
        Me.txt2500.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2500.Location = New System.Drawing.Point(969, 91)
        Me.txt2500.Name = "txt2500"
        Me.txt2500.Size = New System.Drawing.Size(285, 38)
        Me.txt2500.TabIndex = 21
        Me.txt2500.Tag = "Cantidad Gs  2.500"
        '
        'lbl2500
        '
        Me.lbl2500.AutoSize = True
        Me.lbl2500.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2500.Location = New System.Drawing.Point(746, 94)
        Me.lbl2500.Name = "lbl2500"
        Me.lbl2500.Size = New System.Drawing.Size(134, 31)
        Me.lbl2500.TabIndex = 20
        Me.lbl2500.Tag = "9"
        Me.lbl2500.Text = "Gs. 2.500  : "
        '
        'txt2000
        '
        Me.txt2000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2000.Location = New System.Drawing.Point(275, 87)
        Me.txt2000.Name = "txt2000"
        Me.txt2000.Size = New System.Drawing.Size(285, 38)
        Me.txt2000.TabIndex = 19
        Me.txt2000.Tag = "Cantidad Gs  2.000"
        '
        'lbl2000
        '
        Me.lbl2000.AutoSize = True
        Me.lbl2000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2000.Location = New System.Drawing.Point(95, 94)
        Me.lbl2000.Name = "lbl2000"
        Me.lbl2000.Size = New System.Drawing.Size(134, 31)
        Me.lbl2000.TabIndex = 18
        Me.lbl2000.Tag = "2"
        Me.lbl2000.Text = "Gs. 2.000  : "
        '
        'txt1000
        '
        Me.txt1000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1000.Location = New System.Drawing.Point(969, 27)
        Me.txt1000.Name = "txt1000"
        Me.txt1000.Size = New System.Drawing.Size(285, 38)
        Me.txt1000.TabIndex = 17
        Me.txt1000.Tag = "Cantidad Gs  1.000"
        '
        'lbl1000
        '
        Me.lbl1000.AutoSize = True
        Me.lbl1000.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1000.Location = New System.Drawing.Point(746, 30)
        Me.lbl1000.Name = "lbl1000"
        Me.lbl1000.Size = New System.Drawing.Size(134, 31)
        Me.lbl1000.TabIndex = 16
        Me.lbl1000.Tag = "1"
        Me.lbl1000.Text = "Gs. 1.000  : "
        '
        'txt500
        '
        Me.txt500.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt500.Location = New System.Drawing.Point(275, 23)
        Me.txt500.Name = "txt500"
        Me.txt500.Size = New System.Drawing.Size(285, 38)
        Me.txt500.TabIndex = 15
        Me.txt500.Tag = "Cantidad Gs 500"
        '
        'lbl500
        '
        Me.lbl500.AutoSize = True
        Me.lbl500.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl500.Location = New System.Drawing.Point(112, 30)
        Me.lbl500.Name = "lbl500"
        Me.lbl500.Size = New System.Drawing.Size(116, 31)
        Me.lbl500.TabIndex = 14
        Me.lbl500.Tag = "10"
        Me.lbl500.Text = "Gs. 500  : "
        '
        'panel2
        '
        Me.panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel2.Controls.Add(Me.lblMesa)
        Me.panel2.Controls.Add(Me.lblJuego)
        Me.panel2.Controls.Add(Me.label1)
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Controls.Add(Me.lblTitulo)
        Me.panel2.Controls.Add(Me.pictureBox1)
        Me.panel2.Location = New System.Drawing.Point(56, 12)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1265, 153)
        Me.panel2.TabIndex = 13
        '
        'lblMesa
        '
        Me.lblMesa.AutoSize = True
        Me.lblMesa.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.Color.Red
        Me.lblMesa.Location = New System.Drawing.Point(600, 91)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.Size = New System.Drawing.Size(105, 31)
        Me.lblMesa.TabIndex = 18
        Me.lblMesa.Text = "RULETA"
        '
        'lblJuego
        '
        Me.lblJuego.AutoSize = True
        Me.lblJuego.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJuego.ForeColor = System.Drawing.Color.Red
        Me.lblJuego.Location = New System.Drawing.Point(271, 91)
        Me.lblJuego.Name = "lblJuego"
        Me.lblJuego.Size = New System.Drawing.Size(105, 31)
        Me.lblJuego.TabIndex = 17
        Me.lblJuego.Text = "RULETA"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(463, 91)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(152, 31)
        Me.label1.TabIndex = 16
        Me.label1.Text = "MESA NRO : "
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(171, 91)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(110, 31)
        Me.label3.TabIndex = 15
        Me.label3.Text = "JUEGO : "
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Arial Narrow", 25.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.Red
        Me.lblTitulo.Location = New System.Drawing.Point(170, 28)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(309, 40)
        Me.lblTitulo.TabIndex = 14
        Me.lblTitulo.Text = "LEGAJO PAGADOR : "
        '
        'pictureBox1
        '
        Me.pictureBox1.Location = New System.Drawing.Point(6, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(139, 131)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 7
        Me.pictureBox1.TabStop = False
        '
        'frmCargarBanca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1494, 704)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Name = "frmCargarBanca"
        Me.Text = "frmCargarBanca"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents panel1 As Panel
    Private WithEvents cmdCancelar As Button
    Private WithEvents cmdAceptar As Button
    Private WithEvents txt500000 As TextBox
    Private WithEvents lbl500000 As Label
    Private WithEvents txt100000 As TextBox
    Private WithEvents lbl100000 As Label
    Private WithEvents txt50000 As TextBox
    Private WithEvents lbl50000 As Label
    Private WithEvents txt20000 As TextBox
    Private WithEvents lbl20000 As Label
    Private WithEvents txt10000 As TextBox
    Private WithEvents lbl10000 As Label
    Private WithEvents txt5000 As TextBox
    Private WithEvents lbl5000 As Label
    Private WithEvents txt2500 As TextBox
    Private WithEvents lbl2500 As Label
    Private WithEvents txt2000 As TextBox
    Private WithEvents lbl2000 As Label
    Private WithEvents txt1000 As TextBox
    Private WithEvents lbl1000 As Label
    Private WithEvents txt500 As TextBox
    Private WithEvents lbl500 As Label
    Private WithEvents panel2 As Panel
    Private WithEvents lblMesa As Label
    Private WithEvents lblJuego As Label
    Private WithEvents label1 As Label
    Private WithEvents label3 As Label
    Private WithEvents lblTitulo As Label
    Private WithEvents pictureBox1 As PictureBox
End Class
