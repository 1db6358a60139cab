<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeclado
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
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.cmdLimpiar = New System.Windows.Forms.Button()
        Me.cmd000 = New System.Windows.Forms.Button()
        Me.lblPantalla = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.lblTexto = New System.Windows.Forms.Label()
        Me.cmdBorrar = New System.Windows.Forms.Button()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.cmdLimpiar)
        Me.panel1.Controls.Add(Me.cmd000)
        Me.panel1.Controls.Add(Me.lblPantalla)
        Me.panel1.Controls.Add(Me.cmdCancel)
        Me.panel1.Controls.Add(Me.cmdOk)
        Me.panel1.Controls.Add(Me.cmd0)
        Me.panel1.Controls.Add(Me.cmd9)
        Me.panel1.Controls.Add(Me.cmd8)
        Me.panel1.Controls.Add(Me.cmd7)
        Me.panel1.Controls.Add(Me.cmd6)
        Me.panel1.Controls.Add(Me.cmd5)
        Me.panel1.Controls.Add(Me.cmd4)
        Me.panel1.Controls.Add(Me.cmd3)
        Me.panel1.Controls.Add(Me.cmd2)
        Me.panel1.Controls.Add(Me.cmd1)
        Me.panel1.Location = New System.Drawing.Point(12, 76)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(331, 392)
        Me.panel1.TabIndex = 1
        '
        'cmdLimpiar
        '
        Me.cmdLimpiar.Location = New System.Drawing.Point(256, 213)
        Me.cmdLimpiar.Name = "cmdLimpiar"
        Me.cmdLimpiar.Size = New System.Drawing.Size(61, 112)
        Me.cmdLimpiar.TabIndex = 15
        Me.cmdLimpiar.Text = "Borrar Todo"
        Me.cmdLimpiar.UseVisualStyleBackColor = True
        '
        'cmd000
        '
        Me.cmd000.Location = New System.Drawing.Point(94, 272)
        Me.cmd000.Name = "cmd000"
        Me.cmd000.Size = New System.Drawing.Size(156, 53)
        Me.cmd000.TabIndex = 13
        Me.cmd000.Text = "000"
        Me.cmd000.UseVisualStyleBackColor = True
        '
        'lblPantalla
        '
        Me.lblPantalla.BackColor = System.Drawing.Color.White
        Me.lblPantalla.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPantalla.Location = New System.Drawing.Point(13, 12)
        Me.lblPantalla.Name = "lblPantalla"
        Me.lblPantalla.Size = New System.Drawing.Size(304, 60)
        Me.lblPantalla.TabIndex = 12
        Me.lblPantalla.Text = "0"
        Me.lblPantalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(13, 331)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 53)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "Salir"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(94, 331)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(223, 53)
        Me.cmdOk.TabIndex = 10
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmd0
        '
        Me.cmd0.Location = New System.Drawing.Point(13, 272)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(75, 53)
        Me.cmd0.TabIndex = 9
        Me.cmd0.Text = "0"
        Me.cmd0.UseVisualStyleBackColor = True
        '
        'cmd9
        '
        Me.cmd9.Location = New System.Drawing.Point(175, 213)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(75, 53)
        Me.cmd9.TabIndex = 8
        Me.cmd9.Text = "9"
        Me.cmd9.UseVisualStyleBackColor = True
        '
        'cmd8
        '
        Me.cmd8.Location = New System.Drawing.Point(94, 213)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(75, 53)
        Me.cmd8.TabIndex = 7
        Me.cmd8.Text = "8"
        Me.cmd8.UseVisualStyleBackColor = True
        '
        'cmd7
        '
        Me.cmd7.Location = New System.Drawing.Point(13, 213)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(75, 53)
        Me.cmd7.TabIndex = 6
        Me.cmd7.Text = "7"
        Me.cmd7.UseVisualStyleBackColor = True
        '
        'cmd6
        '
        Me.cmd6.Location = New System.Drawing.Point(175, 154)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(75, 53)
        Me.cmd6.TabIndex = 5
        Me.cmd6.Text = "6"
        Me.cmd6.UseVisualStyleBackColor = True
        '
        'cmd5
        '
        Me.cmd5.Location = New System.Drawing.Point(94, 154)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(75, 53)
        Me.cmd5.TabIndex = 4
        Me.cmd5.Text = "5"
        Me.cmd5.UseVisualStyleBackColor = True
        '
        'cmd4
        '
        Me.cmd4.Location = New System.Drawing.Point(13, 154)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(75, 53)
        Me.cmd4.TabIndex = 3
        Me.cmd4.Text = "4"
        Me.cmd4.UseVisualStyleBackColor = True
        '
        'cmd3
        '
        Me.cmd3.Location = New System.Drawing.Point(175, 95)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(75, 53)
        Me.cmd3.TabIndex = 3
        Me.cmd3.Text = "3"
        Me.cmd3.UseVisualStyleBackColor = True
        '
        'cmd2
        '
        Me.cmd2.Location = New System.Drawing.Point(94, 95)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(75, 53)
        Me.cmd2.TabIndex = 2
        Me.cmd2.Text = "2"
        Me.cmd2.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        Me.cmd1.Location = New System.Drawing.Point(13, 95)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(75, 53)
        Me.cmd1.TabIndex = 0
        Me.cmd1.Text = "1"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'lblTexto
        '
        Me.lblTexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto.ForeColor = System.Drawing.Color.Red
        Me.lblTexto.Location = New System.Drawing.Point(13, 1)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(341, 72)
        Me.lblTexto.TabIndex = 2
        '
        'cmdBorrar
        '
        Me.cmdBorrar.Location = New System.Drawing.Point(268, 171)
        Me.cmdBorrar.Name = "cmdBorrar"
        Me.cmdBorrar.Size = New System.Drawing.Size(61, 112)
        Me.cmdBorrar.TabIndex = 14
        Me.cmdBorrar.Text = "Borrar"
        Me.cmdBorrar.UseVisualStyleBackColor = True
        '
        'frmTeclado
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(355, 478)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdBorrar)
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmTeclado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmTeclado"
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents panel1 As Panel
    Private WithEvents cmd000 As Button
    Private WithEvents cmdCancel As Button
    Private WithEvents cmdOk As Button
    Private WithEvents cmd0 As Button
    Private WithEvents cmd9 As Button
    Private WithEvents cmd8 As Button
    Private WithEvents cmd7 As Button
    Private WithEvents cmd6 As Button
    Private WithEvents cmd5 As Button
    Private WithEvents cmd4 As Button
    Private WithEvents cmd3 As Button
    Private WithEvents cmd2 As Button
    Private WithEvents cmd1 As Button
    Private WithEvents cmdLimpiar As Button
    Private WithEvents cmdBorrar As Button
    Public WithEvents lblPantalla As Label
    Public WithEvents lblTexto As Label
End Class
