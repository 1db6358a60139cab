<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCargaPunto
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
        Me.btnAgregarPuntos = New System.Windows.Forms.Button()
        Me.lblPuntos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblCedula = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTarjeta = New System.Windows.Forms.TextBox()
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
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.panel2.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel2.Controls.Add(Me.Button1)
        Me.panel2.Controls.Add(Me.btnLimpiar)
        Me.panel2.Controls.Add(Me.btnAgregarPuntos)
        Me.panel2.Controls.Add(Me.lblPuntos)
        Me.panel2.Controls.Add(Me.Label10)
        Me.panel2.Controls.Add(Me.lblCedula)
        Me.panel2.Controls.Add(Me.lblNombre)
        Me.panel2.Controls.Add(Me.Label9)
        Me.panel2.Controls.Add(Me.Label8)
        Me.panel2.Controls.Add(Me.Label5)
        Me.panel2.Controls.Add(Me.txtTarjeta)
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
        Me.panel2.Location = New System.Drawing.Point(158, 12)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1195, 650)
        Me.panel2.TabIndex = 15
        '
        'btnAgregarPuntos
        '
        Me.btnAgregarPuntos.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregarPuntos.Location = New System.Drawing.Point(52, 477)
        Me.btnAgregarPuntos.Name = "btnAgregarPuntos"
        Me.btnAgregarPuntos.Size = New System.Drawing.Size(380, 83)
        Me.btnAgregarPuntos.TabIndex = 31
        Me.btnAgregarPuntos.Text = "AGREGAR PUNTOS"
        Me.btnAgregarPuntos.UseVisualStyleBackColor = True
        Me.btnAgregarPuntos.Visible = False
        '
        'lblPuntos
        '
        Me.lblPuntos.AutoSize = True
        Me.lblPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPuntos.ForeColor = System.Drawing.Color.Red
        Me.lblPuntos.Location = New System.Drawing.Point(268, 374)
        Me.lblPuntos.Name = "lblPuntos"
        Me.lblPuntos.Size = New System.Drawing.Size(101, 25)
        Me.lblPuntos.TabIndex = 30
        Me.lblPuntos.Text = "RULETA"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(47, 374)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(205, 25)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Puntos Diponible :"
        '
        'lblCedula
        '
        Me.lblCedula.AutoSize = True
        Me.lblCedula.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCedula.ForeColor = System.Drawing.Color.Red
        Me.lblCedula.Location = New System.Drawing.Point(152, 319)
        Me.lblCedula.Name = "lblCedula"
        Me.lblCedula.Size = New System.Drawing.Size(101, 25)
        Me.lblCedula.TabIndex = 27
        Me.lblCedula.Text = "RULETA"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.Red
        Me.lblNombre.Location = New System.Drawing.Point(291, 258)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(101, 25)
        Me.lblNombre.TabIndex = 26
        Me.lblNombre.Text = "RULETA"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(47, 319)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 25)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "C.I Nro :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(47, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(218, 25)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Nombre y Apellido :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(47, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 25)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Tarjeta : "
        '
        'txtTarjeta
        '
        Me.txtTarjeta.Location = New System.Drawing.Point(198, 205)
        Me.txtTarjeta.Name = "txtTarjeta"
        Me.txtTarjeta.Size = New System.Drawing.Size(277, 20)
        Me.txtTarjeta.TabIndex = 22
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
        'btnLimpiar
        '
        Me.btnLimpiar.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpiar.Location = New System.Drawing.Point(438, 477)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(380, 83)
        Me.btnLimpiar.TabIndex = 32
        Me.btnLimpiar.Text = "LIMPIAR CARGA"
        Me.btnLimpiar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(841, 477)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(332, 83)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "SALIR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmCargaPunto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1507, 753)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel2)
        Me.Name = "frmCargaPunto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCargaPunto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents panel2 As Panel
    Private WithEvents lblTurno As Label
    Private WithEvents Label7 As Label
    Private WithEvents lblFechaHora As Label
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
    Friend WithEvents txtTarjeta As TextBox
    Private WithEvents Label5 As Label
    Private WithEvents lblCedula As Label
    Private WithEvents lblNombre As Label
    Private WithEvents Label9 As Label
    Private WithEvents Label8 As Label
    Private WithEvents lblPuntos As Label
    Private WithEvents Label10 As Label
    Friend WithEvents btnAgregarPuntos As Button
    Friend WithEvents btnLimpiar As Button
    Friend WithEvents Button1 As Button
End Class
