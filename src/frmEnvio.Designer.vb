Partial Class frmEnvio
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnvio))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.frConfirmacionEnvio = New System.Windows.Forms.Panel()
        Me.lblFin = New System.Windows.Forms.Label()
        Me.cmdConfirmar = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.frAdvertencias = New System.Windows.Forms.Panel()
        Me.chkCondiciones = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblCorreo = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblTiempoEspera = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblNumEnvios = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.fr_SeparacionH12 = New System.Windows.Forms.Panel()
        Me.frEspera = New System.Windows.Forms.Panel()
        Me.lblCuentaEnvios = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.progreso = New System.Windows.Forms.ProgressBar()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdEnviar = New System.Windows.Forms.Button()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.frPedirUsuario = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdGuardar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtContraseña = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdBorrarArchivo = New System.Windows.Forms.Button()
        Me.txtMensaje = New System.Windows.Forms.TextBox()
        Me.lblNomAdjuntos = New System.Windows.Forms.Label()
        Me.cmdAdjuntarArchivo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAsunto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtNomRemitente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDirecciones = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtRemitente = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tmrEspera = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEnvios = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAdvertencias = New System.Windows.Forms.Timer(Me.components)
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.fr_cabecera.SuspendLayout()
        Me.frConfirmacionEnvio.SuspendLayout()
        Me.frAdvertencias.SuspendLayout()
        Me.frEspera.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frHijo.SuspendLayout()
        Me.frPedirUsuario.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.frConfirmacionEnvio)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(739, 439)
        Me.fr_cabecera.TabIndex = 1
        '
        'frConfirmacionEnvio
        '
        Me.frConfirmacionEnvio.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.frConfirmacionEnvio.Controls.Add(Me.lblFin)
        Me.frConfirmacionEnvio.Controls.Add(Me.cmdConfirmar)
        Me.frConfirmacionEnvio.Controls.Add(Me.Button3)
        Me.frConfirmacionEnvio.Controls.Add(Me.frAdvertencias)
        Me.frConfirmacionEnvio.Controls.Add(Me.lblTiempoEspera)
        Me.frConfirmacionEnvio.Controls.Add(Me.Label13)
        Me.frConfirmacionEnvio.Controls.Add(Me.lblNumEnvios)
        Me.frConfirmacionEnvio.Controls.Add(Me.Label10)
        Me.frConfirmacionEnvio.Controls.Add(Me.Label14)
        Me.frConfirmacionEnvio.Controls.Add(Me.fr_SeparacionH12)
        Me.frConfirmacionEnvio.Controls.Add(Me.frEspera)
        Me.frConfirmacionEnvio.Location = New System.Drawing.Point(4657, 0)
        Me.frConfirmacionEnvio.Name = "frConfirmacionEnvio"
        Me.frConfirmacionEnvio.Size = New System.Drawing.Size(30000, 30000)
        Me.frConfirmacionEnvio.TabIndex = 59
        Me.frConfirmacionEnvio.Visible = False
        '
        'lblFin
        '
        Me.lblFin.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFin.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblFin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFin.Location = New System.Drawing.Point(102, 24)
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Size = New System.Drawing.Size(586, 57)
        Me.lblFin.TabIndex = 12
        Me.lblFin.Text = "¿Está seguro de realizar el envío?"
        Me.lblFin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFin.Visible = False
        '
        'cmdConfirmar
        '
        Me.cmdConfirmar.BackColor = System.Drawing.Color.White
        Me.cmdConfirmar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdConfirmar.Image = CType(resources.GetObject("cmdConfirmar.Image"), System.Drawing.Image)
        Me.cmdConfirmar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdConfirmar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdConfirmar.Location = New System.Drawing.Point(102, 531)
        Me.cmdConfirmar.Name = "cmdConfirmar"
        Me.cmdConfirmar.Size = New System.Drawing.Size(579, 37)
        Me.cmdConfirmar.TabIndex = 7
        Me.cmdConfirmar.Text = "Confirmar envío"
        Me.cmdConfirmar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdConfirmar.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(102, 577)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(576, 37)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Cancelar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = False
        '
        'frAdvertencias
        '
        Me.frAdvertencias.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.frAdvertencias.Controls.Add(Me.chkCondiciones)
        Me.frAdvertencias.Controls.Add(Me.Label12)
        Me.frAdvertencias.Controls.Add(Me.lblCorreo)
        Me.frAdvertencias.Controls.Add(Me.Label18)
        Me.frAdvertencias.Controls.Add(Me.Label17)
        Me.frAdvertencias.Controls.Add(Me.Label16)
        Me.frAdvertencias.Controls.Add(Me.Label15)
        Me.frAdvertencias.Location = New System.Drawing.Point(102, 90)
        Me.frAdvertencias.Name = "frAdvertencias"
        Me.frAdvertencias.Size = New System.Drawing.Size(579, 413)
        Me.frAdvertencias.TabIndex = 1
        '
        'chkCondiciones
        '
        Me.chkCondiciones.AutoSize = True
        Me.chkCondiciones.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCondiciones.Location = New System.Drawing.Point(137, 383)
        Me.chkCondiciones.Name = "chkCondiciones"
        Me.chkCondiciones.Size = New System.Drawing.Size(430, 29)
        Me.chkCondiciones.TabIndex = 5
        Me.chkCondiciones.Text = "Acepto que he revisado y leido los emails "
        Me.chkCondiciones.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(86, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(423, 47)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Advertencia"
        '
        'lblCorreo
        '
        Me.lblCorreo.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorreo.Location = New System.Drawing.Point(86, 314)
        Me.lblCorreo.Name = "lblCorreo"
        Me.lblCorreo.Size = New System.Drawing.Size(411, 57)
        Me.lblCorreo.TabIndex = 2
        Me.lblCorreo.Text = "Se recomienda que antes de realizar el envío, se revisen los correos y se tengan " &
    "todos a mano ."
        Me.lblCorreo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(86, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(452, 126)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = resources.GetString("Label18.Text")
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(86, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(469, 52)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "De no ser así no los podrá enviar"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(86, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(442, 41)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "No se pueden deshacer las lecturas."
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(86, 233)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(429, 65)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Cuando se envien, también se archivarán y eliminarán de la carpeta de envios pen" & _
    "dientes. "
        '
        'lblTiempoEspera
        '
        Me.lblTiempoEspera.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTiempoEspera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTiempoEspera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTiempoEspera.Location = New System.Drawing.Point(93, 787)
        Me.lblTiempoEspera.Name = "lblTiempoEspera"
        Me.lblTiempoEspera.Size = New System.Drawing.Size(552, 35)
        Me.lblTiempoEspera.TabIndex = 58
        Me.lblTiempoEspera.Text = "5 seg"
        Me.lblTiempoEspera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(91, 734)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 35)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "Tiempo:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumEnvios
        '
        Me.lblNumEnvios.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumEnvios.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNumEnvios.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumEnvios.Location = New System.Drawing.Point(93, 676)
        Me.lblNumEnvios.Name = "lblNumEnvios"
        Me.lblNumEnvios.Size = New System.Drawing.Size(552, 35)
        Me.lblNumEnvios.TabIndex = 56
        Me.lblNumEnvios.Text = "50 "
        Me.lblNumEnvios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(91, 623)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(552, 35)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Número de Emails a enviar:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(91, 561)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(552, 35)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Enviando..."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fr_SeparacionH12
        '
        Me.fr_SeparacionH12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH12.Location = New System.Drawing.Point(91, 547)
        Me.fr_SeparacionH12.Name = "fr_SeparacionH12"
        Me.fr_SeparacionH12.Size = New System.Drawing.Size(594, 2)
        Me.fr_SeparacionH12.TabIndex = 53
        '
        'frEspera
        '
        Me.frEspera.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.frEspera.Controls.Add(Me.lblCuentaEnvios)
        Me.frEspera.Controls.Add(Me.Label9)
        Me.frEspera.Controls.Add(Me.progreso)
        Me.frEspera.Location = New System.Drawing.Point(91, 827)
        Me.frEspera.Name = "frEspera"
        Me.frEspera.Size = New System.Drawing.Size(596, 318)
        Me.frEspera.TabIndex = 59
        Me.frEspera.Visible = False
        '
        'lblCuentaEnvios
        '
        Me.lblCuentaEnvios.AutoSize = True
        Me.lblCuentaEnvios.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblCuentaEnvios.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCuentaEnvios.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCuentaEnvios.Location = New System.Drawing.Point(357, 60)
        Me.lblCuentaEnvios.Name = "lblCuentaEnvios"
        Me.lblCuentaEnvios.Size = New System.Drawing.Size(50, 35)
        Me.lblCuentaEnvios.TabIndex = 2
        Me.lblCuentaEnvios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(91, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(515, 35)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Quedan X emails por enviar, este proceso puede tardar unos minutos."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'progreso
        '
        Me.progreso.Location = New System.Drawing.Point(91, 98)
        Me.progreso.Name = "progreso"
        Me.progreso.Size = New System.Drawing.Size(500, 44)
        Me.progreso.TabIndex = 0
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagenTitulo.Location = New System.Drawing.Point(0, -1)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(110, 55)
        Me.ImagenTitulo.TabIndex = 61
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.BotonAyuda1)
        Me.fr_botones.Controls.Add(Me.cmdEnviar)
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(8, 371)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(712, 60)
        Me.fr_botones.TabIndex = 1
        '
        'cmdEnviar
        '
        Me.cmdEnviar.BackColor = System.Drawing.Color.White
        Me.cmdEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdEnviar.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviar.Image = CType(resources.GetObject("cmdEnviar.Image"), System.Drawing.Image)
        Me.cmdEnviar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEnviar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEnviar.Location = New System.Drawing.Point(612, 3)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(96, 54)
        Me.cmdEnviar.TabIndex = 4
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEnviar.UseVisualStyleBackColor = False
        Me.cmdEnviar.Visible = False
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Ayuda.Image = CType(resources.GetObject("cmd_Ayuda.Image"), System.Drawing.Image)
        Me.cmd_Ayuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Ayuda.Location = New System.Drawing.Point(500, 3)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(102, 54)
        Me.cmd_Ayuda.TabIndex = 8
        Me.cmd_Ayuda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        Me.cmd_Ayuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Salir.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(608, 3)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(98, 54)
        Me.cmd_Salir.TabIndex = 6
        Me.cmd_Salir.Text = "   "
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(537, 126)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(179, 106)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 60
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(138, 14)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(58, 29)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "label"
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.frHijo.Controls.Add(Me.frPedirUsuario)
        Me.frHijo.Controls.Add(Me.Panel2)
        Me.frHijo.Controls.Add(Me.Panel1)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH1)
        Me.frHijo.Location = New System.Drawing.Point(6, 57)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(722, 313)
        Me.frHijo.TabIndex = 4
        '
        'frPedirUsuario
        '
        Me.frPedirUsuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.frPedirUsuario.Controls.Add(Me.Label19)
        Me.frPedirUsuario.Controls.Add(Me.Label8)
        Me.frPedirUsuario.Controls.Add(Me.cmdGuardar)
        Me.frPedirUsuario.Controls.Add(Me.Label7)
        Me.frPedirUsuario.Controls.Add(Me.txtContraseña)
        Me.frPedirUsuario.Controls.Add(Me.Label6)
        Me.frPedirUsuario.Controls.Add(Me.txtUsuario)
        Me.frPedirUsuario.Controls.Add(Me.Label5)
        Me.frPedirUsuario.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frPedirUsuario.Location = New System.Drawing.Point(42, 62)
        Me.frPedirUsuario.Name = "frPedirUsuario"
        Me.frPedirUsuario.Size = New System.Drawing.Size(637, 212)
        Me.frPedirUsuario.TabIndex = 63
        Me.frPedirUsuario.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(43, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(525, 19)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "A continuación, introduzca las credenciales para acceder al servidor SMTP."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(43, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(417, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Esta información se utilizará durante las próximas llamadas."
        '
        'cmdGuardar
        '
        Me.cmdGuardar.BackColor = System.Drawing.Color.White
        Me.cmdGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdGuardar.Image = CType(resources.GetObject("cmdGuardar.Image"), System.Drawing.Image)
        Me.cmdGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGuardar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdGuardar.Location = New System.Drawing.Point(486, 159)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(134, 38)
        Me.cmdGuardar.TabIndex = 5
        Me.cmdGuardar.Text = "Continuar"
        Me.cmdGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGuardar.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(248, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Contraseña:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContraseña
        '
        Me.txtContraseña.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContraseña.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseña.Location = New System.Drawing.Point(395, 127)
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtContraseña.Size = New System.Drawing.Size(225, 26)
        Me.txtContraseña.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(288, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 19)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Usuario SMTP:"
        '
        'txtUsuario
        '
        Me.txtUsuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUsuario.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(395, 97)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(225, 26)
        Me.txtUsuario.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(43, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(237, 19)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Nuevo Registro de Usuario SMTP:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtAsunto)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(12, 77)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(706, 222)
        Me.Panel2.TabIndex = 51
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdBorrarArchivo)
        Me.Panel3.Controls.Add(Me.txtMensaje)
        Me.Panel3.Controls.Add(Me.lblNomAdjuntos)
        Me.Panel3.Controls.Add(Me.cmdAdjuntarArchivo)
        Me.Panel3.Location = New System.Drawing.Point(3, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(698, 156)
        Me.Panel3.TabIndex = 66
        '
        'cmdBorrarArchivo
        '
        Me.cmdBorrarArchivo.BackColor = System.Drawing.Color.White
        Me.cmdBorrarArchivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBorrarArchivo.Image = CType(resources.GetObject("cmdBorrarArchivo.Image"), System.Drawing.Image)
        Me.cmdBorrarArchivo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBorrarArchivo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdBorrarArchivo.Location = New System.Drawing.Point(482, 122)
        Me.cmdBorrarArchivo.Name = "cmdBorrarArchivo"
        Me.cmdBorrarArchivo.Size = New System.Drawing.Size(194, 30)
        Me.cmdBorrarArchivo.TabIndex = 70
        Me.cmdBorrarArchivo.Text = "Borrar archivo adjunto"
        Me.cmdBorrarArchivo.UseVisualStyleBackColor = False
        Me.cmdBorrarArchivo.Visible = False
        '
        'txtMensaje
        '
        Me.txtMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMensaje.Location = New System.Drawing.Point(3, 7)
        Me.txtMensaje.Multiline = True
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.Size = New System.Drawing.Size(673, 142)
        Me.txtMensaje.TabIndex = 3
        '
        'lblNomAdjuntos
        '
        Me.lblNomAdjuntos.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomAdjuntos.Location = New System.Drawing.Point(295, 127)
        Me.lblNomAdjuntos.Name = "lblNomAdjuntos"
        Me.lblNomAdjuntos.Size = New System.Drawing.Size(365, 25)
        Me.lblNomAdjuntos.TabIndex = 69
        '
        'cmdAdjuntarArchivo
        '
        Me.cmdAdjuntarArchivo.BackColor = System.Drawing.Color.White
        Me.cmdAdjuntarArchivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAdjuntarArchivo.Image = CType(resources.GetObject("cmdAdjuntarArchivo.Image"), System.Drawing.Image)
        Me.cmdAdjuntarArchivo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAdjuntarArchivo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAdjuntarArchivo.Location = New System.Drawing.Point(2, 122)
        Me.cmdAdjuntarArchivo.Name = "cmdAdjuntarArchivo"
        Me.cmdAdjuntarArchivo.Size = New System.Drawing.Size(290, 30)
        Me.cmdAdjuntarArchivo.TabIndex = 68
        Me.cmdAdjuntarArchivo.Text = "Adjuntar archivo (máximo 10Mb)"
        Me.cmdAdjuntarArchivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAdjuntarArchivo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Asunto:"
        '
        'txtAsunto
        '
        Me.txtAsunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAsunto.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsunto.Location = New System.Drawing.Point(97, 31)
        Me.txtAsunto.Name = "txtAsunto"
        Me.txtAsunto.Size = New System.Drawing.Size(604, 26)
        Me.txtAsunto.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(1, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 19)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Sobre Emails"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtNomRemitente)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtDirecciones)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.txtRemitente)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(2, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(717, 68)
        Me.Panel1.TabIndex = 50
        '
        'txtNomRemitente
        '
        Me.txtNomRemitente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNomRemitente.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomRemitente.Location = New System.Drawing.Point(298, 7)
        Me.txtNomRemitente.Name = "txtNomRemitente"
        Me.txtNomRemitente.Size = New System.Drawing.Size(400, 26)
        Me.txtNomRemitente.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(228, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 19)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "(Nombre)"
        '
        'txtDirecciones
        '
        Me.txtDirecciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDirecciones.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirecciones.Location = New System.Drawing.Point(130, 33)
        Me.txtDirecciones.Multiline = True
        Me.txtDirecciones.Name = "txtDirecciones"
        Me.txtDirecciones.ReadOnly = True
        Me.txtDirecciones.Size = New System.Drawing.Size(552, 28)
        Me.txtDirecciones.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(1, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 19)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Direcciones email:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(688, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 26)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtRemitente
        '
        Me.txtRemitente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemitente.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemitente.Location = New System.Drawing.Point(130, 7)
        Me.txtRemitente.Name = "txtRemitente"
        Me.txtRemitente.ReadOnly = True
        Me.txtRemitente.Size = New System.Drawing.Size(157, 26)
        Me.txtRemitente.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Remitente:"
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(2, 75)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(717, 2)
        Me.fr_SeparacionH1.TabIndex = 52
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tmrEspera
        '
        Me.tmrEspera.Enabled = False
        Me.tmrEspera.Interval = 1000
        '
        'tmrEnvios
        '
        Me.tmrEnvios.Interval = 5000
        '
        'tmrAdvertencias
        '
        Me.tmrAdvertencias.Interval = 500
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(398, 13)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(96, 42)
        Me.BotonAyuda1.TabIndex = 9
        Me.BotonAyuda1.WebAyuda = "https://www.ayuda.example/emails/Emails_Nuevo_mensaje.htm"
        '
        'frmEnvio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 439)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(747, 412)
        Me.Name = "frEnvio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emails. Envíos"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.frConfirmacionEnvio.ResumeLayout(False)
        Me.frAdvertencias.ResumeLayout(False)
        Me.frAdvertencias.PerformLayout()
        Me.frEspera.ResumeLayout(False)
        Me.frEspera.PerformLayout()
        Me.fr_botones.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frHijo.ResumeLayout(False)
        Me.frPedirUsuario.ResumeLayout(False)
        Me.frPedirUsuario.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
