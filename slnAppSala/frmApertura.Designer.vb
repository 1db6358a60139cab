<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApertura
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
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.lblJuego = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtLegSupervisor = New System.Windows.Forms.TextBox()
        Me.lblPagNombre = New System.Windows.Forms.Label()
        Me.lblSupNombre = New System.Windows.Forms.Label()
        Me.optNoche = New System.Windows.Forms.RadioButton()
        Me.optTarde = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLegPagador = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAcpetar = New System.Windows.Forms.Button()
        Me.pnlMenu.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMenu.AutoSize = True
        Me.pnlMenu.Controls.Add(Me.pictureBox1)
        Me.pnlMenu.Controls.Add(Me.lblMesa)
        Me.pnlMenu.Controls.Add(Me.lblJuego)
        Me.pnlMenu.Controls.Add(Me.label6)
        Me.pnlMenu.Controls.Add(Me.label1)
        Me.pnlMenu.Controls.Add(Me.label3)
        Me.pnlMenu.Controls.Add(Me.txtLegSupervisor)
        Me.pnlMenu.Controls.Add(Me.lblPagNombre)
        Me.pnlMenu.Controls.Add(Me.lblSupNombre)
        Me.pnlMenu.Controls.Add(Me.optNoche)
        Me.pnlMenu.Controls.Add(Me.optTarde)
        Me.pnlMenu.Controls.Add(Me.Label2)
        Me.pnlMenu.Controls.Add(Me.txtLegPagador)
        Me.pnlMenu.Controls.Add(Me.label5)
        Me.pnlMenu.Controls.Add(Me.label4)
        Me.pnlMenu.Controls.Add(Me.cmdCancelar)
        Me.pnlMenu.Controls.Add(Me.cmdAcpetar)
        Me.pnlMenu.Location = New System.Drawing.Point(2, 12)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(882, 630)
        Me.pnlMenu.TabIndex = 27
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImage = My.Resources.Resources.LogoCasino
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(139, 131)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 43
        Me.pictureBox1.TabStop = False
        '
        'lblMesa
        '
        Me.lblMesa.AutoSize = True
        Me.lblMesa.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.Color.Red
        Me.lblMesa.Location = New System.Drawing.Point(698, 95)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.Size = New System.Drawing.Size(0, 31)
        Me.lblMesa.TabIndex = 42
        '
        'lblJuego
        '
        Me.lblJuego.AutoSize = True
        Me.lblJuego.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJuego.ForeColor = System.Drawing.Color.Red
        Me.lblJuego.Location = New System.Drawing.Point(252, 95)
        Me.lblJuego.Name = "lblJuego"
        Me.lblJuego.Size = New System.Drawing.Size(0, 31)
        Me.lblJuego.TabIndex = 41
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial Narrow", 30.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(148, 29)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(363, 46)
        Me.label6.TabIndex = 40
        Me.label6.Text = "APERTURA DE MESA"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(546, 95)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(146, 31)
        Me.label1.TabIndex = 39
        Me.label1.Text = "MESA NRO :"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial Narrow", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(148, 95)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(104, 31)
        Me.label3.TabIndex = 38
        Me.label3.Text = "JUEGO :"
        '
        'txtLegSupervisor
        '
        Me.txtLegSupervisor.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLegSupervisor.Location = New System.Drawing.Point(177, 227)
        Me.txtLegSupervisor.Name = "txtLegSupervisor"
        Me.txtLegSupervisor.ReadOnly = True
        Me.txtLegSupervisor.Size = New System.Drawing.Size(67, 38)
        Me.txtLegSupervisor.TabIndex = 29
        Me.txtLegSupervisor.Tag = "Pagador Leg. Nro.  "
        '
        'lblPagNombre
        '
        Me.lblPagNombre.AutoSize = True
        Me.lblPagNombre.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagNombre.Location = New System.Drawing.Point(254, 292)
        Me.lblPagNombre.Name = "lblPagNombre"
        Me.lblPagNombre.Size = New System.Drawing.Size(58, 24)
        Me.lblPagNombre.TabIndex = 37
        Me.lblPagNombre.Text = "Label7"
        '
        'lblSupNombre
        '
        Me.lblSupNombre.AutoSize = True
        Me.lblSupNombre.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupNombre.Location = New System.Drawing.Point(254, 241)
        Me.lblSupNombre.Name = "lblSupNombre"
        Me.lblSupNombre.Size = New System.Drawing.Size(113, 24)
        Me.lblSupNombre.TabIndex = 36
        Me.lblSupNombre.Text = "lblSupNombre"
        '
        'optNoche
        '
        Me.optNoche.AutoSize = True
        Me.optNoche.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoche.Location = New System.Drawing.Point(396, 169)
        Me.optNoche.Name = "optNoche"
        Me.optNoche.Size = New System.Drawing.Size(87, 29)
        Me.optNoche.TabIndex = 28
        Me.optNoche.Text = "Noche"
        Me.optNoche.UseVisualStyleBackColor = True
        '
        'optTarde
        '
        Me.optTarde.AutoSize = True
        Me.optTarde.Checked = True
        Me.optTarde.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTarde.Location = New System.Drawing.Point(247, 169)
        Me.optTarde.Name = "optTarde"
        Me.optTarde.Size = New System.Drawing.Size(82, 29)
        Me.optTarde.TabIndex = 27
        Me.optTarde.TabStop = True
        Me.optTarde.Text = "Tarde"
        Me.optTarde.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(106, 169)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 24)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Turno"
        '
        'txtLegPagador
        '
        Me.txtLegPagador.Font = New System.Drawing.Font("Arial Narrow", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLegPagador.Location = New System.Drawing.Point(177, 283)
        Me.txtLegPagador.Name = "txtLegPagador"
        Me.txtLegPagador.ReadOnly = True
        Me.txtLegPagador.Size = New System.Drawing.Size(67, 38)
        Me.txtLegPagador.TabIndex = 31
        Me.txtLegPagador.Tag = ""
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(17, 292)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(154, 24)
        Me.label5.TabIndex = 34
        Me.label5.Text = "Pagador Leg. Nro.  "
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial Narrow", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(17, 241)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(160, 24)
        Me.label4.TabIndex = 33
        Me.label4.Text = "Supervisor Leg Nro. "
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Location = New System.Drawing.Point(110, 384)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(303, 81)
        Me.cmdCancelar.TabIndex = 10
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'cmdAcpetar
        '
        Me.cmdAcpetar.Enabled = False
        Me.cmdAcpetar.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcpetar.Location = New System.Drawing.Point(474, 384)
        Me.cmdAcpetar.Name = "cmdAcpetar"
        Me.cmdAcpetar.Size = New System.Drawing.Size(286, 81)
        Me.cmdAcpetar.TabIndex = 11
        Me.cmdAcpetar.Text = "Acepatar"
        Me.cmdAcpetar.UseVisualStyleBackColor = True
        '
        'frmApertura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(884, 650)
        Me.Controls.Add(Me.pnlMenu)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApertura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmApertura"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents pnlMenu As Panel
    Private WithEvents lblMesa As Label
    Private WithEvents lblJuego As Label
    Private WithEvents label6 As Label
    Private WithEvents label1 As Label
    Private WithEvents label3 As Label
    Private WithEvents txtLegSupervisor As TextBox
    Private WithEvents lblPagNombre As Label
    Private WithEvents lblSupNombre As Label
    Private WithEvents optNoche As RadioButton
    Private WithEvents optTarde As RadioButton
    Private WithEvents Label2 As Label
    Private WithEvents txtLegPagador As TextBox
    Private WithEvents label5 As Label
    Private WithEvents label4 As Label
    Private WithEvents cmdCancelar As Button
    Private WithEvents cmdAcpetar As Button
    Private WithEvents pictureBox1 As PictureBox
End Class
