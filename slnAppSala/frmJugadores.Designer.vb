<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJugadores
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlJugador1 = New System.Windows.Forms.Panel()
        Me.btnJug1 = New System.Windows.Forms.Button()
        Me.btnVenta1 = New System.Windows.Forms.Button()
        Me.lblJugador1 = New System.Windows.Forms.Label()
        Me.btnAgregar1 = New System.Windows.Forms.Button()
        Me.btnAccion1 = New System.Windows.Forms.Button()
        Me.lblDoc1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlJugador2 = New System.Windows.Forms.Panel()
        Me.btnJug2 = New System.Windows.Forms.Button()
        Me.btnVenta2 = New System.Windows.Forms.Button()
        Me.btnAgregar2 = New System.Windows.Forms.Button()
        Me.btnAccion2 = New System.Windows.Forms.Button()
        Me.lblDoc2 = New System.Windows.Forms.Label()
        Me.lblJugador2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlJugador3 = New System.Windows.Forms.Panel()
        Me.btnJug3 = New System.Windows.Forms.Button()
        Me.btnVenta3 = New System.Windows.Forms.Button()
        Me.btnAgregar3 = New System.Windows.Forms.Button()
        Me.btnAccion3 = New System.Windows.Forms.Button()
        Me.lblDoc3 = New System.Windows.Forms.Label()
        Me.lblJugador3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlJugador4 = New System.Windows.Forms.Panel()
        Me.btnJug4 = New System.Windows.Forms.Button()
        Me.btnVenta4 = New System.Windows.Forms.Button()
        Me.btnAgregar4 = New System.Windows.Forms.Button()
        Me.btnAccion4 = New System.Windows.Forms.Button()
        Me.lblDoc4 = New System.Windows.Forms.Label()
        Me.lblJugador4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlJugador5 = New System.Windows.Forms.Panel()
        Me.btnJug5 = New System.Windows.Forms.Button()
        Me.btnVenta5 = New System.Windows.Forms.Button()
        Me.btnAgregar5 = New System.Windows.Forms.Button()
        Me.btnAccion5 = New System.Windows.Forms.Button()
        Me.lblDoc5 = New System.Windows.Forms.Label()
        Me.lblJugador5 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pnlJugador6 = New System.Windows.Forms.Panel()
        Me.btnJug6 = New System.Windows.Forms.Button()
        Me.btnVenta6 = New System.Windows.Forms.Button()
        Me.btnAgregar6 = New System.Windows.Forms.Button()
        Me.btnAccion6 = New System.Windows.Forms.Button()
        Me.lblDoc6 = New System.Windows.Forms.Label()
        Me.lblJugador6 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlJugador7 = New System.Windows.Forms.Panel()
        Me.btnJug7 = New System.Windows.Forms.Button()
        Me.btnVenta7 = New System.Windows.Forms.Button()
        Me.btnAgregar7 = New System.Windows.Forms.Button()
        Me.btnAccion7 = New System.Windows.Forms.Button()
        Me.lblDoc7 = New System.Windows.Forms.Label()
        Me.lblJugador7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlJugador8 = New System.Windows.Forms.Panel()
        Me.btnJug8 = New System.Windows.Forms.Button()
        Me.btnVenta8 = New System.Windows.Forms.Button()
        Me.btnAgregar8 = New System.Windows.Forms.Button()
        Me.btnAccion8 = New System.Windows.Forms.Button()
        Me.lblDoc8 = New System.Windows.Forms.Label()
        Me.lblJugador8 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTurno = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPagador = New System.Windows.Forms.Label()
        Me.lblSupervisor = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblMesa = New System.Windows.Forms.Label()
        Me.lblJuego = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlJugador1.SuspendLayout()
        Me.pnlJugador2.SuspendLayout()
        Me.pnlJugador3.SuspendLayout()
        Me.pnlJugador4.SuspendLayout()
        Me.pnlJugador5.SuspendLayout()
        Me.pnlJugador6.SuspendLayout()
        Me.pnlJugador7.SuspendLayout()
        Me.pnlJugador8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel2
        '
        Me.panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.panel2.Location = New System.Drawing.Point(114, 127)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1110, 622)
        Me.panel2.TabIndex = 16
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador1)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador3)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador4)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador5)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador6)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador7)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlJugador8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1103, 608)
        Me.FlowLayoutPanel1.TabIndex = 18
        '
        'pnlJugador1
        '
        Me.pnlJugador1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador1.Controls.Add(Me.btnJug1)
        Me.pnlJugador1.Controls.Add(Me.btnVenta1)
        Me.pnlJugador1.Controls.Add(Me.lblJugador1)
        Me.pnlJugador1.Controls.Add(Me.btnAgregar1)
        Me.pnlJugador1.Controls.Add(Me.btnAccion1)
        Me.pnlJugador1.Controls.Add(Me.lblDoc1)
        Me.pnlJugador1.Controls.Add(Me.Label13)
        Me.pnlJugador1.Controls.Add(Me.Label14)
        Me.pnlJugador1.Location = New System.Drawing.Point(3, 3)
        Me.pnlJugador1.Name = "pnlJugador1"
        Me.pnlJugador1.Size = New System.Drawing.Size(360, 200)
        Me.pnlJugador1.TabIndex = 6
        '
        'btnJug1
        '
        Me.btnJug1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJug1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug1.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug1.Name = "btnJug1"
        Me.btnJug1.Size = New System.Drawing.Size(360, 200)
        Me.btnJug1.TabIndex = 10
        Me.btnJug1.Text = "AGREGAR JUGADOR"
        Me.btnJug1.UseVisualStyleBackColor = True
        '
        'btnVenta1
        '
        Me.btnVenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta1.Location = New System.Drawing.Point(233, 150)
        Me.btnVenta1.Name = "btnVenta1"
        Me.btnVenta1.Size = New System.Drawing.Size(107, 43)
        Me.btnVenta1.TabIndex = 11
        Me.btnVenta1.Text = "VENTA"
        Me.btnVenta1.UseVisualStyleBackColor = True
        '
        'lblJugador1
        '
        Me.lblJugador1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador1.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador1.Name = "lblJugador1"
        Me.lblJugador1.Size = New System.Drawing.Size(350, 55)
        Me.lblJugador1.TabIndex = 2
        Me.lblJugador1.Text = "Jugador"
        '
        'btnAgregar1
        '
        Me.btnAgregar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar1.Location = New System.Drawing.Point(120, 150)
        Me.btnAgregar1.Name = "btnAgregar1"
        Me.btnAgregar1.Size = New System.Drawing.Size(107, 43)
        Me.btnAgregar1.TabIndex = 5
        Me.btnAgregar1.Text = "PUNTOS"
        Me.btnAgregar1.UseVisualStyleBackColor = True
        '
        'btnAccion1
        '
        Me.btnAccion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion1.Location = New System.Drawing.Point(7, 150)
        Me.btnAccion1.Name = "btnAccion1"
        Me.btnAccion1.Size = New System.Drawing.Size(107, 43)
        Me.btnAccion1.TabIndex = 4
        Me.btnAccion1.Tag = "1"
        Me.btnAccion1.Text = "BORRAR"
        Me.btnAccion1.UseVisualStyleBackColor = True
        '
        'lblDoc1
        '
        Me.lblDoc1.AutoSize = True
        Me.lblDoc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc1.Location = New System.Drawing.Point(143, 109)
        Me.lblDoc1.Name = "lblDoc1"
        Me.lblDoc1.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc1.TabIndex = 3
        Me.lblDoc1.Text = "Documento :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label13.Location = New System.Drawing.Point(1, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 26)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Documento :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label14.Location = New System.Drawing.Point(3, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 26)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Jugador"
        '
        'pnlJugador2
        '
        Me.pnlJugador2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador2.Controls.Add(Me.btnJug2)
        Me.pnlJugador2.Controls.Add(Me.btnVenta2)
        Me.pnlJugador2.Controls.Add(Me.btnAgregar2)
        Me.pnlJugador2.Controls.Add(Me.btnAccion2)
        Me.pnlJugador2.Controls.Add(Me.lblDoc2)
        Me.pnlJugador2.Controls.Add(Me.lblJugador2)
        Me.pnlJugador2.Controls.Add(Me.Label2)
        Me.pnlJugador2.Controls.Add(Me.Label1)
        Me.pnlJugador2.Location = New System.Drawing.Point(369, 3)
        Me.pnlJugador2.Name = "pnlJugador2"
        Me.pnlJugador2.Size = New System.Drawing.Size(365, 200)
        Me.pnlJugador2.TabIndex = 0
        '
        'btnJug2
        '
        Me.btnJug2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug2.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug2.Name = "btnJug2"
        Me.btnJug2.Size = New System.Drawing.Size(365, 200)
        Me.btnJug2.TabIndex = 11
        Me.btnJug2.Text = "AGREGAR JUGADOR"
        Me.btnJug2.UseVisualStyleBackColor = True
        '
        'btnVenta2
        '
        Me.btnVenta2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta2.Location = New System.Drawing.Point(241, 150)
        Me.btnVenta2.Name = "btnVenta2"
        Me.btnVenta2.Size = New System.Drawing.Size(112, 43)
        Me.btnVenta2.TabIndex = 12
        Me.btnVenta2.Text = "VENTA"
        Me.btnVenta2.UseVisualStyleBackColor = True
        '
        'btnAgregar2
        '
        Me.btnAgregar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar2.Location = New System.Drawing.Point(121, 150)
        Me.btnAgregar2.Name = "btnAgregar2"
        Me.btnAgregar2.Size = New System.Drawing.Size(114, 43)
        Me.btnAgregar2.TabIndex = 5
        Me.btnAgregar2.Text = "PUNTOS"
        Me.btnAgregar2.UseVisualStyleBackColor = True
        '
        'btnAccion2
        '
        Me.btnAccion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion2.Location = New System.Drawing.Point(7, 150)
        Me.btnAccion2.Name = "btnAccion2"
        Me.btnAccion2.Size = New System.Drawing.Size(109, 43)
        Me.btnAccion2.TabIndex = 4
        Me.btnAccion2.Tag = "2"
        Me.btnAccion2.Text = "BORRAR"
        Me.btnAccion2.UseVisualStyleBackColor = True
        '
        'lblDoc2
        '
        Me.lblDoc2.AutoSize = True
        Me.lblDoc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc2.Location = New System.Drawing.Point(135, 97)
        Me.lblDoc2.Name = "lblDoc2"
        Me.lblDoc2.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc2.TabIndex = 3
        Me.lblDoc2.Text = "Documento :"
        '
        'lblJugador2
        '
        Me.lblJugador2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador2.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador2.Name = "lblJugador2"
        Me.lblJugador2.Size = New System.Drawing.Size(355, 55)
        Me.lblJugador2.TabIndex = 2
        Me.lblJugador2.Text = "Jugador"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label2.Location = New System.Drawing.Point(2, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Documento :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Jugador"
        '
        'pnlJugador3
        '
        Me.pnlJugador3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador3.Controls.Add(Me.btnJug3)
        Me.pnlJugador3.Controls.Add(Me.btnVenta3)
        Me.pnlJugador3.Controls.Add(Me.btnAgregar3)
        Me.pnlJugador3.Controls.Add(Me.btnAccion3)
        Me.pnlJugador3.Controls.Add(Me.lblDoc3)
        Me.pnlJugador3.Controls.Add(Me.lblJugador3)
        Me.pnlJugador3.Controls.Add(Me.Label5)
        Me.pnlJugador3.Controls.Add(Me.Label6)
        Me.pnlJugador3.Location = New System.Drawing.Point(740, 3)
        Me.pnlJugador3.Name = "pnlJugador3"
        Me.pnlJugador3.Size = New System.Drawing.Size(360, 200)
        Me.pnlJugador3.TabIndex = 1
        '
        'btnJug3
        '
        Me.btnJug3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJug3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug3.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug3.Name = "btnJug3"
        Me.btnJug3.Size = New System.Drawing.Size(360, 200)
        Me.btnJug3.TabIndex = 17
        Me.btnJug3.Text = "AGREGAR JUGADOR"
        Me.btnJug3.UseVisualStyleBackColor = True
        '
        'btnVenta3
        '
        Me.btnVenta3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta3.Location = New System.Drawing.Point(229, 150)
        Me.btnVenta3.Name = "btnVenta3"
        Me.btnVenta3.Size = New System.Drawing.Size(112, 43)
        Me.btnVenta3.TabIndex = 18
        Me.btnVenta3.Text = "VENTA"
        Me.btnVenta3.UseVisualStyleBackColor = True
        '
        'btnAgregar3
        '
        Me.btnAgregar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar3.Location = New System.Drawing.Point(116, 150)
        Me.btnAgregar3.Name = "btnAgregar3"
        Me.btnAgregar3.Size = New System.Drawing.Size(107, 43)
        Me.btnAgregar3.TabIndex = 5
        Me.btnAgregar3.Text = "PUNTOS"
        Me.btnAgregar3.UseVisualStyleBackColor = True
        '
        'btnAccion3
        '
        Me.btnAccion3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion3.Location = New System.Drawing.Point(9, 150)
        Me.btnAccion3.Name = "btnAccion3"
        Me.btnAccion3.Size = New System.Drawing.Size(101, 43)
        Me.btnAccion3.TabIndex = 4
        Me.btnAccion3.Tag = "3"
        Me.btnAccion3.Text = "BORRAR"
        Me.btnAccion3.UseVisualStyleBackColor = True
        '
        'lblDoc3
        '
        Me.lblDoc3.AutoSize = True
        Me.lblDoc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc3.ForeColor = System.Drawing.Color.Maroon
        Me.lblDoc3.Location = New System.Drawing.Point(144, 97)
        Me.lblDoc3.Name = "lblDoc3"
        Me.lblDoc3.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc3.TabIndex = 3
        Me.lblDoc3.Text = "Documento :"
        '
        'lblJugador3
        '
        Me.lblJugador3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador3.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador3.Name = "lblJugador3"
        Me.lblJugador3.Size = New System.Drawing.Size(350, 58)
        Me.lblJugador3.TabIndex = 2
        Me.lblJugador3.Text = "Jugador"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label5.Location = New System.Drawing.Point(2, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 26)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Documento :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 26)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Jugador"
        '
        'pnlJugador4
        '
        Me.pnlJugador4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador4.Controls.Add(Me.btnJug4)
        Me.pnlJugador4.Controls.Add(Me.btnVenta4)
        Me.pnlJugador4.Controls.Add(Me.btnAgregar4)
        Me.pnlJugador4.Controls.Add(Me.btnAccion4)
        Me.pnlJugador4.Controls.Add(Me.lblDoc4)
        Me.pnlJugador4.Controls.Add(Me.lblJugador4)
        Me.pnlJugador4.Controls.Add(Me.Label9)
        Me.pnlJugador4.Controls.Add(Me.Label10)
        Me.pnlJugador4.Location = New System.Drawing.Point(3, 209)
        Me.pnlJugador4.Name = "pnlJugador4"
        Me.pnlJugador4.Size = New System.Drawing.Size(360, 200)
        Me.pnlJugador4.TabIndex = 6
        '
        'btnJug4
        '
        Me.btnJug4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug4.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug4.Name = "btnJug4"
        Me.btnJug4.Size = New System.Drawing.Size(360, 200)
        Me.btnJug4.TabIndex = 18
        Me.btnJug4.Text = "AGREGAR JUGADOR"
        Me.btnJug4.UseVisualStyleBackColor = True
        '
        'btnVenta4
        '
        Me.btnVenta4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta4.Location = New System.Drawing.Point(242, 150)
        Me.btnVenta4.Name = "btnVenta4"
        Me.btnVenta4.Size = New System.Drawing.Size(98, 43)
        Me.btnVenta4.TabIndex = 19
        Me.btnVenta4.Text = "VENTA"
        Me.btnVenta4.UseVisualStyleBackColor = True
        '
        'btnAgregar4
        '
        Me.btnAgregar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar4.Location = New System.Drawing.Point(120, 150)
        Me.btnAgregar4.Name = "btnAgregar4"
        Me.btnAgregar4.Size = New System.Drawing.Size(107, 43)
        Me.btnAgregar4.TabIndex = 5
        Me.btnAgregar4.Text = "PUNTOS"
        Me.btnAgregar4.UseVisualStyleBackColor = True
        '
        'btnAccion4
        '
        Me.btnAccion4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion4.Location = New System.Drawing.Point(3, 150)
        Me.btnAccion4.Name = "btnAccion4"
        Me.btnAccion4.Size = New System.Drawing.Size(111, 43)
        Me.btnAccion4.TabIndex = 4
        Me.btnAccion4.Tag = "4"
        Me.btnAccion4.Text = "BORRAR"
        Me.btnAccion4.UseVisualStyleBackColor = True
        '
        'lblDoc4
        '
        Me.lblDoc4.AutoSize = True
        Me.lblDoc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc4.Location = New System.Drawing.Point(143, 97)
        Me.lblDoc4.Name = "lblDoc4"
        Me.lblDoc4.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc4.TabIndex = 3
        Me.lblDoc4.Text = "Documento :"
        '
        'lblJugador4
        '
        Me.lblJugador4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador4.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador4.Name = "lblJugador4"
        Me.lblJugador4.Size = New System.Drawing.Size(350, 58)
        Me.lblJugador4.TabIndex = 2
        Me.lblJugador4.Text = "Jugador"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label9.Location = New System.Drawing.Point(2, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 26)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Documento :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label10.Location = New System.Drawing.Point(3, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Jugador"
        '
        'pnlJugador5
        '
        Me.pnlJugador5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador5.Controls.Add(Me.btnJug5)
        Me.pnlJugador5.Controls.Add(Me.btnVenta5)
        Me.pnlJugador5.Controls.Add(Me.btnAgregar5)
        Me.pnlJugador5.Controls.Add(Me.btnAccion5)
        Me.pnlJugador5.Controls.Add(Me.lblDoc5)
        Me.pnlJugador5.Controls.Add(Me.lblJugador5)
        Me.pnlJugador5.Controls.Add(Me.Label25)
        Me.pnlJugador5.Controls.Add(Me.Label26)
        Me.pnlJugador5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlJugador5.Location = New System.Drawing.Point(369, 209)
        Me.pnlJugador5.Name = "pnlJugador5"
        Me.pnlJugador5.Size = New System.Drawing.Size(365, 200)
        Me.pnlJugador5.TabIndex = 9
        '
        'btnJug5
        '
        Me.btnJug5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug5.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug5.Name = "btnJug5"
        Me.btnJug5.Size = New System.Drawing.Size(365, 200)
        Me.btnJug5.TabIndex = 19
        Me.btnJug5.Text = "AGREGAR JUGADOR"
        Me.btnJug5.UseVisualStyleBackColor = True
        '
        'btnVenta5
        '
        Me.btnVenta5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta5.Location = New System.Drawing.Point(241, 150)
        Me.btnVenta5.Name = "btnVenta5"
        Me.btnVenta5.Size = New System.Drawing.Size(112, 43)
        Me.btnVenta5.TabIndex = 20
        Me.btnVenta5.Text = "VENTA"
        Me.btnVenta5.UseVisualStyleBackColor = True
        '
        'btnAgregar5
        '
        Me.btnAgregar5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar5.Location = New System.Drawing.Point(121, 150)
        Me.btnAgregar5.Name = "btnAgregar5"
        Me.btnAgregar5.Size = New System.Drawing.Size(105, 43)
        Me.btnAgregar5.TabIndex = 5
        Me.btnAgregar5.Text = "PUNTOS"
        Me.btnAgregar5.UseVisualStyleBackColor = True
        '
        'btnAccion5
        '
        Me.btnAccion5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion5.Location = New System.Drawing.Point(8, 150)
        Me.btnAccion5.Name = "btnAccion5"
        Me.btnAccion5.Size = New System.Drawing.Size(95, 43)
        Me.btnAccion5.TabIndex = 4
        Me.btnAccion5.Tag = "5"
        Me.btnAccion5.Text = "BORRAR"
        Me.btnAccion5.UseVisualStyleBackColor = True
        '
        'lblDoc5
        '
        Me.lblDoc5.AutoSize = True
        Me.lblDoc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc5.Location = New System.Drawing.Point(157, 97)
        Me.lblDoc5.Name = "lblDoc5"
        Me.lblDoc5.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc5.TabIndex = 3
        Me.lblDoc5.Text = "Documento :"
        '
        'lblJugador5
        '
        Me.lblJugador5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador5.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador5.Name = "lblJugador5"
        Me.lblJugador5.Size = New System.Drawing.Size(355, 58)
        Me.lblJugador5.TabIndex = 2
        Me.lblJugador5.Text = "Jugador"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label25.Location = New System.Drawing.Point(2, 97)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(136, 26)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Documento :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label26.Location = New System.Drawing.Point(3, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 26)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Jugador"
        '
        'pnlJugador6
        '
        Me.pnlJugador6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador6.Controls.Add(Me.btnJug6)
        Me.pnlJugador6.Controls.Add(Me.btnVenta6)
        Me.pnlJugador6.Controls.Add(Me.btnAgregar6)
        Me.pnlJugador6.Controls.Add(Me.btnAccion6)
        Me.pnlJugador6.Controls.Add(Me.lblDoc6)
        Me.pnlJugador6.Controls.Add(Me.lblJugador6)
        Me.pnlJugador6.Controls.Add(Me.Label17)
        Me.pnlJugador6.Controls.Add(Me.Label18)
        Me.pnlJugador6.Location = New System.Drawing.Point(740, 209)
        Me.pnlJugador6.Name = "pnlJugador6"
        Me.pnlJugador6.Size = New System.Drawing.Size(360, 200)
        Me.pnlJugador6.TabIndex = 7
        '
        'btnJug6
        '
        Me.btnJug6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug6.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug6.Name = "btnJug6"
        Me.btnJug6.Size = New System.Drawing.Size(360, 200)
        Me.btnJug6.TabIndex = 20
        Me.btnJug6.Text = "AGREGAR JUGADOR"
        Me.btnJug6.UseVisualStyleBackColor = True
        '
        'btnVenta6
        '
        Me.btnVenta6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta6.Location = New System.Drawing.Point(245, 150)
        Me.btnVenta6.Name = "btnVenta6"
        Me.btnVenta6.Size = New System.Drawing.Size(108, 43)
        Me.btnVenta6.TabIndex = 21
        Me.btnVenta6.Text = "VENTA"
        Me.btnVenta6.UseVisualStyleBackColor = True
        '
        'btnAgregar6
        '
        Me.btnAgregar6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar6.Location = New System.Drawing.Point(124, 150)
        Me.btnAgregar6.Name = "btnAgregar6"
        Me.btnAgregar6.Size = New System.Drawing.Size(115, 43)
        Me.btnAgregar6.TabIndex = 5
        Me.btnAgregar6.Text = "PUNTOS"
        Me.btnAgregar6.UseVisualStyleBackColor = True
        '
        'btnAccion6
        '
        Me.btnAccion6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion6.Location = New System.Drawing.Point(8, 150)
        Me.btnAccion6.Name = "btnAccion6"
        Me.btnAccion6.Size = New System.Drawing.Size(110, 43)
        Me.btnAccion6.TabIndex = 4
        Me.btnAccion6.Tag = "6"
        Me.btnAccion6.Text = "BORRAR"
        Me.btnAccion6.UseVisualStyleBackColor = True
        '
        'lblDoc6
        '
        Me.lblDoc6.AutoSize = True
        Me.lblDoc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc6.Location = New System.Drawing.Point(133, 97)
        Me.lblDoc6.Name = "lblDoc6"
        Me.lblDoc6.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc6.TabIndex = 3
        Me.lblDoc6.Text = "Documento :"
        '
        'lblJugador6
        '
        Me.lblJugador6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador6.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador6.Name = "lblJugador6"
        Me.lblJugador6.Size = New System.Drawing.Size(350, 58)
        Me.lblJugador6.TabIndex = 2
        Me.lblJugador6.Text = "Jugador"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 26)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Documento :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(3, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 26)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Jugador"
        '
        'pnlJugador7
        '
        Me.pnlJugador7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador7.Controls.Add(Me.btnJug7)
        Me.pnlJugador7.Controls.Add(Me.btnVenta7)
        Me.pnlJugador7.Controls.Add(Me.btnAgregar7)
        Me.pnlJugador7.Controls.Add(Me.btnAccion7)
        Me.pnlJugador7.Controls.Add(Me.lblDoc7)
        Me.pnlJugador7.Controls.Add(Me.lblJugador7)
        Me.pnlJugador7.Controls.Add(Me.Label11)
        Me.pnlJugador7.Controls.Add(Me.Label15)
        Me.pnlJugador7.Location = New System.Drawing.Point(3, 415)
        Me.pnlJugador7.Name = "pnlJugador7"
        Me.pnlJugador7.Size = New System.Drawing.Size(360, 200)
        Me.pnlJugador7.TabIndex = 9
        '
        'btnJug7
        '
        Me.btnJug7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug7.Location = New System.Drawing.Point(-3, -2)
        Me.btnJug7.Name = "btnJug7"
        Me.btnJug7.Size = New System.Drawing.Size(361, 200)
        Me.btnJug7.TabIndex = 21
        Me.btnJug7.Text = "AGREGAR JUGADOR"
        Me.btnJug7.UseVisualStyleBackColor = True
        '
        'btnVenta7
        '
        Me.btnVenta7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta7.Location = New System.Drawing.Point(242, 145)
        Me.btnVenta7.Name = "btnVenta7"
        Me.btnVenta7.Size = New System.Drawing.Size(111, 43)
        Me.btnVenta7.TabIndex = 22
        Me.btnVenta7.Text = "VENTA"
        Me.btnVenta7.UseVisualStyleBackColor = True
        '
        'btnAgregar7
        '
        Me.btnAgregar7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar7.Location = New System.Drawing.Point(120, 145)
        Me.btnAgregar7.Name = "btnAgregar7"
        Me.btnAgregar7.Size = New System.Drawing.Size(107, 43)
        Me.btnAgregar7.TabIndex = 5
        Me.btnAgregar7.Text = "PUNTOS"
        Me.btnAgregar7.UseVisualStyleBackColor = True
        '
        'btnAccion7
        '
        Me.btnAccion7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion7.Location = New System.Drawing.Point(2, 145)
        Me.btnAccion7.Name = "btnAccion7"
        Me.btnAccion7.Size = New System.Drawing.Size(112, 43)
        Me.btnAccion7.TabIndex = 4
        Me.btnAccion7.Tag = "7"
        Me.btnAccion7.Text = "BORRAR"
        Me.btnAccion7.UseVisualStyleBackColor = True
        '
        'lblDoc7
        '
        Me.lblDoc7.AutoSize = True
        Me.lblDoc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc7.Location = New System.Drawing.Point(144, 97)
        Me.lblDoc7.Name = "lblDoc7"
        Me.lblDoc7.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc7.TabIndex = 3
        Me.lblDoc7.Text = "Documento :"
        '
        'lblJugador7
        '
        Me.lblJugador7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador7.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador7.Name = "lblJugador7"
        Me.lblJugador7.Size = New System.Drawing.Size(350, 58)
        Me.lblJugador7.TabIndex = 2
        Me.lblJugador7.Text = "Jugador"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label11.Location = New System.Drawing.Point(2, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 26)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Documento :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label15.Location = New System.Drawing.Point(3, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 26)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Jugador"
        '
        'pnlJugador8
        '
        Me.pnlJugador8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlJugador8.Controls.Add(Me.btnJug8)
        Me.pnlJugador8.Controls.Add(Me.btnVenta8)
        Me.pnlJugador8.Controls.Add(Me.btnAgregar8)
        Me.pnlJugador8.Controls.Add(Me.btnAccion8)
        Me.pnlJugador8.Controls.Add(Me.lblDoc8)
        Me.pnlJugador8.Controls.Add(Me.lblJugador8)
        Me.pnlJugador8.Controls.Add(Me.Label21)
        Me.pnlJugador8.Controls.Add(Me.Label22)
        Me.pnlJugador8.Location = New System.Drawing.Point(369, 415)
        Me.pnlJugador8.Name = "pnlJugador8"
        Me.pnlJugador8.Size = New System.Drawing.Size(365, 200)
        Me.pnlJugador8.TabIndex = 8
        '
        'btnJug8
        '
        Me.btnJug8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnJug8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJug8.Location = New System.Drawing.Point(-2, -2)
        Me.btnJug8.Name = "btnJug8"
        Me.btnJug8.Size = New System.Drawing.Size(365, 200)
        Me.btnJug8.TabIndex = 22
        Me.btnJug8.Text = "AGREGAR JUGADOR"
        Me.btnJug8.UseVisualStyleBackColor = True
        '
        'btnVenta8
        '
        Me.btnVenta8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta8.Location = New System.Drawing.Point(257, 145)
        Me.btnVenta8.Name = "btnVenta8"
        Me.btnVenta8.Size = New System.Drawing.Size(96, 43)
        Me.btnVenta8.TabIndex = 23
        Me.btnVenta8.Text = "VENTA"
        Me.btnVenta8.UseVisualStyleBackColor = True
        '
        'btnAgregar8
        '
        Me.btnAgregar8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAgregar8.Location = New System.Drawing.Point(121, 145)
        Me.btnAgregar8.Name = "btnAgregar8"
        Me.btnAgregar8.Size = New System.Drawing.Size(130, 43)
        Me.btnAgregar8.TabIndex = 5
        Me.btnAgregar8.Text = "PUNTOS"
        Me.btnAgregar8.UseVisualStyleBackColor = True
        '
        'btnAccion8
        '
        Me.btnAccion8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccion8.Location = New System.Drawing.Point(6, 145)
        Me.btnAccion8.Name = "btnAccion8"
        Me.btnAccion8.Size = New System.Drawing.Size(110, 43)
        Me.btnAccion8.TabIndex = 4
        Me.btnAccion8.Tag = "8"
        Me.btnAccion8.Text = "BORRAR"
        Me.btnAccion8.UseVisualStyleBackColor = True
        '
        'lblDoc8
        '
        Me.lblDoc8.AutoSize = True
        Me.lblDoc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblDoc8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDoc8.Location = New System.Drawing.Point(144, 97)
        Me.lblDoc8.Name = "lblDoc8"
        Me.lblDoc8.Size = New System.Drawing.Size(136, 26)
        Me.lblDoc8.TabIndex = 3
        Me.lblDoc8.Text = "Documento :"
        '
        'lblJugador8
        '
        Me.lblJugador8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblJugador8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblJugador8.Location = New System.Drawing.Point(3, 39)
        Me.lblJugador8.Name = "lblJugador8"
        Me.lblJugador8.Size = New System.Drawing.Size(360, 58)
        Me.lblJugador8.TabIndex = 2
        Me.lblJugador8.Text = "Jugador"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label21.Location = New System.Drawing.Point(2, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 26)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Documento :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label22.Location = New System.Drawing.Point(3, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 26)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Jugador"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(740, 415)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(360, 190)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "SALIR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.lblTurno)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.lblPagador)
        Me.Panel1.Controls.Add(Me.lblSupervisor)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.lblMesa)
        Me.Panel1.Controls.Add(Me.lblJuego)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.pictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(115, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1102, 115)
        Me.Panel1.TabIndex = 18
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(788, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 25)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Turno : "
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
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(151, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(146, 25)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Supervisor : "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(151, 73)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(121, 25)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Pagador : "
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(488, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(134, 25)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Mesa Nro : "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(151, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 25)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Juego : "
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImage = My.Resources.Resources.LogoCasino
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(6, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(110, 95)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 7
        Me.pictureBox1.TabStop = False
        '
        'frmJugadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1519, 886)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panel2)
        Me.Name = "frmJugadores"
        Me.Text = "frmJugadores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlJugador1.ResumeLayout(False)
        Me.pnlJugador1.PerformLayout()
        Me.pnlJugador2.ResumeLayout(False)
        Me.pnlJugador2.PerformLayout()
        Me.pnlJugador3.ResumeLayout(False)
        Me.pnlJugador3.PerformLayout()
        Me.pnlJugador4.ResumeLayout(False)
        Me.pnlJugador4.PerformLayout()
        Me.pnlJugador5.ResumeLayout(False)
        Me.pnlJugador5.PerformLayout()
        Me.pnlJugador6.ResumeLayout(False)
        Me.pnlJugador6.PerformLayout()
        Me.pnlJugador7.ResumeLayout(False)
        Me.pnlJugador7.PerformLayout()
        Me.pnlJugador8.ResumeLayout(False)
        Me.pnlJugador8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents panel2 As Panel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents pnlJugador1 As Panel
    Friend WithEvents btnVenta1 As Button
    Friend WithEvents lblJugador1 As Label
    Friend WithEvents btnAgregar1 As Button
    Friend WithEvents btnAccion1 As Button
    Friend WithEvents lblDoc1 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents btnJug1 As Button
    Friend WithEvents pnlJugador2 As Panel
    Friend WithEvents btnJug2 As Button
    Friend WithEvents btnVenta2 As Button
    Friend WithEvents btnAgregar2 As Button
    Friend WithEvents btnAccion2 As Button
    Friend WithEvents lblDoc2 As Label
    Friend WithEvents lblJugador2 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlJugador3 As Panel
    Friend WithEvents btnJug3 As Button
    Friend WithEvents btnVenta3 As Button
    Friend WithEvents btnAgregar3 As Button
    Friend WithEvents btnAccion3 As Button
    Friend WithEvents lblDoc3 As Label
    Friend WithEvents lblJugador3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents pnlJugador4 As Panel
    Friend WithEvents btnJug4 As Button
    Friend WithEvents btnVenta4 As Button
    Friend WithEvents btnAgregar4 As Button
    Friend WithEvents btnAccion4 As Button
    Friend WithEvents lblDoc4 As Label
    Friend WithEvents lblJugador4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents pnlJugador5 As Panel
    Friend WithEvents btnJug5 As Button
    Friend WithEvents btnVenta5 As Button
    Friend WithEvents btnAgregar5 As Button
    Friend WithEvents btnAccion5 As Button
    Friend WithEvents lblDoc5 As Label
    Friend WithEvents lblJugador5 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents pnlJugador6 As Panel
    Friend WithEvents btnJug6 As Button
    Friend WithEvents btnVenta6 As Button
    Friend WithEvents btnAgregar6 As Button
    Friend WithEvents btnAccion6 As Button
    Friend WithEvents lblDoc6 As Label
    Friend WithEvents lblJugador6 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents pnlJugador7 As Panel
    Friend WithEvents btnJug7 As Button
    Friend WithEvents btnVenta7 As Button
    Friend WithEvents btnAgregar7 As Button
    Friend WithEvents btnAccion7 As Button
    Friend WithEvents lblDoc7 As Label
    Friend WithEvents lblJugador7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents pnlJugador8 As Panel
    Friend WithEvents btnJug8 As Button
    Friend WithEvents btnVenta8 As Button
    Friend WithEvents btnAgregar8 As Button
    Friend WithEvents btnAccion8 As Button
    Friend WithEvents lblDoc8 As Label
    Friend WithEvents lblJugador8 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Button2 As Button
    Private WithEvents Panel1 As Panel
    Private WithEvents lblTurno As Label
    Private WithEvents Label12 As Label
    Private WithEvents lblPagador As Label
    Private WithEvents lblSupervisor As Label
    Private WithEvents Label16 As Label
    Private WithEvents Label19 As Label
    Private WithEvents lblMesa As Label
    Private WithEvents lblJuego As Label
    Private WithEvents Label23 As Label
    Private WithEvents Label24 As Label
    Private WithEvents pictureBox1 As PictureBox
End Class
