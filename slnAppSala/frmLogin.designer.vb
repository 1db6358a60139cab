<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btnIngresar = New System.Windows.Forms.Button()
        Me.cboMesa = New System.Windows.Forms.ComboBox()
        Me.cboJuego = New System.Windows.Forms.ComboBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMenu.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMenu.Controls.Add(Me.pictureBox1)
        Me.pnlMenu.Controls.Add(Me.btnSalir)
        Me.pnlMenu.Controls.Add(Me.btnIngresar)
        Me.pnlMenu.Controls.Add(Me.cboMesa)
        Me.pnlMenu.Controls.Add(Me.cboJuego)
        Me.pnlMenu.Controls.Add(Me.label2)
        Me.pnlMenu.Controls.Add(Me.label1)
        Me.pnlMenu.Controls.Add(Me.label3)
        Me.pnlMenu.Location = New System.Drawing.Point(11, 38)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1089, 557)
        Me.pnlMenu.TabIndex = 17
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(185, 390)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(346, 123)
        Me.btnSalir.TabIndex = 17
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'btnIngresar
        '
        Me.btnIngresar.Enabled = False
        Me.btnIngresar.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresar.Location = New System.Drawing.Point(566, 390)
        Me.btnIngresar.Name = "btnIngresar"
        Me.btnIngresar.Size = New System.Drawing.Size(346, 123)
        Me.btnIngresar.TabIndex = 16
        Me.btnIngresar.Text = "Ingresar"
        Me.btnIngresar.UseVisualStyleBackColor = True
        '
        'cboMesa
        '
        Me.cboMesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMesa.FormattingEnabled = True
        Me.cboMesa.Location = New System.Drawing.Point(432, 296)
        Me.cboMesa.Name = "cboMesa"
        Me.cboMesa.Size = New System.Drawing.Size(480, 54)
        Me.cboMesa.TabIndex = 15
        '
        'cboJuego
        '
        Me.cboJuego.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJuego.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJuego.FormattingEnabled = True
        Me.cboJuego.Location = New System.Drawing.Point(432, 206)
        Me.cboJuego.Name = "cboJuego"
        Me.cboJuego.Size = New System.Drawing.Size(480, 54)
        Me.cboJuego.TabIndex = 14
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(177, 206)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(162, 46)
        Me.label2.TabIndex = 13
        Me.label2.Text = "Juego : "
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(177, 299)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(150, 46)
        Me.label1.TabIndex = 12
        Me.label1.Text = "Mesa : "
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(184, 25)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(774, 76)
        Me.label3.TabIndex = 8
        Me.label3.Text = "INGRESO AL SISTEMA"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImage = My.Resources.Resources.LogoCasino
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(139, 131)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 18
        Me.pictureBox1.TabStop = False
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 607)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMenu)
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLogin"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents pnlMenu As Panel
    Private WithEvents btnSalir As Button
    Private WithEvents btnIngresar As Button
    Private WithEvents cboMesa As ComboBox
    Private WithEvents cboJuego As ComboBox
    Private WithEvents label2 As Label
    Private WithEvents label1 As Label
    Private WithEvents label3 As Label
    Private WithEvents pictureBox1 As PictureBox
End Class
