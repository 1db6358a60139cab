<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCanje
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
        Me.optTarjeta = New System.Windows.Forms.RadioButton()
        Me.optEfectivo = New System.Windows.Forms.RadioButton()
        Me.txtPantalla = New System.Windows.Forms.TextBox()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnLimpiar = New System.Windows.Forms.Button()
        Me.btn2000 = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btn5000 = New System.Windows.Forms.Button()
        Me.btn50000 = New System.Windows.Forms.Button()
        Me.btn100000 = New System.Windows.Forms.Button()
        Me.btn500000 = New System.Windows.Forms.Button()
        Me.btn1000000 = New System.Windows.Forms.Button()
        Me.btn20000 = New System.Windows.Forms.Button()
        Me.btn10000 = New System.Windows.Forms.Button()
        Me.lblUltimaVenta = New System.Windows.Forms.Label()
        Me.pnlMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlMenu.Controls.Add(Me.lblUltimaVenta)
        Me.pnlMenu.Controls.Add(Me.optTarjeta)
        Me.pnlMenu.Controls.Add(Me.optEfectivo)
        Me.pnlMenu.Controls.Add(Me.txtPantalla)
        Me.pnlMenu.Controls.Add(Me.btnGuardar)
        Me.pnlMenu.Controls.Add(Me.btnLimpiar)
        Me.pnlMenu.Controls.Add(Me.btn2000)
        Me.pnlMenu.Controls.Add(Me.btnSalir)
        Me.pnlMenu.Controls.Add(Me.btn5000)
        Me.pnlMenu.Controls.Add(Me.btn50000)
        Me.pnlMenu.Controls.Add(Me.btn100000)
        Me.pnlMenu.Controls.Add(Me.btn500000)
        Me.pnlMenu.Controls.Add(Me.btn1000000)
        Me.pnlMenu.Controls.Add(Me.btn20000)
        Me.pnlMenu.Controls.Add(Me.btn10000)
        Me.pnlMenu.Location = New System.Drawing.Point(24, 12)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(1234, 772)
        Me.pnlMenu.TabIndex = 16
        '
        'optTarjeta
        '
        Me.optTarjeta.AutoSize = True
        Me.optTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTarjeta.Location = New System.Drawing.Point(817, 165)
        Me.optTarjeta.Name = "optTarjeta"
        Me.optTarjeta.Size = New System.Drawing.Size(223, 50)
        Me.optTarjeta.TabIndex = 23
        Me.optTarjeta.Text = "TARJETA"
        Me.optTarjeta.UseVisualStyleBackColor = True
        '
        'optEfectivo
        '
        Me.optEfectivo.AutoSize = True
        Me.optEfectivo.Checked = True
        Me.optEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEfectivo.Location = New System.Drawing.Point(129, 165)
        Me.optEfectivo.Name = "optEfectivo"
        Me.optEfectivo.Size = New System.Drawing.Size(237, 50)
        Me.optEfectivo.TabIndex = 22
        Me.optEfectivo.TabStop = True
        Me.optEfectivo.Text = "EFECTIVO"
        Me.optEfectivo.UseVisualStyleBackColor = True
        '
        'txtPantalla
        '
        Me.txtPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPantalla.Location = New System.Drawing.Point(26, 75)
        Me.txtPantalla.Name = "txtPantalla"
        Me.txtPantalla.ReadOnly = True
        Me.txtPantalla.Size = New System.Drawing.Size(1174, 83)
        Me.txtPantalla.TabIndex = 21
        Me.txtPantalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnGuardar
        '
        Me.btnGuardar.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Location = New System.Drawing.Point(624, 577)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(576, 83)
        Me.btnGuardar.TabIndex = 20
        Me.btnGuardar.Text = "GUARDAR"
        Me.btnGuardar.UseVisualStyleBackColor = True
        '
        'btnLimpiar
        '
        Me.btnLimpiar.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpiar.Location = New System.Drawing.Point(30, 577)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(576, 83)
        Me.btnLimpiar.TabIndex = 19
        Me.btnLimpiar.Text = "LIMPIAR PANTALLA"
        Me.btnLimpiar.UseVisualStyleBackColor = True
        '
        'btn2000
        '
        Me.btn2000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2000.Location = New System.Drawing.Point(30, 221)
        Me.btn2000.Name = "btn2000"
        Me.btn2000.Size = New System.Drawing.Size(576, 83)
        Me.btn2000.TabIndex = 18
        Me.btn2000.Text = "Gs. 2.000"
        Me.btn2000.UseVisualStyleBackColor = True
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(30, 669)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(1170, 83)
        Me.btnSalir.TabIndex = 16
        Me.btnSalir.Text = "SALIR"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'btn5000
        '
        Me.btn5000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5000.Location = New System.Drawing.Point(624, 221)
        Me.btn5000.Name = "btn5000"
        Me.btn5000.Size = New System.Drawing.Size(576, 83)
        Me.btn5000.TabIndex = 15
        Me.btn5000.Text = "Gs. 5.000"
        Me.btn5000.UseVisualStyleBackColor = True
        '
        'btn50000
        '
        Me.btn50000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn50000.Location = New System.Drawing.Point(30, 399)
        Me.btn50000.Name = "btn50000"
        Me.btn50000.Size = New System.Drawing.Size(576, 83)
        Me.btn50000.TabIndex = 14
        Me.btn50000.Text = "Gs. 50.000"
        Me.btn50000.UseVisualStyleBackColor = True
        '
        'btn100000
        '
        Me.btn100000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn100000.Location = New System.Drawing.Point(624, 399)
        Me.btn100000.Name = "btn100000"
        Me.btn100000.Size = New System.Drawing.Size(576, 83)
        Me.btn100000.TabIndex = 13
        Me.btn100000.Text = "Gs. 100.000"
        Me.btn100000.UseVisualStyleBackColor = True
        '
        'btn500000
        '
        Me.btn500000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn500000.Location = New System.Drawing.Point(30, 488)
        Me.btn500000.Name = "btn500000"
        Me.btn500000.Size = New System.Drawing.Size(576, 83)
        Me.btn500000.TabIndex = 12
        Me.btn500000.Text = "Gs. 500.000"
        Me.btn500000.UseVisualStyleBackColor = True
        '
        'btn1000000
        '
        Me.btn1000000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1000000.Location = New System.Drawing.Point(624, 488)
        Me.btn1000000.Name = "btn1000000"
        Me.btn1000000.Size = New System.Drawing.Size(576, 83)
        Me.btn1000000.TabIndex = 11
        Me.btn1000000.Text = "Gs. 1.000.000"
        Me.btn1000000.UseVisualStyleBackColor = True
        '
        'btn20000
        '
        Me.btn20000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn20000.Location = New System.Drawing.Point(624, 310)
        Me.btn20000.Name = "btn20000"
        Me.btn20000.Size = New System.Drawing.Size(576, 83)
        Me.btn20000.TabIndex = 10
        Me.btn20000.Text = "Gs. 20.000"
        Me.btn20000.UseVisualStyleBackColor = True
        '
        'btn10000
        '
        Me.btn10000.Font = New System.Drawing.Font("Arial Narrow", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn10000.Location = New System.Drawing.Point(30, 310)
        Me.btn10000.Name = "btn10000"
        Me.btn10000.Size = New System.Drawing.Size(576, 83)
        Me.btn10000.TabIndex = 9
        Me.btn10000.Text = "Gs. 10.000"
        Me.btn10000.UseVisualStyleBackColor = True
        '
        'lblUltimaVenta
        '
        Me.lblUltimaVenta.AutoSize = True
        Me.lblUltimaVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaVenta.ForeColor = System.Drawing.Color.Red
        Me.lblUltimaVenta.Location = New System.Drawing.Point(25, 23)
        Me.lblUltimaVenta.Name = "lblUltimaVenta"
        Me.lblUltimaVenta.Size = New System.Drawing.Size(33, 20)
        Me.lblUltimaVenta.TabIndex = 24
        Me.lblUltimaVenta.Text = "XX"
        '
        'frmCanje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1282, 795)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlMenu)
        Me.Name = "frmCanje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCanje"
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents pnlMenu As Panel
    Private WithEvents btnLimpiar As Button
    Private WithEvents btn2000 As Button
    Private WithEvents btnSalir As Button
    Private WithEvents btn5000 As Button
    Private WithEvents btn50000 As Button
    Private WithEvents btn100000 As Button
    Private WithEvents btn500000 As Button
    Private WithEvents btn1000000 As Button
    Private WithEvents btn20000 As Button
    Private WithEvents btn10000 As Button
    Private WithEvents btnGuardar As Button
    Friend WithEvents txtPantalla As TextBox
    Friend WithEvents optTarjeta As RadioButton
    Friend WithEvents optEfectivo As RadioButton
    Friend WithEvents lblUltimaVenta As Label
End Class
