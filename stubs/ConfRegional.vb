' Stand-in for the company's ConfRegional library: the regional-settings window that the flag opens,
' a plain form showing the language it was given.
Imports System.Data.OleDb

Namespace Global.ConfRegional

    Public Class frm_Principal
        Inherits Form

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String,
                       ByVal tamaño As Utilidades.Redimensionar, ByVal idioma As String)
            Text = "Configuración regional"
            ClientSize = New Size(300, 80)
            Controls.Add(New Label With {.Text = "Idioma: " & idioma, .AutoSize = True, .Location = New Point(20, 30)})
        End Sub
    End Class

End Namespace
