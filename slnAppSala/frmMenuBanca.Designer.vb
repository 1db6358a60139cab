<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBanca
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
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.lblTurno = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblFechaHora = New System.Windows.Forms.Label()
        Me.lblPagador = New System.Windows.Forms.Label()
        Me.lblSupervisor = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.lblJuego = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btnConfirmarRetiro = New System.Windows.Forms.Button()
        Me.btnConfirmarReposicion = New System.Windows.Forms.Button()
        Me.btnReposicion = New System.Windows.Forms.Button()
        Me.btnRetirarFicha = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.panel2.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel2.Controls.Add(Me.lblTurno)
        Me.panel2.Controls.Add(Me.Label7)
        Me.panel2.Controls.Add(Me.lblFechaHora)
        Me.panel2.Controls.Add(Me.lblPagador)
        Me.panel2.Controls.Add(Me.lblSupervisor)
        Me.panel2.Controls.Add(Me.label4)
        Me.panel2.Controls.Add(Me.label2)
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.lblMesa)
        Me.panel2.Controls.Add(Me.lblJuego)
        Me.panel2.Controls.Add(Me.label1)
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Controls.Add(Me.pictureBox1)
        Me.panel2.Location = New System.Drawing.Point(8, 12)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1195, 144)
        Me.panel2.TabIndex = 14
        '
        'lblTurno
        '
        Me.lblTurno.AutoSize = True
        Me.lblTurno.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurno.ForeColor = System.Drawing.Color.Red
        Me.lblTurno.Location = New System.Drawing.Point(901, 3)
        Me.lblTurno.Name = "lblTurno"
        Me.lblTurno.Size = New System.Drawing.Size(0, 25)
        Me.lblTurno.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(788, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 25)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Turno : "
        '
        'lblFechaHora
        '
        Me.lblFechaHora.AutoSize = True
        Me.lblFechaHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaHora.ForeColor = System.Drawing.Color.Red
        Me.lblFechaHora.Location = New System.Drawing.Point(331, 109)
        Me.lblFechaHora.Name = "lblFechaHora"
        Me.lblFechaHora.Size = New System.Drawing.Size(101, 25)
        Me.lblFechaHora.TabIndex = 19
        Me.lblFechaHora.Text = "RULETA"
        '
        'lblPagador
        '
        Me.lblPagador.AutoSize = True
        Me.lblPagador.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagador.ForeColor = System.Drawing.Color.Red
        Me.lblPagador.Location = New System.Drawing.Point(295, 73)
        Me.lblPagador.Name = "lblPagador"
        Me.lblPagador.Size = New System.Drawing.Size(101, 25)
        Me.lblPagador.TabIndex = 18
        Me.lblPagador.Text = "RULETA"
        '
        'lblSupervisor
        '
        Me.lblSupervisor.AutoSize = True
        Me.lblSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupervisor.ForeColor = System.Drawing.Color.Red
        Me.lblSupervisor.Location = New System.Drawing.Point(295, 38)
        Me.lblSupervisor.Name = "lblSupervisor"
        Me.lblSupervisor.Size = New System.Drawing.Size(101, 25)
        Me.lblSupervisor.TabIndex = 17
        Me.lblSupervisor.Text = "RULETA"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(151, 38)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(146, 25)
        Me.label4.TabIndex = 16
        Me.label4.Text = "Supervisor : "
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(151, 73)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(121, 25)
        Me.label2.TabIndex = 15
        Me.label2.Text = "Pagador : "
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(151, 109)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(174, 25)
        Me.label6.TabIndex = 14
        Me.label6.Text = "Fecha y Hora : "
        '
        'lblMesa
        '
        Me.lblMesa.AutoSize = True
        Me.lblMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.Color.Red
        Me.lblMesa.Location = New System.Drawing.Point(656, 3)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.Size = New System.Drawing.Size(101, 25)
        Me.lblMesa.TabIndex = 11
        Me.lblMesa.Text = "RULETA"
        '
        'lblJuego
        '
        Me.lblJuego.AutoSize = True
        Me.lblJuego.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJuego.ForeColor = System.Drawing.Color.Red
        Me.lblJuego.Location = New System.Drawing.Point(295, 3)
        Me.lblJuego.Name = "lblJuego"
        Me.lblJuego.Size = New System.Drawing.Size(101, 25)
        Me.lblJuego.TabIndex = 10
        Me.lblJuego.Text = "RULETA"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(488, 3)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(134, 25)
        Me.label1.TabIndex = 9
        Me.label1.Text = "Mesa Nro : "
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(151, 3)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(97, 25)
        Me.label3.TabIndex = 8
        Me.label3.Text = "Juego : "
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImage = My.Resources.Resources.LogoCasino
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(6, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(139, 131)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 7
        Me.pictureBox1.TabStop = False
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMenu.Controls.Add(Me.btnSalir)
        Me.pnlMenu.Controls.Add(Me.btnConfirmarRetiro)
        Me.pnlMenu.Controls.Add(Me.btnConfirmarReposicion)
        Me.pnlMenu.Controls.Add(Me.btnReposicion)
        Me.pnlMenu.Controls.Add(Me.btnRetirarFicha)
        Me.pnlMenu.Location = New System.Drawing.Point(8, 232)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1195, 389)
        Me.pnlMenu.TabIndex = 15
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(19, 225)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(1158, 83)
        Me.btnSalir.TabIndex = 16
        Me.btnSalir.Text = "SALIR"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'btnConfirmarRetiro
        '
        Me.btnConfirmarRetiro.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmarRetiro.Location = New System.Drawing.Point(601, 12)
        Me.btnConfirmarRetiro.Name = "btnConfirmarRetiro"
        Me.btnConfirmarRetiro.Size = New System.Drawing.Size(576, 83)
        Me.btnConfirmarRetiro.TabIndex = 15
        Me.btnConfirmarRetiro.Text = "CONFIRMAR RETIRO DE FICHA"
        Me.btnConfirmarRetiro.UseVisualStyleBackColor = True
        '
        'btnConfirmarReposicion
        '
        Me.btnConfirmarReposicion.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmarReposicion.Location = New System.Drawing.Point(15, 12)
        Me.btnConfirmarReposicion.Name = "btnConfirmarReposicion"
        Me.btnConfirmarReposicion.Size = New System.Drawing.Size(580, 83)
        Me.btnConfirmarReposicion.TabIndex = 14
        Me.btnConfirmarReposicion.Text = "CONFIRMAR REPOSICION"
        Me.btnConfirmarReposicion.UseVisualStyleBackColor = True
        '
        'btnReposicion
        '
        Me.btnReposicion.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReposicion.Location = New System.Drawing.Point(19, 119)
        Me.btnReposicion.Name = "btnReposicion"
        Me.btnReposicion.Size = New System.Drawing.Size(576, 83)
        Me.btnReposicion.TabIndex = 12
        Me.btnReposicion.Text = "REPOSICION"
        Me.btnReposicion.UseVisualStyleBackColor = True
        '
        'btnRetirarFicha
        '
        Me.btnRetirarFicha.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetirarFicha.Location = New System.Drawing.Point(601, 119)
        Me.btnRetirarFicha.Name = "btnRetirarFicha"
        Me.btnRetirarFicha.Size = New System.Drawing.Size(576, 83)
        Me.btnRetirarFicha.TabIndex = 10
        Me.btnRetirarFicha.Text = "RETIRO DE FICHA"
        Me.btnRetirarFicha.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(405, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(425, 46)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "BANCA OPERACION"
        '
        'frmMenuBanca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1211, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.panel2)
        Me.DoubleBuffered = True
        Me.Name = "frmMenuBanca"
        Me.Text = "frmMenu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents lblPagador As System.Windows.Forms.Label
    Private WithEvents lblSupervisor As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents lblMesa As System.Windows.Forms.Label
    Private WithEvents lblJuego As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents pnlMenu As System.Windows.Forms.Panel
    Private WithEvents btnSalir As System.Windows.Forms.Button
    Private WithEvents btnConfirmarRetiro As System.Windows.Forms.Button
    Private WithEvents btnConfirmarReposicion As System.Windows.Forms.Button
    Private WithEvents btnReposicion As System.Windows.Forms.Button
    Private WithEvents btnRetirarFicha As System.Windows.Forms.Button
    Private WithEvents lblFechaHora As System.Windows.Forms.Label
    Private WithEvents lblTurno As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
End Class
