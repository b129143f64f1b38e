' Stand-in for the company's Utilidades library, which cannot be had here: only the members the
' forms call, written from those calls. ConexionBD runs SQL on the OLE DB replacement; Colorear,
' Redimensionar and Idiomas read their settings from Configuracion.mdb; Utilidades1 is the licence
' check and always refuses.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class ConexionBD
        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Opens Configuracion.mdb beside the exe, with the same string as frmPrincipal.</summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Configuracion.mdb")
            cn.Open()
            Return New ConexionBD(cn)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Dim tabla As New DataTable
            Call New OleDbDataAdapter(sql, _conexion).Fill(tabla)
            Return tabla.CreateDataReader()
        End Function

        Public Sub GrabacionBD(ByVal sql As String)
            Dim abierta As Boolean = _conexion.State = ConnectionState.Open
            If Not abierta Then _conexion.Open()
            Using cmd As New OleDbCommand(sql, _conexion)
                cmd.ExecuteNonQuery()
            End Using
            If Not abierta Then _conexion.Close()
        End Sub

        ''' <summary>UPDATE tabla SET campos, with the WHERE only when condicion is given; the other
        ''' arguments are not used here.</summary>
        Public Sub Update_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal bdRemota As String, ByVal remota As Boolean,
                                   ByVal condicion As String, ByVal registrar As Boolean, ByVal usuario As String,
                                   ByVal programa As String, ByVal formulario As String, ByVal idRegistro As Integer)
            GrabacionBD("UPDATE " & tabla & " SET " & campos & If(condicion <> "", " WHERE " & condicion, ""))
        End Sub
    End Class

    ''' <summary>Reads one value of the first configuracion row, or Nothing.</summary>
    Friend Module Ajustes
        Friend Function LeerAjuste(ByVal conexion As OleDbConnection, ByVal columna As String) As Object
            Dim tr As DataTableReader = New ConexionBD(conexion).ConsultaBD_DataTableReader("select " & columna & " from configuracion")
            If tr.Read AndAlso Not IsDBNull(tr(0)) Then Return tr(0)
            Return Nothing
        End Function
    End Module

    Public Class Colorear
        Public Idioma As String

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String, ByVal clave As String)
            Idioma = CStr(LeerAjuste(conexion, "idioma"))
        End Sub

        Public Function Obtenercolorletra() As Color
            Return Color.FromArgb(51, 51, 51)
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Color.FromArgb(91, 155, 213)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Color.DarkGray
        End Function

        ''' <summary>Text boxes take the letter colour and flat buttons the scheme's border colour.</summary>
        Public Sub ColorearFormulario(ByVal contenedor As Control)
            For Each control As Control In contenedor.Controls
                If TypeOf control Is TextBox Then control.ForeColor = Obtenercolorletra()
                If TypeOf control Is Button AndAlso CType(control, Button).FlatStyle = FlatStyle.Flat Then
                    CType(control, Button).FlatAppearance.BorderColor = ObtenerColor_Foco()
                End If
                ColorearFormulario(control)
            Next
        End Sub
    End Class

    Public Class Redimensionar
        Private ReadOnly _ancho, _alto As Double

        ''' <summary>The size to scale forms to comes from configuracion (ancho, alto); empty leaves
        ''' every form at its designed size.</summary>
        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal procesador As String)
            _ancho = CDbl(If(LeerAjuste(conexion, "ancho"), 0))
            _alto = CDbl(If(LeerAjuste(conexion, "alto"), 0))
        End Sub

        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            If _ancho > 0 And _alto > 0 Then
                ancho = _ancho
                alto = _alto
            End If
        End Sub

        ''' <summary>Scales the form and its controls from the old size to the new one.</summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoAnterior As Double, ByVal altoAnterior As Double,
                                 ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal proporcional As Boolean)
            If anchoAnterior <= 0 Or altoAnterior <= 0 Or anchoNuevo <= 0 Or altoNuevo <= 0 Then Exit Sub
            If anchoAnterior = anchoNuevo And altoAnterior = altoNuevo Then Exit Sub
            formulario.Scale(New SizeF(CSng(anchoNuevo / anchoAnterior), CSng(altoNuevo / altoAnterior)))
        End Sub

        Public Sub AbrirAyuda(ByVal seccion As String, ByVal ruta As String)
            ruta = ruta.Replace("\", "/")
            If IO.File.Exists(ruta) Then
                Process.Start(ruta)
            Else
                MessageBox.Show("No se encuentra la ayuda " & seccion & ": " & ruta, "Ayuda", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub
    End Class

    Public Class Idiomas
        ''' <summary>Replaces each control's text by its translation into the language in use
        ''' (configuracion.idioma) from traducciones; texts without one stay.</summary>
        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal contenedor As Control)
            Dim idioma As String = CStr(LeerAjuste(conexion, "idioma"))
            For Each control As Control In contenedor.Controls
                If control.Text <> "" Then
                    Dim cmd As New OleDbCommand("select traduccion from traducciones where idioma = ? and texto = ?", conexion)
                    cmd.Parameters.AddWithValue("idioma", idioma)
                    cmd.Parameters.AddWithValue("texto", control.Text)
                    Dim tabla As New DataTable
                    Call New OleDbDataAdapter(cmd).Fill(tabla)
                    If tabla.Rows.Count > 0 Then control.Text = tabla.Rows(0)(0).ToString
                End If
                TraducirFormulario(conexion, control)
            Next
        End Sub
    End Class

    Public Class Comprobaciones
        ''' <summary>Digits and control keys pass; any other key becomes Chr(0).</summary>
        Public Function textoSoloNumeros(ByVal tecla As Char) As Char
            If Char.IsDigit(tecla) Or Char.IsControl(tecla) Then Return tecla
            Return Chr(0)
        End Function

        ''' <summary>Digits, one decimal separator and at most decimales decimals.</summary>
        Public Function textoNumerico(ByVal tecla As Char, ByVal sender As Object, ByVal decimales As Integer) As Char
            If Char.IsControl(tecla) Then Return tecla
            Dim caja As TextBox = sender
            Dim separador As Integer = caja.Text.IndexOfAny(New Char() {","c, "."c})
            If tecla = "," Or tecla = "." Then Return If(separador < 0 And decimales > 0, tecla, Chr(0))
            If Not Char.IsDigit(tecla) Then Return Chr(0)
            If separador >= 0 AndAlso caja.SelectionStart > separador AndAlso caja.Text.Length - separador > decimales Then Return Chr(0)
            Return tecla
        End Function
    End Class

    ''' <summary>The licence check. This stand-in knows no licence: no type passes and no dates are
    ''' valid, whatever it is given.</summary>
    Public Class Utilidades1
        Public Sub New(ByVal conexion As ConexionBD, ByVal disco As String, ByVal procesador As String, ByVal nombreBD As String, ByVal ruta As String)
        End Sub

        Public Function ObtenerTipoLic() As Integer
            Return 0
        End Function

        Public Function ComprobarFechas(ByVal tipoLic As Integer) As Boolean
            Return False
        End Function
    End Class

    Public Module Pantallas
        ''' <summary>Mutes a panel: it stays hidden until something shows it.</summary>
        Public Sub PantallaMuteada(ByVal panel As Control)
            panel.Visible = False
        End Sub
    End Module

End Namespace
