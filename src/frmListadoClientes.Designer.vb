<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmListadoClientes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoClientes))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.frListaCorreos = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSeleccionados = New System.Windows.Forms.TextBox()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdMostrarTodos = New System.Windows.Forms.Button()
        Me.cmdEnviarEmail = New System.Windows.Forms.Button()
        Me.cmdMostrarSeleccionados = New System.Windows.Forms.Button()
        Me.cmdSoloValidos = New System.Windows.Forms.Button()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.txtEmailsSeleccionados = New System.Windows.Forms.TextBox()
        Me.chkMarcarTodos = New System.Windows.Forms.CheckBox()
        Me.cmdCopiarEmails = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grid_Clientes = New System.Windows.Forms.DataGridView()
        Me.CodigoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Apellidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Visitas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Enviar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.fr_cabecera.SuspendLayout()
        Me.frListaCorreos.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frHijo.SuspendLayout()
        CType(Me.grid_Clientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.frListaCorreos)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(821, 591)
        Me.fr_cabecera.TabIndex = 0
        '
        'frListaCorreos
        '
        Me.frListaCorreos.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.frListaCorreos.Controls.Add(Me.Panel1)
        Me.frListaCorreos.Controls.Add(Me.Button1)
        Me.frListaCorreos.Controls.Add(Me.Label4)
        Me.frListaCorreos.Controls.Add(Me.Label3)
        Me.frListaCorreos.Controls.Add(Me.txtSeleccionados)
        Me.frListaCorreos.Location = New System.Drawing.Point(416, 206)
        Me.frListaCorreos.Name = "frListaCorreos"
        Me.frListaCorreos.Size = New System.Drawing.Size(400, 192)
        Me.frListaCorreos.TabIndex = 45
        Me.frListaCorreos.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Location = New System.Drawing.Point(12, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 1)
        Me.Panel1.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(312, 151)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 33)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Cerrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Copiamos y pegamos"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(9, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(380, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Lista de correos"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSeleccionados
        '
        Me.txtSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSeleccionados.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeleccionados.Location = New System.Drawing.Point(12, 23)
        Me.txtSeleccionados.Multiline = True
        Me.txtSeleccionados.Name = "txtSeleccionados"
        Me.txtSeleccionados.Size = New System.Drawing.Size(376, 121)
        Me.txtSeleccionados.TabIndex = 0
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ImagenTitulo.Location = New System.Drawing.Point(8, 557)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(40, 35)
        Me.ImagenTitulo.TabIndex = 44
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.BotonAyuda1)
        Me.fr_botones.Controls.Add(Me.cmdMostrarTodos)
        Me.fr_botones.Controls.Add(Me.cmdEnviarEmail)
        Me.fr_botones.Controls.Add(Me.cmdMostrarSeleccionados)
        Me.fr_botones.Controls.Add(Me.cmdSoloValidos)
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(0, 549)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(821, 43)
        Me.fr_botones.TabIndex = 43
        '
        'cmdMostrarTodos
        '
        Me.cmdMostrarTodos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdMostrarTodos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdMostrarTodos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMostrarTodos.Image = CType(resources.GetObject("cmdMostrarTodos.Image"), System.Drawing.Image)
        Me.cmdMostrarTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMostrarTodos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdMostrarTodos.Location = New System.Drawing.Point(114, 5)
        Me.cmdMostrarTodos.Name = "cmdMostrarTodos"
        Me.cmdMostrarTodos.Size = New System.Drawing.Size(163, 34)
        Me.cmdMostrarTodos.TabIndex = 6
        Me.cmdMostrarTodos.Text = "Todos"
        Me.cmdMostrarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMostrarTodos.UseVisualStyleBackColor = False
        Me.cmdMostrarTodos.Visible = False
        '
        'cmdEnviarEmail
        '
        Me.cmdEnviarEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdEnviarEmail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdEnviarEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviarEmail.Image = CType(resources.GetObject("cmdEnviarEmail.Image"), System.Drawing.Image)
        Me.cmdEnviarEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEnviarEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEnviarEmail.Location = New System.Drawing.Point(396, 5)
        Me.cmdEnviarEmail.Name = "cmdEnviarEmail"
        Me.cmdEnviarEmail.Size = New System.Drawing.Size(163, 33)
        Me.cmdEnviarEmail.TabIndex = 5
        Me.cmdEnviarEmail.Text = "Enviar email"
        Me.cmdEnviarEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEnviarEmail.UseVisualStyleBackColor = False
        Me.cmdEnviarEmail.Visible = False
        '
        'cmdMostrarSeleccionados
        '
        Me.cmdMostrarSeleccionados.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdMostrarSeleccionados.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdMostrarSeleccionados.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMostrarSeleccionados.Image = CType(resources.GetObject("cmdMostrarSeleccionados.Image"), System.Drawing.Image)
        Me.cmdMostrarSeleccionados.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMostrarSeleccionados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdMostrarSeleccionados.Location = New System.Drawing.Point(280, 5)
        Me.cmdMostrarSeleccionados.Name = "cmdMostrarSeleccionados"
        Me.cmdMostrarSeleccionados.Size = New System.Drawing.Size(110, 34)
        Me.cmdMostrarSeleccionados.TabIndex = 7
        Me.cmdMostrarSeleccionados.Text = "Selecc"
        Me.cmdMostrarSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMostrarSeleccionados.UseVisualStyleBackColor = False
        Me.cmdMostrarSeleccionados.Visible = False
        '
        'cmdSoloValidos
        '
        Me.cmdSoloValidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdSoloValidos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSoloValidos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSoloValidos.Image = CType(resources.GetObject("cmdSoloValidos.Image"), System.Drawing.Image)
        Me.cmdSoloValidos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSoloValidos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSoloValidos.Location = New System.Drawing.Point(5, 5)
        Me.cmdSoloValidos.Name = "cmdSoloValidos"
        Me.cmdSoloValidos.Size = New System.Drawing.Size(106, 34)
        Me.cmdSoloValidos.TabIndex = 8
        Me.cmdSoloValidos.Text = "Validos"
        Me.cmdSoloValidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSoloValidos.UseVisualStyleBackColor = False
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Ayuda.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Ayuda.Image = CType(resources.GetObject("cmd_Ayuda.Image"), System.Drawing.Image)
        Me.cmd_Ayuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Ayuda.Location = New System.Drawing.Point(11, 3)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(36, 38)
        Me.cmd_Ayuda.TabIndex = 1
        Me.cmd_Ayuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        Me.cmd_Ayuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Salir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(687, 3)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(125, 33)
        Me.cmd_Salir.TabIndex = 2
        Me.cmd_Salir.Text = "Volver"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(743, 1)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(69, 48)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 4
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(49, 559)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(163, 31)
        Me.lblTitulo.TabIndex = 3
        Me.lblTitulo.Text = "Ayuda Listados"
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.frHijo.Controls.Add(Me.txtEmailsSeleccionados)
        Me.frHijo.Controls.Add(Me.chkMarcarTodos)
        Me.frHijo.Controls.Add(Me.cmdCopiarEmails)
        Me.frHijo.Controls.Add(Me.Label2)
        Me.frHijo.Controls.Add(Me.txtCantidad)
        Me.frHijo.Controls.Add(Me.Label1)
        Me.frHijo.Controls.Add(Me.grid_Clientes)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH1)
        Me.frHijo.Location = New System.Drawing.Point(0, 49)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(822, 492)
        Me.frHijo.TabIndex = 0
        '
        'txtEmailsSeleccionados
        '
        Me.txtEmailsSeleccionados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailsSeleccionados.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailsSeleccionados.Location = New System.Drawing.Point(597, 17)
        Me.txtEmailsSeleccionados.Name = "txtEmailsSeleccionados"
        Me.txtEmailsSeleccionados.ReadOnly = True
        Me.txtEmailsSeleccionados.Size = New System.Drawing.Size(205, 20)
        Me.txtEmailsSeleccionados.TabIndex = 47
        Me.txtEmailsSeleccionados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMarcarTodos
        '
        Me.chkMarcarTodos.AutoSize = True
        Me.chkMarcarTodos.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMarcarTodos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarcarTodos.Location = New System.Drawing.Point(768, 19)
        Me.chkMarcarTodos.Name = "chkMarcarTodos"
        Me.chkMarcarTodos.Size = New System.Drawing.Size(15, 14)
        Me.chkMarcarTodos.TabIndex = 9
        Me.chkMarcarTodos.Text = " "
        Me.chkMarcarTodos.UseVisualStyleBackColor = True
        '
        'cmdCopiarEmails
        '
        Me.cmdCopiarEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdCopiarEmails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCopiarEmails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCopiarEmails.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCopiarEmails.Location = New System.Drawing.Point(15, 11)
        Me.cmdCopiarEmails.Name = "cmdCopiarEmails"
        Me.cmdCopiarEmails.Size = New System.Drawing.Size(65, 26)
        Me.cmdCopiarEmails.TabIndex = 46
        Me.cmdCopiarEmails.Text = "copiar"
        Me.cmdCopiarEmails.UseVisualStyleBackColor = False
        Me.cmdCopiarEmails.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(487, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Emails seleccionados:"
        '
        'txtCantidad
        '
        Me.txtCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCantidad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Location = New System.Drawing.Point(352, 17)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.ReadOnly = True
        Me.txtCantidad.Size = New System.Drawing.Size(129, 20)
        Me.txtCantidad.TabIndex = 5
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(296, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Cantidad"
        '
        'grid_Clientes
        '
        Me.grid_Clientes.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.grid_Clientes.AllowUserToAddRows = False
        Me.grid_Clientes.AllowUserToDeleteRows = False
        Me.grid_Clientes.AllowUserToResizeColumns = False
        Me.grid_Clientes.AllowUserToResizeRows = False
        Me.grid_Clientes.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_Clientes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grid_Clientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grid_Clientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodigoCliente, Me.Nombre, Me.Apellidos, Me.Email, Me.Importe, Me.Visitas, Me.Enviar})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_Clientes.DefaultCellStyle = DataGridViewCellStyle1
        Me.grid_Clientes.GridColor = System.Drawing.Color.WhiteSmoke
        Me.grid_Clientes.Location = New System.Drawing.Point(8, 51)
        Me.grid_Clientes.Name = "grid_Clientes"
        Me.grid_Clientes.RowHeadersVisible = False
        Me.grid_Clientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grid_Clientes.Size = New System.Drawing.Size(808, 431)
        Me.grid_Clientes.TabIndex = 3
        '
        'CodigoCliente
        '
        Me.CodigoCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CodigoCliente.DataPropertyName = "CodigoCliente"
        Me.CodigoCliente.FillWeight = 5.0!
        Me.CodigoCliente.HeaderText = "#"
        Me.CodigoCliente.Name = "CodigoCliente"
        Me.CodigoCliente.ReadOnly = True
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Nombre.DataPropertyName = "Nombre"
        Me.Nombre.FillWeight = 5.0!
        Me.Nombre.HeaderText = "Nombre"
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        '
        'Apellidos
        '
        Me.Apellidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Apellidos.DataPropertyName = "Apellidos"
        Me.Apellidos.FillWeight = 5.0!
        Me.Apellidos.HeaderText = "Apellidos"
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.ReadOnly = True
        '
        'Email
        '
        Me.Email.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Email.DataPropertyName = "Email"
        Me.Email.FillWeight = 5.0!
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        '
        'Importe
        '
        Me.Importe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Importe.DataPropertyName = "Importe"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle7
        Me.Importe.FillWeight = 5.0!
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'Visitas
        '
        Me.Visitas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Visitas.DataPropertyName = "Visitas"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Visitas.DefaultCellStyle = DataGridViewCellStyle4
        Me.Visitas.FillWeight = 5.0!
        Me.Visitas.HeaderText = "Visitas"
        Me.Visitas.Name = "Visitas"
        Me.Visitas.ReadOnly = True
        '
        'Enviar
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Enviar.DefaultCellStyle = DataGridViewCellStyle5
        Me.Enviar.HeaderText = "Enviar"
        Me.Enviar.Name = "Enviar"
        Me.Enviar.ReadOnly = True
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(11, 39)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(796, 2)
        Me.fr_SeparacionH1.TabIndex = 39
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(622, 3)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(5, 4)
        Me.BotonAyuda1.TabIndex = 9
        Me.BotonAyuda1.WebAyuda = "Emails_Listados.aspx"
        '
        'frmListadoClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 591)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(830, 621)
        Me.Name = "frmListadoClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado Emails"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.frListaCorreos.ResumeLayout(False)
        Me.frListaCorreos.PerformLayout()
        Me.fr_botones.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        CType(Me.grid_Clientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents ImagenTitulo As Button
    Friend WithEvents fr_botones As Panel
    Friend WithEvents cmd_Ayuda As Button
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents lblTitulo As Label
    Friend WithEvents frHijo As Panel
    Friend WithEvents grid_Clientes As DataGridView
    Friend WithEvents fr_SeparacionH1 As Panel
    Friend WithEvents txtCantidad As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdSoloValidos As Button
    Friend WithEvents txtEmailsSeleccionados As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmdEnviarEmail As Button
    Friend WithEvents cmdMostrarSeleccionados As Button
    Friend WithEvents frListaCorreos As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSeleccionados As TextBox
    Friend WithEvents cmdCopiarEmails As Button
    Friend WithEvents cmdMostrarTodos As Button
    Friend WithEvents chkMarcarTodos As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CodigoCliente As DataGridViewTextBoxColumn
    Friend WithEvents Nombre As DataGridViewTextBoxColumn
    Friend WithEvents Apellidos As DataGridViewTextBoxColumn
    Friend WithEvents Email As DataGridViewTextBoxColumn
    Friend WithEvents Importe As DataGridViewTextBoxColumn
    Friend WithEvents Visitas As DataGridViewTextBoxColumn
    Friend WithEvents Enviar As DataGridViewTextBoxColumn
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
End Class
