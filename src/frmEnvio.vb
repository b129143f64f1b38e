' Windows Forms screen for bulk e-mail sending. On load it reads the stored sender credentials
' from the emails_credenciales table; if they are missing, it asks for them in a dialog, or closes
' the form if the dialog is cancelled. The user can reopen the credential panels, save new values
' back to the table, and add attachment paths to a list. The send button swaps the main panel for
' a confirmation panel that shows the recipient count and a time estimate built from the send
' timer's interval and the per-minute limit.
Imports System.IO
Imports System.Threading
Imports Utilidades
Imports System.Net.Mail
Imports Emails.Configuracion
Imports Utilidades.Cadena
Imports Utilidades.Validaciones
Imports Utilidades.BBDD.ConexionBD
Partial Public Class frmEnvio
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrAdvertencias As System.Windows.Forms.Timer
    Friend WithEvents lblFin As Label
    Friend WithEvents lblCuentaEnvios As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblCorreo As Label
    Friend WithEvents txtNomRemitente As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents chkCondiciones As CheckBox
    Friend WithEvents cmdBorrarArchivo As Button
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents mThreadCarga As Threading.Thread

    Private Sub frmEnvio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection is created before DatosAcceso runs because that method queries the
        ' database through objConexion.
        objConexion = New Utilidades.ConexionBD(ConexionBD)

        ' When no stored credentials exist, the values returned by the dialog fill the shared mail
        ' fields; any result other than OK closes the form.
        If DatosAcceso() = False Then
            Dim frmCambioEmail As New frmConfigEmail(ConexionBD, frm.c_disco, frm.c_proc, objAyuda, frm.c_idioma, True)
            Select Case frmCambioEmail.ShowDialog()
                Case DialogResult.OK
                    mailUsuario = frmCambioEmail.miUsuario
                    mailContraseña = frmCambioEmail.miClave
                    mailDirecEmisor = frmCambioEmail.miServidor
                    txtRemitente.Text = mailUsuario
                Case Else
                    cmd_Salir_Click(cmd_Salir, Nothing)
            End Select
        End If

        ' The list starts empty on every load, and each attachment chosen later is added to it.
        ListaAdjuntos = New List(Of String)

        If NomProyecto_Uti.Contains("Admin") Then
            ' In projects whose name contains "Admin", both labels show a different word in place
            ' of "Emails".
            Me.Label18.Text = Replace(Me.Label18.Text, "Emails", "Enviaments")
            Me.Label12.Text = Replace(Me.Label12.Text, "Emails", "Enviaments")
        End If
    End Sub
    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub
    Private Sub cmd_Ayuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click
        ' The help section is set only when the project name is exactly "Administrador"; otherwise
        ' an empty section is passed.
        Dim seccion As String = ""

        If NomProyecto_Uti = "Administrador" Then
            seccion = "Emails"
        End If

        'Abrimos la ayuda
        objAyuda.AbrirAyuda(seccion, Application.StartupPath & "\ayudas\" & LCase(Replace(lblTitulo.Text, "Datos de ", "")) & ".pdf")
    End Sub
    Private Function DatosAcceso() As Boolean
        Dim continuar As Boolean
        Dim strSQl As String
        Dim rwAcceso As DataTableReader

        continuar = False
        strSQl = "select * from emails_credenciales"
        rwAcceso = objConexion.ConsultaBD_DataTableReader(strSQl)
        ' Only the first row is read. Credentials count as present only when both columns are
        ' non-empty, with a DBNull column treated as "".
        If rwAcceso.Read Then

            mailUsuario = IIf(IsDBNull(rwAcceso("direcEmisor")) = True, "", rwAcceso("direcEmisor"))
            mailContraseña = IIf(IsDBNull(rwAcceso("password")) = True, "", rwAcceso("password"))

            If mailUsuario.Length > 0 And mailContraseña.Length > 0 Then
                HabilitarUsuario(mailUsuario)

                txtUsuario.Text = mailUsuario
                txtContraseña.Text = mailContraseña
                txtRemitente.Text = mailUsuario
                lblCorreo.Text = mailUsuario

                continuar = True
            End If
        End If
        rwAcceso.Close()

        ' The sender display name is filled whether or not credentials were found.
        txtNomRemitente.Text = NomRemitente_Proy

        Return continuar

    End Function
    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        Dim strSQL As String

        ' Input that fails these length checks (user over 8 characters, password over 3) is
        ' ignored silently, and the panels stay open.
        If txtUsuario.Text.Length > 8 And txtContraseña.Text.Length > 3 Then
            'Obtenemos la información
            strSQL = "select * from emails_credenciales"
            Dim rwUsuario As DataTableReader = objConexion.ConsultaBD_DataTableReader(strSQL)
            ' An existing row is updated in place; otherwise a new row is inserted. Quotes are
            ' doubled before the text is placed in the SQL.
            If rwUsuario.Read Then
                'Actualizamos la contraseña y el usuario
                Dim campos As String = "password = '" & Replace(txtContraseña.Text, "'", "''") & "'"
                campos = campos & ", direcEmisor = '" & Replace(txtUsuario.Text, "'", "''") & "'"
                Dim cWhere As String = ""
                objConexion.Update_BD_Local("emails_credenciales", campos, "", False, cWhere, False, "", "", "", 0)
            Else
                objConexion.GrabacionBD("Insert into emails_credenciales (numColab,password,direcEmisor) values ('','" & Replace(txtContraseña.Text, "'", "''") & "','" & Replace(txtUsuario.Text, "'", "''") & "')")
            End If
            rwUsuario.Close()
            mailUsuario = txtUsuario.Text
            mailContraseña = txtContraseña.Text
            ' The subdomain test comes first, because an address containing it also contains the
            ' shorter domain. Addresses in neither domain keep the previous mailDirecEmisor.
            If mailUsuario.Contains("educacio.tornezo.es") Then
                mailDirecEmisor = "Hosting-SYNEVIA"
            ElseIf mailUsuario.Contains("tornezo.es") Then
                mailDirecEmisor = "Educacion-SYNEVIA"
            End If

            txtRemitente.Text = mailUsuario

            frPedirUsuario.Visible = False
            Panel1.Visible = False
            Panel2.Visible = False
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frPedirUsuario.Visible = True
        Panel1.Visible = True
        Panel2.Visible = True
        ' The credential frame is placed over Panel1. cmdGuardar hides all three again after a
        ' valid save.
        frPedirUsuario.Location = Panel1.Location
    End Sub
    Private Sub txtUsuario_GotFocus(sender As Object, e As EventArgs) Handles txtNomRemitente.GotFocus,
                                                                              txtContraseña.GotFocus,
                                                                              txtUsuario.GotFocus,
                                                                              txtAsunto.GotFocus,
                                                                              txtDirecciones.GotFocus
        ' sender is used late-bound, so any control wired here must expose BackColor.
        sender.BackColor = objConfRegional.ObtenerColor_Foco
    End Sub
    Private Sub txtUsuario_LostFocus(sender As Object, e As EventArgs) Handles txtNomRemitente.LostFocus,
                                                                              txtContraseña.LostFocus,
                                                                              txtUsuario.LostFocus,
                                                                              txtAsunto.LostFocus,
                                                                              txtDirecciones.LostFocus
        sender.BackColor = objConfRegional.ObtenercolorTextBox
    End Sub
    Private Sub EnfocarAsunto(sender As Object, e As EventArgs)
        txtAsunto.Focus()

    End Sub
    Private Sub cmdAdjuntarArchivo_Click(sender As Object, e As EventArgs) Handles cmdAdjuntarArchivo.Click
        OpenFileDialog1.Title = "Carregar arxius"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "Tots" & "|*.*"
        OpenFileDialog1.FilterIndex = 1

        ' A cancelled dialog adds nothing, even when FileName still holds an earlier choice.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If
        Try

            Dim nombreArchivo As String = OpenFileDialog1.FileName
            ListaAdjuntos.Add(nombreArchivo)

            ' The label lists file names only, separated by " / ", while ListaAdjuntos keeps the
            ' full paths.
            Me.lblNomAdjuntos.Text = IIf(Me.lblNomAdjuntos.Text.Length > 0, Me.lblNomAdjuntos.Text & " / ", "") & Path.GetFileName(OpenFileDialog1.FileName)
            Me.cmdBorrarArchivo.Visible = True

        Catch ex As Exception
            MessageBox.Show("No puede adjuntar este archivo", "Carregar arxius", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub cmdEnviar_Click(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        frHijo.Visible = False
        fr_botones.Visible = False
        ' The confirmation frame takes the place of the hidden main frame. The warnings timer is
        ' started together with it.
        frConfirmacionEnvio.Location = frHijo.Location
        frConfirmacionEnvio.Visible = True
        tmrAdvertencias.Enabled = True

        ' The count covers all addresses in ListaDirecciones, while the time estimate covers only
        ' those not yet sent.
        lblNumEnvios.Text = ListaDirecciones.Count()
        lblTiempoEspera.Text = Calcular_TiempoEnvios()


        cmdConfirmar.Visible = True

        lblFin.Visible = True
    End Sub
    Private Function Calcular_TiempoEnvios() As String
        Dim cadena As String = ""
        ' The timer interval in milliseconds is divided by 1000 and then by 60; for example, 60000
        ' ms gives 1.
        Dim tmpMlSeg As Double = (tmrEnvios.Interval / 1000) / 60
        Dim restantes As Integer = ListaDirecciones.Count - conta_envio
        ' Batches are computed as remaining addresses over the per-minute limit, then scaled by
        ' the value above; for example, 250 remaining with a limit of 50 and an interval of 60000
        ' gives 5.
        Dim tmpEnviosRest As Double = ((restantes / cMaxMailMinute) * tmpMlSeg)
        ' With 5, integer division gives 0 and the remainder rounds to 5, so the result is
        ' "00:05"; a single-digit part is padded with a leading zero.
        Dim parteMinutos As Integer = CInt(tmpEnviosRest \ 60)
        Dim parteSegundos As Integer = Math.Round(tmpEnviosRest Mod 60)
        cadena = IIf(parteMinutos.ToString.Length = 1, "0" & parteMinutos, parteMinutos) & ":" & IIf(parteSegundos.ToString.Length = 1, "0" & parteSegundos, parteSegundos)
        Return cadena
    End Function
End Class
