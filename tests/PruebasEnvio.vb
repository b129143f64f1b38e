' Sending from frmEnvio to the aiosmtpd server, in one message and in groups, and the account
' saved in frmConfigEmail and in the credentials panel and read back.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Emails

''' <summary>
''' The tests change Configuracion.mdb and module fields such as cMaxMailMinute, so the tests that
''' lower the limit set it back to 50 in Finally.
''' </summary>
Public Class PruebasEnvio
    ''' <summary>Opens frmEnvio for the addresses as the list does, and hands it to accion once shown.</summary>
    Private Sub Enviar(direcciones As String, accion As Action(Of frmEnvio), Optional enConfig As Action(Of frmConfigEmail) = Nothing)
        ' Preparar fills the shared modules and the main window is closed at once through its exit
        ' handler, so frmEnvio finds the state the program gives it without that window open.
        Cerrar(Principal())
        Dim envio As New frmEnvio(direcciones.Split(";"c).ToList)
        Using Vigilar(Sub(f)
                          ' With no enConfig, a frmConfigEmail that opened would make this call
                          ' fail on Nothing, so callers that pass none expect no frmConfigEmail to
                          ' open.
                          If TypeOf f Is frmConfigEmail Then enConfig(f)
                      End Sub)
            Mostrar(envio, accion)
        End Using
    End Sub

    Private Sub Mostrar(Of T As Form)(formulario As T, accion As Action(Of T))
        ' Runs accion from within the modal loop of ShowDialog, where the Vigilar timers and
        ' tmrEnvios still tick, then closes the form so ShowDialog returns.
        AddHandler formulario.Shown, Sub()
                                         accion(formulario)
                                         formulario.Close()
                                     End Sub
        formulario.ShowDialog()
    End Sub

    ''' <summary>Writes subject and message, confirms with the conditions ticked and waits for the
    ''' last group, with no close button while groups are left; each send outlasts the interval.</summary>
    Private Sub Confirmar(envio As frmEnvio, Optional adjunto As String = Nothing)
        envio.txtNomRemitente.Text = "Tienda"
        envio.txtAsunto.Text = "Oferta"
        envio.txtMensaje.Text = "Hola a todos"
        If adjunto IsNot Nothing Then
            ' Chosen once in the dialog; the dialog opened again is cancelled.
            Campo(envio, "ListaAdjuntos").Add(adjunto)
            envio.OpenFileDialog1.FileName = adjunto
            Using Vigilar(Sub(f) If f IsNot envio Then f.Close())
                Llamar(envio, "cmdAdjuntarArchivo_Click")
            End Using
        End If
        Llamar(envio, "cmdEnviar_Click")
        envio.chkCondiciones.Checked = True
        ' A 20 ms interval makes the groups follow one another almost at once.
        envio.tmrEnvios.Interval = 20
        Llamar(envio, "cmdConfirmar_Click")
        ' The test runs on the UI thread, so DoEvents is what lets tmrEnvios tick; the loop ends
        ' only once the timer is stopped and the sending thread has finished.
        Do While envio.tmrEnvios.Enabled OrElse envio.mThreadCarga.IsAlive
            ' Fails if the close button Button3 is visible while the timer still has groups to
            ' send.
            Assert.False(envio.tmrEnvios.Enabled And envio.Button3.Visible)
            Application.DoEvents()
        Loop
    End Sub

    <Fact>
    Sub Envia_un_mensaje_con_adjunto_a_todos()
        NuevaBase(PruebasPrincipal.Datos)
        Dim adjunto As String = Path.Combine(Application.StartupPath, "adjunto.txt")
        File.WriteAllText(adjunto, "contenido")
        Using servidor As New ServidorSmtp
            Enviar("a@uno.es;b@dos.es;c@tres.es", Sub(envio)
                                                       Confirmar(envio, adjunto)
                                                       Assert.True(envio.lblFin.Visible)
                                                   End Sub)
            Dim recibido As String = servidor.Recibido
            ' Three addresses are under the limit of 50, so they all go in one message.
            Assert.Equal(1, Regex.Matches(recibido, "MESSAGE FOLLOWS").Count)
            ' The display name comes from txtNomRemitente and the address from the saved account,
            ' as Envio builds From.
            Assert.Contains("From: ""Tienda"" <tienda@ejemplo.es>", recibido)
            Assert.Contains("To: a@uno.es, b@dos.es, c@tres.es", recibido)
            Assert.Contains("Subject: Oferta", recibido)
            Assert.Contains("Hola a todos", recibido)
            ' One attachment even though the dialog was opened again, since that second dialog was
            ' cancelled.
            Assert.Equal(1, Regex.Matches(recibido, "filename=adjunto.txt").Count)
        End Using
    End Sub

    <Fact>
    Sub Mas_direcciones_que_el_limite_salen_en_grupos()
        NuevaBase(PruebasPrincipal.Datos)
        ' With a limit of 2, five addresses make groups of 2, 2 and 1, so three messages arrive.
        cMaxMailMinute = 2
        Try
            Using servidor As New ServidorSmtp
                Enviar("a1@x.es;a2@x.es;a3@x.es;a4@x.es;a5@x.es", Sub(envio)
                                                                       Confirmar(envio)
                                                                       Assert.Equal("5 de 5", envio.lblCuentaEnvios.Text)
                                                                   End Sub)
                Dim destinos = From m As Match In Regex.Matches(servidor.Recibido, "^To: (.*)$", RegexOptions.Multiline) Select m.Groups(1).Value.Trim
                ' Sorted before comparing, so the order in which the groups reach the server does
                ' not matter.
                Assert.Equal({"a1@x.es, a2@x.es", "a3@x.es, a4@x.es", "a5@x.es"}, destinos.OrderBy(Function(d) d).ToArray)
            End Using
        Finally
            cMaxMailMinute = 50
        End Try
    End Sub

    <Fact>
    Sub Sin_servidor_el_envio_falla_y_el_programa_sigue()
        NuevaBase(PruebasPrincipal.Datos)
        ' No server listens on the port, so the send fails; Envio reports it on the error output,
        ' and the form still reaches its end and shows Button3.
        Enviar("a@uno.es", Sub(envio)
                               Confirmar(envio)
                               Assert.True(envio.Button3.Visible)
                           End Sub)
    End Sub

    ''' <summary>With no credentials frmEnvio asks frmConfigEmail; the panel saves others; both are
    ''' read back on the next open; a public account saves with its hidden server box empty.</summary>
    <Fact>
    Sub Cuenta_y_credenciales_se_guardan_y_se_leen()
        ' With no rows there is no saved account, so opening frmEnvio brings up frmConfigEmail,
        ' which the second lambda answers.
        NuevaBase()
        Enviar("a@uno.es", Sub(envio)
                               Assert.Equal("tienda@ejemplo.es", envio.txtRemitente.Text)
                               Llamar(envio, "Button1_Click")
                               envio.txtUsuario.Text = "ventas@ejemplo.es"
                               envio.txtContraseña.Text = "secreta"
                               Llamar(envio, "cmdGuardar_Click")
                           End Sub,
               Sub(config)
                   config.txtUsuario.Text = "tienda@ejemplo.es"
                   config.txtContraseña.Text = "clave"
                   Llamar(config, "cmdOk_Click")
               End Sub)
        Dim pidioCuenta As Boolean
        ' The second open reads the account saved in the panel and asks for none, which
        ' pidioCuenta checks.
        Enviar("a@uno.es", Sub(envio)
                               Assert.Equal("ventas@ejemplo.es", envio.txtRemitente.Text)
                               Assert.Equal("secreta", mailContraseña)
                           End Sub,
               Sub(config) pidioCuenta = True)
        Assert.False(pidioCuenta)

        Dim cuenta As New frmConfigEmail(frm.conexion, "", "", objAyuda, "Español")
        Mostrar(cuenta, Sub(c)
                            Assert.Equal("tienda@ejemplo.es", c.txtUsuario.Text)
                            Assert.Equal("clave", c.txtContraseña.Text)
                            Assert.Equal("smtp.ejemplo.es", c.txtServidor.Text)
                            Assert.True(c.optPublico.Checked)
                            c.optPrivado.Checked = True
                            c.txtServidor.Text = ""
                            c.optPublico.Checked = True
                            Llamar(c, "cmdOk_Click")
                        End Sub)
        Assert.Equal("tienda@ejemplo.es", cuenta.miUsuario)
    End Sub

    ''' <summary>Groups left over the per-minute limit, one group per timer interval, as hh:mm.</summary>
    <Fact>
    Sub Calcular_TiempoEnvios_cuenta_lo_que_queda()
        NuevaBase()
        Cerrar(Principal())
        Dim envio As New frmEnvio(Enumerable.Range(1, 70).Select(Function(i) i & "@x.es").ToList)
        envio.tmrEnvios.Interval = 60000
        cMaxMailMinute = 1
        Try
            ' 70 addresses, one per group and 60000 ms per group make 70 minutes, shown as 01:10.
            Assert.Equal("01:10", Llamar(envio, "Calcular_TiempoEnvios"))
            ' conta_envio is private, so reflection sets it: with 65 sent, 5 groups of one minute
            ' remain, giving 00:05.
            envio.GetType.GetField("conta_envio", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(envio, 65)
            Assert.Equal("00:05", Llamar(envio, "Calcular_TiempoEnvios"))
        Finally
            cMaxMailMinute = 50
        End Try
    End Sub
End Class
