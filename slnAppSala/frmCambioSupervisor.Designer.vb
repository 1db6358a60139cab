<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCambioSupervisor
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
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtLegSupervisor = New System.Windows.Forms.TextBox()
        Me.lblSupNombre = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.lblJuego = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlMenu.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMenu.Controls.Add(Me.Label7)
        Me.pnlMenu.Controls.Add(Me.lblMesa)
        Me.pnlMenu.Controls.Add(Me.lblJuego)
        Me.pnlMenu.Controls.Add(Me.label1)
        Me.pnlMenu.Controls.Add(Me.Label2)
        Me.pnlMenu.Controls.Add(Me.pictureBox1)
        Me.pnlMenu.Controls.Add(Me.txtLegSupervisor)
        Me.pnlMenu.Controls.Add(Me.lblSupNombre)
        Me.pnlMenu.Controls.Add(Me.label4)
        Me.pnlMenu.Controls.Add(Me.btnCancelar)
        Me.pnlMenu.Controls.Add(Me.btnAceptar)
        Me.pnlMenu.Controls.Add(Me.label3)
        Me.pnlMenu.Location = New System.Drawing.Point(8, 12)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1180, 498)
        Me.pnlMenu.TabIndex = 18
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImage = My.Resources.Resources.LogoCasino
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(139, 131)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 40
        Me.pictureBox1.TabStop = False
        '
        'txtLegSupervisor
        '
        Me.txtLegSupervisor.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLegSupervisor.Location = New System.Drawing.Point(239, 250)
        Me.txtLegSupervisor.Name = "txtLegSupervisor"
        Me.txtLegSupervisor.ReadOnly = True
        Me.txtLegSupervisor.Size = New System.Drawing.Size(86, 38)
        Me.txtLegSupervisor.TabIndex = 37
        Me.txtLegSupervisor.Tag = "Pagador Leg. Nro.  "
        '
        'lblSupNombre
        '
        Me.lblSupNombre.AutoSize = True
        Me.lblSupNombre.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupNombre.Location = New System.Drawing.Point(331, 261)
        Me.lblSupNombre.Name = "lblSupNombre"
        Me.lblSupNombre.Size = New System.Drawing.Size(152, 31)
        Me.lblSupNombre.TabIndex = 39
        Me.lblSupNombre.Text = "lblSupNombre"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(36, 261)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(213, 31)
        Me.label4.TabIndex = 38
        Me.label4.Text = "Supervisor Leg Nro. "
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(289, 390)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(274, 71)
        Me.btnCancelar.TabIndex = 17
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Enabled = False
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(599, 390)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(229, 71)
        Me.btnAceptar.TabIndex = 16
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(169, 88)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(538, 46)
        Me.label3.TabIndex = 8
        Me.label3.Text = "CAMBIO DE SUPERVISOR"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(789, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 25)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Turno : "
        '
        'lblMesa
        '
        Me.lblMesa.AutoSize = True
        Me.lblMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.Color.Red
        Me.lblMesa.Location = New System.Drawing.Point(657, 15)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.Size = New System.Drawing.Size(101, 25)
        Me.lblMesa.TabIndex = 44
        Me.lblMesa.Text = "RULETA"
        '
        'lblJuego
        '
        Me.lblJuego.AutoSize = True
        Me.lblJuego.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJuego.ForeColor = System.Drawing.Color.Red
        Me.lblJuego.Location = New System.Drawing.Point(296, 15)
        Me.lblJuego.Name = "lblJuego"
        Me.lblJuego.Size = New System.Drawing.Size(101, 25)
        Me.lblJuego.TabIndex = 43
        Me.lblJuego.Text = "RULETA"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(489, 15)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(134, 25)
        Me.label1.TabIndex = 42
        Me.label1.Text = "Mesa Nro : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 25)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Juego : "
        '
        'frmCambioSupervisor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMenu)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmCambioSupervisor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCambioSupervisor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents pnlMenu As Panel
    Private WithEvents btnCancelar As Button
    Private WithEvents btnAceptar As Button
    Private WithEvents label3 As Label
    Private WithEvents txtLegSupervisor As TextBox
    Private WithEvents lblSupNombre As Label
    Private WithEvents label4 As Label
    Private WithEvents pictureBox1 As PictureBox
    Private WithEvents Label7 As Label
    Private WithEvents lblMesa As Label
    Private WithEvents lblJuego As Label
    Private WithEvents label1 As Label
    Private WithEvents Label2 As Label
End Class
