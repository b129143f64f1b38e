' Confirms and sends one message through an Envio object that runs on a background thread. The
' addresses go either in one send or in groups paced by a timer. When confirm is clicked with the
' conditions box ticked, a short list is sent at once. A longer list starts tmrEnvios, whose ticks
' call realizarEnvio until the running count conta_envio reaches the recipient total. The single
' send waits in a DoEvents loop until its thread ends, and whether lblFin is visible decides what
' Button3 does. The sender's user id and SMTP host come from a database lookup on the account
' address.
Partial Public Class frmEnvio
    Inherits System.Windows.Forms.Form

#Region "Variables"

    Dim c_conn As Utilidades.ConexionBD
    Dim smtp As String
    Dim recordar As String
    Dim id_usuario As String
    ''' <summary>
    ''' Number of recipients already handed to a send; tmrEnvios compares it with
    ''' ListaDirecciones.Count to decide when to stop.
    ''' </summary>
    Dim conta_envio As Integer
    Dim miEnvio As Envio

#End Region

    Private Sub txtDirecciones_TextChanged(sender As Object, e As EventArgs) Handles _
        txtDirecciones.TextChanged, _
        txtAsunto.TextChanged, _
        txtMensaje.TextChanged

        ' The send button is shown only while subject, message and addresses are all non-empty,
        ' and an edit to any of the three rechecks this.
        If txtAsunto.Text.Length > 0 And txtMensaje.Text.Length > 0 And txtDirecciones.Text.Length > 0 Then
            cmdEnviar.Visible = True
        Else
            cmdEnviar.Visible = False
        End If

    End Sub

    Private Sub tmrEspera_Tick(sender As Object, e As EventArgs) Handles tmrEspera.Tick
        ' Steps the bar 0, 20, 40, 60, 80, 100 and back to 0, so it is a looping animation, not
        ' real progress.
        If progreso.Value = 100 Then
            progreso.Value = 0
        Else
            progreso.Value += 20
        End If

    End Sub

    Private Sub tmrAdvertencias_Tick(sender As Object, e As EventArgs) Handles tmrAdvertencias.Tick
        ' Alternates between two colours on each tick; any other starting colour moves to the
        ' focus colour first.
        If frAdvertencias.BackColor = Avisos.Color_Aviso.ObtenerColor_Foco Then
            frAdvertencias.BackColor = Avisos.Color_Aviso.ObtenercolorNieto
        Else
            frAdvertencias.BackColor = Avisos.Color_Aviso.ObtenerColor_Foco
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Once sending has finished this button closes the form; before that it cancels by hiding
        ' the panels and stopping the flashing.
        If lblFin.Visible Then
            Me.Close()
        Else
            frConfirmacionEnvio.Visible = False
            frHijo.Visible = False
            fr_botones.Visible = False
            tmrAdvertencias.Enabled = False
        End If

    End Sub

    Private Sub cmdConfirmar_Click(sender As Object, e As EventArgs) Handles cmdConfirmar.Click

        ' Hiding confirm and cancel keeps a second send from starting while one is under way.
        If chkCondiciones.Checked = True Then
            cmdConfirmar.Visible = False
            Button3.Visible = False

            ' This path sends the raw address text, not the entries of ListaDirecciones.
            If ListaDirecciones.Count <= cMaxMailMinute Then
                ' Si los destinatarios caben en un grupo, se envían todos juntos
                Enviar(txtDirecciones.Text, True)
            Else
                frEspera.Visible = True
                tmrEspera.Enabled = True
                ' The first group is sent now, and tmrEnvios ticks send the rest.
                tmrEnvios.Enabled = True

                realizarEnvio()

            End If

        End If

    End Sub

    Private Sub Enviar(ByVal Correos As String, Optional ShowWait As Boolean = True)

        miEnvio = New Envio(txtNomRemitente.Text, smtp, recordar, id_usuario,
                                            txtAsunto.Text, txtMensaje.Text, Correos, ListaAdjuntos)

        ' Enviar runs off the UI thread and uses the form values that were read when miEnvio was
        ' constructed.
        mThreadCarga = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf miEnvio.Enviar))
        mThreadCarga.Start()

        If ShowWait Then

            ' Visualizar elementos de espera
            frEspera.Visible = True
            tmrEspera.Enabled = True

            ' Si no ha finalizado el hilo, espera
            Dim hilo_activo As Boolean = True

            ' Pumps window messages while polling, so timers and repaints keep running; the finish
            ' controls are set on the iteration that sees the thread stopped.
            Do While hilo_activo
                hilo_activo = mThreadCarga.IsAlive()
                Application.DoEvents()
                If hilo_activo = False Then
                    tmrEspera.Enabled = False
                    frEspera.Visible = False
                    lblFin.Visible = True
                    Button3.Visible = True
                End If
            Loop
            Button3.Visible = True

        End If

    End Sub

    Private Sub tmrEnvios_Tick(sender As Object, e As EventArgs) Handles tmrEnvios.Tick
        ' After every recipient has been handed to a send, stops both timers and shows the
        ' finished state.
        If conta_envio >= ListaDirecciones.Count Then
            tmrEnvios.Enabled = False
            frEspera.Visible = False
            tmrEspera.Enabled = False
            lblFin.Visible = True
            Button3.Visible = True
        Else
            realizarEnvio()
        End If

    End Sub

    Private Sub realizarEnvio()

        Dim cadenadirecciones As String = ""
        Dim contador As Integer = 0

        ' Takes up to cMaxMailMinute addresses from conta_envio on; with 120 recipients and groups
        ' of 50, successive calls take 50, 50 and then 20. Callers reach this only with at least
        ' one address left, so the trailing semicolon always exists to cut.
        Do Until contador >= cMaxMailMinute Or (conta_envio + contador) >= ListaDirecciones.Count
            cadenadirecciones &= ListaDirecciones(conta_envio + contador) & ";"
            contador += 1
        Loop
        ' Quito el último punto y coma
        cadenadirecciones = cadenadirecciones.Substring(0, (cadenadirecciones.Length - 1))

        ' Waits for no thread: tmrEnvios paces the groups, and its tick after the last group
        ' shows the finished state, so no tick can resend a group that is still going out.
        Enviar(cadenadirecciones, False)

        conta_envio += contador

        lblCuentaEnvios.Text = conta_envio & " de " & ListaDirecciones.Count
        lblTiempoEspera.Text = Calcular_TiempoEnvios()
    End Sub

    Private Sub cmdBorrarArchivo_Click(sender As Object, e As EventArgs) Handles cmdBorrarArchivo.Click
        ListaAdjuntos.Clear()
        lblNomAdjuntos.Text = ""
        cmdBorrarArchivo.Visible = False
    End Sub

    Private Sub txtUsuario_TextChanged(sender As Object, e As EventArgs) Handles txtUsuario.TextChanged
        lblCorreo.Text = txtUsuario.Text
    End Sub

    ''' <summary>
    ''' Looks up the sender's user id and SMTP host for the account read by DatosAcceso.
    ''' </summary>
    Private Sub HabilitarUsuario(ByVal cuenta As String)
        c_conn = objConexion
        obtener_datos_correos(cuenta)
    End Sub

    Private Sub obtener_datos_correos(ByVal cuenta_utiliza As String)
        Dim consulta_correo As String
        id_usuario = ""
        ' Doubles single quotes so the address stays inside the SQL string literal.
        consulta_correo = "Select id_usuario FROM TBL_CorreosUtilizados WHERE correos='" & Replace(cuenta_utiliza, "'", "''") & "'"
        Dim contenido As DataTableReader
        contenido = c_conn.ConsultaBD_DataTableReader(consulta_correo)

        ' Only the first row is read; with no row or a null id, id_usuario stays empty and smtp is
        ' left unchanged.
        If contenido.Read Then
            If IsDBNull(contenido("id_usuario")) = False Then
                id_usuario = contenido("id_usuario")
            End If

            ' Si es GMAIL
            If Not id_usuario = "" Then

                ' Addresses containing neither "gmail" nor "yahoo" keep whatever smtp already
                ' held.
                If cuenta_utiliza.Contains("gmail") = True Then
                    smtp = "smtp.gmail.com"
                ElseIf cuenta_utiliza.Contains("yahoo") = True Then
                    smtp = "smtp.mail.yahoo.com"
                End If
            End If
        End If
    End Sub


End Class
