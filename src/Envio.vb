' Sends one message from the account in mailUsuario through System.Net.Mail. frmEnvio runs Enviar
' on a thread. Host and port come from the program's configuration file (system.net/mailSettings);
' a host found for the account (smtp) takes the host's place.
Imports System.Net
Imports System.Net.Mail

Public Class Envio
    Private ReadOnly nomRemitente, smtp, asunto, mensaje, correos As String
    Private ReadOnly adjuntos As List(Of String)

    Public Sub New(ByVal nomRemitente As String, ByVal smtp As String, ByVal recordar As String, ByVal id_usuario As String,
                   ByVal asunto As String, ByVal mensaje As String, ByVal correos As String, ByVal adjuntos As List(Of String))
        Me.nomRemitente = nomRemitente
        Me.smtp = smtp
        Me.asunto = asunto
        Me.mensaje = mensaje
        Me.correos = correos
        Me.adjuntos = adjuntos
    End Sub

    ''' <summary>A failed send is reported on the error output; it does not end the program.</summary>
    Public Sub Enviar()
        Try
            Using cliente As New SmtpClient(), correo As New MailMessage()
                If Not String.IsNullOrEmpty(smtp) Then cliente.Host = smtp
                cliente.Credentials = New NetworkCredential(mailUsuario, mailContraseña)
                correo.From = New MailAddress(mailUsuario, nomRemitente)
                For Each direccion As String In correos.Split(";"c)
                    If direccion.Trim <> "" Then correo.To.Add(direccion.Trim)
                Next
                correo.Subject = asunto
                correo.Body = mensaje
                For Each archivo As String In adjuntos
                    correo.Attachments.Add(New Attachment(archivo))
                Next
                cliente.Send(correo)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("Envio: " & ex.Message)
        End Try
    End Sub
End Class
