' Stand-in for the company's Avisos library: the expired-licence dialog and the two warning colours
' that frmEnvio's warnings panel alternates between.
Imports System.Data.OleDb

Namespace Global.Avisos

    Public Class frmModCaducado
        Inherits Form

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String,
                       ByVal tamaño As Utilidades.Redimensionar, ByVal idioma As String)
            Text = "Licencia caducada"
            ClientSize = New Size(360, 120)
            StartPosition = FormStartPosition.CenterScreen
            Dim aviso As New Label With {.Text = "La licencia del programa ha caducado.", .AutoSize = True, .Location = New Point(20, 25)}
            Dim aceptar As New Button With {.Text = "Aceptar", .Location = New Point(140, 70), .DialogResult = DialogResult.OK}
            Controls.Add(aviso)
            Controls.Add(aceptar)
            AcceptButton = aceptar
        End Sub
    End Class

    Public Class Color_Aviso
        Public Shared Function ObtenerColor_Foco() As Color
            Return Color.FromArgb(255, 192, 0)
        End Function

        Public Shared Function ObtenercolorNieto() As Color
            Return Color.FromArgb(255, 230, 153)
        End Function
    End Class

End Namespace
