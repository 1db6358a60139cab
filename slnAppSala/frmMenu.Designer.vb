<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
        Me.btnCargaPunto = New System.Windows.Forms.Button()
        Me.btnInvitacion = New System.Windows.Forms.Button()
        Me.btnSolicitarInvitacion = New System.Windows.Forms.Button()
        Me.btnCanje = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btnOperacionBanca = New System.Windows.Forms.Button()
        Me.btnCierre = New System.Windows.Forms.Button()
        Me.btnRetiroStaker = New System.Windows.Forms.Button()
        Me.btnCambioSupervisor = New System.Windows.Forms.Button()
        Me.btnCambioPagador = New System.Windows.Forms.Button()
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
        Me.pictureBox1.BackgroundImage = Global.slnAppSala.My.Resources.Resources.LogoCasino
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
        Me.pnlMenu.Controls.Add(Me.btnCargaPunto)
        Me.pnlMenu.Controls.Add(Me.btnInvitacion)
        Me.pnlMenu.Controls.Add(Me.btnSolicitarInvitacion)
        Me.pnlMenu.Controls.Add(Me.btnCanje)
        Me.pnlMenu.Controls.Add(Me.btnSalir)
        Me.pnlMenu.Controls.Add(Me.btnOperacionBanca)
        Me.pnlMenu.Controls.Add(Me.btnCierre)
        Me.pnlMenu.Controls.Add(Me.btnRetiroStaker)
        Me.pnlMenu.Controls.Add(Me.btnCambioSupervisor)
        Me.pnlMenu.Controls.Add(Me.btnCambioPagador)
        Me.pnlMenu.Location = New System.Drawing.Point(8, 179)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1195, 533)
        Me.pnlMenu.TabIndex = 15
        '
        'btnCargaPunto
        '
        Me.btnCargaPunto.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargaPunto.Location = New System.Drawing.Point(11, 404)
        Me.btnCargaPunto.Name = "btnCargaPunto"
        Me.btnCargaPunto.Size = New System.Drawing.Size(580, 83)
        Me.btnCargaPunto.TabIndex = 20
        Me.btnCargaPunto.Text = "CARGA DE PUNTOS POR TARJETA"
        Me.btnCargaPunto.UseVisualStyleBackColor = True
        '
        'btnInvitacion
        '
        Me.btnInvitacion.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvitacion.Location = New System.Drawing.Point(601, 404)
        Me.btnInvitacion.Name = "btnInvitacion"
        Me.btnInvitacion.Size = New System.Drawing.Size(580, 83)
        Me.btnInvitacion.TabIndex = 21
        Me.btnInvitacion.Text = "SOLICITAR INVITACION"
        Me.btnInvitacion.UseVisualStyleBackColor = True
        '
        'btnSolicitarInvitacion
        '
        Me.btnSolicitarInvitacion.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSolicitarInvitacion.Location = New System.Drawing.Point(601, 306)
        Me.btnSolicitarInvitacion.Name = "btnSolicitarInvitacion"
        Me.btnSolicitarInvitacion.Size = New System.Drawing.Size(580, 83)
        Me.btnSolicitarInvitacion.TabIndex = 19
        Me.btnSolicitarInvitacion.Text = "CARGA DE PUNTOS"
        Me.btnSolicitarInvitacion.UseVisualStyleBackColor = True
        '
        'btnCanje
        '
        Me.btnCanje.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCanje.Location = New System.Drawing.Point(11, 12)
        Me.btnCanje.Name = "btnCanje"
        Me.btnCanje.Size = New System.Drawing.Size(580, 83)
        Me.btnCanje.TabIndex = 18
        Me.btnCanje.Text = "CANJE"
        Me.btnCanje.UseVisualStyleBackColor = True
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(11, 306)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(580, 83)
        Me.btnSalir.TabIndex = 16
        Me.btnSalir.Text = "SALIR"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'btnOperacionBanca
        '
        Me.btnOperacionBanca.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperacionBanca.Location = New System.Drawing.Point(601, 12)
        Me.btnOperacionBanca.Name = "btnOperacionBanca"
        Me.btnOperacionBanca.Size = New System.Drawing.Size(580, 83)
        Me.btnOperacionBanca.TabIndex = 14
        Me.btnOperacionBanca.Text = "BANCA OPERACION"
        Me.btnOperacionBanca.UseVisualStyleBackColor = True
        '
        'btnCierre
        '
        Me.btnCierre.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCierre.Location = New System.Drawing.Point(601, 208)
        Me.btnCierre.Name = "btnCierre"
        Me.btnCierre.Size = New System.Drawing.Size(580, 83)
        Me.btnCierre.TabIndex = 13
        Me.btnCierre.Text = "CIERRE"
        Me.btnCierre.UseVisualStyleBackColor = True
        '
        'btnRetiroStaker
        '
        Me.btnRetiroStaker.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetiroStaker.Location = New System.Drawing.Point(11, 208)
        Me.btnRetiroStaker.Name = "btnRetiroStaker"
        Me.btnRetiroStaker.Size = New System.Drawing.Size(580, 83)
        Me.btnRetiroStaker.TabIndex = 11
        Me.btnRetiroStaker.Text = "RETIRO DE SAMBULLO"
        Me.btnRetiroStaker.UseVisualStyleBackColor = True
        '
        'btnCambioSupervisor
        '
        Me.btnCambioSupervisor.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioSupervisor.Location = New System.Drawing.Point(601, 110)
        Me.btnCambioSupervisor.Name = "btnCambioSupervisor"
        Me.btnCambioSupervisor.Size = New System.Drawing.Size(580, 83)
        Me.btnCambioSupervisor.TabIndex = 10
        Me.btnCambioSupervisor.Text = "CAMBIO SUPERVISOR"
        Me.btnCambioSupervisor.UseVisualStyleBackColor = True
        '
        'btnCambioPagador
        '
        Me.btnCambioPagador.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioPagador.Location = New System.Drawing.Point(11, 110)
        Me.btnCambioPagador.Name = "btnCambioPagador"
        Me.btnCambioPagador.Size = New System.Drawing.Size(580, 83)
        Me.btnCambioPagador.TabIndex = 9
        Me.btnCambioPagador.Text = "CAMBIO PAGADOR"
        Me.btnCambioPagador.UseVisualStyleBackColor = True
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1211, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.panel2)
        Me.DoubleBuffered = True
        Me.Name = "frmMenu"
        Me.Text = "frmMenu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents panel2 As Panel
    Private WithEvents lblPagador As Label
    Private WithEvents lblSupervisor As Label
    Private WithEvents label4 As Label
    Private WithEvents label2 As Label
    Private WithEvents label6 As Label
    Private WithEvents lblMesa As Label
    Private WithEvents lblJuego As Label
    Private WithEvents label1 As Label
    Private WithEvents label3 As Label
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents pnlMenu As Panel
    Private WithEvents btnSalir As Button
    Private WithEvents btnOperacionBanca As Button
    Private WithEvents btnCierre As Button
    Private WithEvents btnRetiroStaker As Button
    Private WithEvents btnCambioSupervisor As Button
    Private WithEvents btnCambioPagador As Button
    Private WithEvents lblFechaHora As Label
    Private WithEvents btnSolicitarInvitacion As Button
    Private WithEvents btnCargaPunto As Button
    Private WithEvents btnInvitacion As Button
    Private WithEvents btnCanje As Button
    Private WithEvents lblTurno As Label
    Private WithEvents Label7 As Label
End Class
