' Edits the one stored email account (user, password, public or private hosting) and its SMTP
' server, kept in the configemail and configservidor tables. The constructor puts paths, sizing
' and language into the shared frm state, then builds, colours, resizes and translates the form
' before wiring Load and the user box's TextChanged. Load fills the boxes from the stored rows.
' Saving replaces both tables' rows and copies the values into the Friend fields for the caller.
' The Público/Privado choice hides or shows the server box, and a public account's server follows
' the user's domain.
Imports System.Data.OleDb
Imports Utilidades
Imports Avisos
Imports System.Drawing.Drawing2D

Public Class frmConfigEmail

    Dim cuadroDialogo As Boolean = False
    Dim util As Utilidades.Utilidades1

    Dim vGrafica As Boolean = False

    Public servidor As String
    Dim cBD As New ConexionBD(conexion)
    Friend miUsuario As String
    Friend miClave As String
    Friend miServidor As String

    ''' <summary>
    ''' The frm fields must be set before lanzarPrincipal, because colouring, sizing and translation
    ''' read them. The handlers are added afterwards, since the controls only exist once
    ''' InitializeComponent has run.
    ''' </summary>
    Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String, Optional ByVal _cuadroDialogo As Boolean = False)

        cuadroDialogo = _cuadroDialogo

        frm.c_disco = disco
        frm.c_proc = proc
        frm.c = New Utilidades.Colorear(frm.conexion, frm.c_disco, frm.c_proc, Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        frm.Ar = tamaño
        frm.c_idioma = idiomaTrad
        frm.PathFicheros = frm.c_disco + frm.c_proc

        lanzarPrincipal()

        AddHandler Me.Load, AddressOf frmConfigEmail_Load
        AddHandler txtUsuario.TextChanged, AddressOf txtUsuario_TextChanged

    End Sub

    Sub lanzarPrincipal()

        InitializeComponent()
        'Inicializar colores
        frm.c.ColorearFormulario(Me)

        'Tamaño
        frm.Ar.ObtenerDimensiones(frm.c_ancho, frm.c_alto)
        ' After scaling, the form's real size is written back so that later resizing starts from
        ' it.
        frm.Ar.CambiarTamaño(Me, Me.Width, Me.Height, frm.c_ancho, frm.c_alto, False)
        frm.c_ancho = Me.Width
        frm.c_alto = Me.Height
        'Traducir
        Traduccion()
        'colores textos
        frm.ColorLetra = frm.c.Obtenercolorletra
        frm.ColorCabecera = cmdSalir.FlatAppearance.BorderColor

    End Sub
    Private Sub Traduccion()
        ' The form is designed in Spanish, so only other languages go through the translator.
        If frm.c_idioma <> "Español" Then
            frm.t = New Utilidades.Idiomas
            Call frm.t.TraducirFormulario(conexion, Me)
        End If
    End Sub

    ''' <summary>
    ''' Fills the boxes and the public/private choice from the stored account, the reverse of cmdOk_Click.
    ''' </summary>
    Private Sub frmConfigEmail_Load(sender As Object, e As EventArgs)
        Dim tr As DataTableReader = cBD.ConsultaBD_DataTableReader("select * from configemail")
        If tr.Read Then
            txtUsuario.Text = IIf(IsDBNull(tr("usuario")), "", tr("usuario"))
            txtContraseña.Text = IIf(IsDBNull(tr("clave")), "", tr("clave"))
            ' cmdOk_Click writes 1 for private and 0 for public, so any other stored value shows
            ' as Público.
            optPrivado.Checked = tr("hospedado").ToString = "1"
            optPublico.Checked = Not optPrivado.Checked
        End If
        tr = cBD.ConsultaBD_DataTableReader("select * from configservidor")
        If tr.Read Then txtServidor.Text = IIf(IsDBNull(tr("Servidor")), "", tr("Servidor"))
    End Sub

    ''' <summary>
    ''' A public server's box is hidden, so while Público is chosen the server follows the account's domain.
    ''' </summary>
    Private Sub txtUsuario_TextChanged(sender As Object, e As EventArgs)
        If optPublico.Checked And txtUsuario.Text.Contains("@") Then
            ' Everything after the first @ becomes the host: a user ending in @dominio.es gives
            ' smtp.dominio.es. Text without @ leaves the server unchanged.
            txtServidor.Text = "smtp." & txtUsuario.Text.Substring(txtUsuario.Text.IndexOf("@") + 1)
        End If
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim publico As Boolean

        ' User and password are always required. An empty server only blocks saving when Privado
        ' is chosen.
        If txtUsuario.Text.Length > 0 And txtContraseña.Text.Length > 0 And (txtServidor.Text.Length > 0 Or optPublico.Checked) Then

            publico = optPublico.Checked

            ' Deleting before each insert keeps one row per table, and Load reads only that row.
            cBD.GrabacionBD("Delete from configemail")
            ' Doubling single quotes keeps them inside the SQL literal. The hospedado column gets
            ' 0 for public and 1 for private.
            cBD.GrabacionBD("INSERT INTO configemail (usuario,clave,hospedado) VALUES ('" & Replace(txtUsuario.Text, "'", "''") & "', '" & Replace(txtContraseña.Text, "'", "''") & "', '" & IIf(publico, 0, 1) & "')")

            ' The Friend fields let the caller read the saved account after the form has closed.
            miUsuario = txtUsuario.Text
            miClave = txtContraseña.Text

            cBD.GrabacionBD("Delete from configservidor")
            'Ahora el servidor...
            cBD.GrabacionBD("INSERT INTO configservidor (Servidor) VALUES ('" & Replace(txtServidor.Text, "'", "''") & "')")
            miServidor = txtServidor.Text
            Button1.Visible = False
            tmrInfoGuardado.Enabled = True
            ' Only a form opened as a dialog reports OK; otherwise it just closes.
            If cuadroDialogo = True Then
                DialogResult = DialogResult.OK
            End If

            Me.Close()

        End If

    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click

        ' While the conditions panel is open, the first press only hides it and the save button. A
        ' second press cancels and closes.
        If frAdvertencias.Visible = True Then
            frAdvertencias.Visible = False
            Button1.Visible = False
        Else
            DialogResult = DialogResult.Cancel
            Me.Close()
        End If


    End Sub

    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        Me.TopMost = True

        Dim seccion As String
        seccion = ""
        If frm.IdiomaPrograma = "English" Then seccion = "English"
        ' The help page opens at the English section only when the program language is English.
        frm.Ar.AbrirAyuda(seccion, System.Windows.Forms.Application.StartupPath + "/Ayuda.htm")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' The save button appears together with the conditions panel, and ticking chkCondiciones
        ' also shows it.
        frAdvertencias.Visible = True
        Button1.Visible = True

    End Sub

    Private Sub chkCondiciones_CheckedChanged(sender As Object, e As EventArgs) Handles chkCondiciones.CheckedChanged
        If chkCondiciones.Checked = True Then Button1.Visible = True
    End Sub

    Private Sub tmrInfoGuardado_Tick(sender As Object, e As EventArgs) Handles tmrInfoGuardado.Tick
        lblInfoGuardado.Visible = False
    End Sub

    ''' <summary>
    ''' Only hiding happens here. optPrivado_CheckedChanged shows the box again, and
    ''' txtServidor_VisibleChanged keeps Label10 in step.
    ''' </summary>
    Private Sub optPublico_CheckedChanged(sender As Object, e As EventArgs) Handles optPublico.CheckedChanged
        Label3.Visible = False
        txtServidor.Visible = False
    End Sub

    Private Sub txtServidor_VisibleChanged(sender As Object, e As EventArgs) Handles txtServidor.VisibleChanged
        Label10.Visible = txtServidor.Visible
    End Sub

    Private Sub optPrivado_CheckedChanged(sender As Object, e As EventArgs) Handles optPrivado.CheckedChanged
        Label3.Visible = True
        txtServidor.Visible = True
    End Sub

End Class
