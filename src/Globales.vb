' Shared state that the forms read: the start (Inicio) fills it from Configuracion.mdb.
Imports System.Data.OleDb

''' <summary>What frmConfigEmail keeps between its constructor and its handlers.</summary>
Public Module frm
    ''' <summary>
    ''' Inicio.Preparar puts the same open connection object here, in Bd, in frmEnvio.ConexionBD and
    ''' in cVariablesGlobales.Instancia.Conexion, so closing or disposing it through any one of
    ''' these names ends it for every form.
    ''' </summary>
    Public conexion As OleDbConnection
    ''' <summary>
    ''' c_disco and c_proc get the disco and procesador of the first configuracion row, or empty
    ''' strings when that table has no rows; c_idioma gets ct_idioma_Por_defecto.
    ''' </summary>
    Public c_disco, c_proc, c_idioma, PathFicheros, IdiomaPrograma As String
    Public c As Utilidades.Colorear
    Public Ar As Utilidades.Redimensionar
    Public t As Utilidades.Idiomas
    Public c_ancho, c_alto As Double
    Public ColorLetra, ColorCabecera As Color
End Module

''' <summary>What frmEnvio reads.</summary>
Public Module Configuracion
    Public Bd As OleDbConnection
    Public ConnAutentificacion, Form_Err As String
    Public Colorear As Utilidades.Colorear
    ''' <summary>
    ''' Preparar puts one Redimensionar object in both fields and in the two Redimensionar fields of
    ''' cVariablesGlobales, so the size read once at the start is shared by all of them.
    ''' </summary>
    Public RedimensionarFormulario, objAyuda As Utilidades.Redimensionar
    Public Resolucion_Pantalla_Anchura, Resolucion_Pantalla_Altura As Double
    Public cn_manual As Boolean
    Public Idio As Utilidades.Idiomas
    Public ColorOriginal, ColorBotonSalir As Color
    Public objConexion As Utilidades.ConexionBD
    Public objConfRegional As Utilidades.Colorear
    Public NomProyecto_Uti As String = "Emails"
    Public NomRemitente_Proy As String = ""
    ''' <summary>
    ''' Envio uses mailUsuario both as the sender address and as the SMTP user name, with
    ''' mailContraseña as the password.
    ''' </summary>
    Public mailUsuario, mailContraseña, mailDirecEmisor As String
    ''' <summary>Per-minute limit: the size of each group that frmEnvio sends.</summary>
    Public cMaxMailMinute As Integer = 50
End Module

Public Module Autentificacion
    Public NombreAplicacion As String = "Emails"
End Module

Public Module Constantes
    ''' <summary>
    ''' The default and the Spanish constant hold the same text, so a start in the default language
    ''' is a start in Spanish.
    ''' </summary>
    Public Const ct_idioma_Por_defecto As String = "Español"
    Public Const ct_Idioma_Español As String = "Español"
    Public Const ct_IdAyuda_FacturacionListVentas As String = "ListadoClientes"
End Module

Namespace P
    ''' <summary>What frmListadoClientes reads, one instance for the program.</summary>
    Public Class cVariablesGlobales
        ''' <summary>
        ''' Created once, on first use of the class; the field cannot be reassigned, but Preparar
        ''' sets the members of this one object and every reader sees them.
        ''' </summary>
        Public Shared ReadOnly Instancia As New cVariablesGlobales
        Public Conexion As OleDbConnection
        Public Colorear As Utilidades.Colorear
        Public Redimensionar, AyudaImportado As Utilidades.Redimensionar
        Public Idiomas As Utilidades.Idiomas
        Public Idioma, IdiomaVariable, permiso As String
        Public AnchoActual, AltoActual As Double
        Public obtColorLetraBotonesDesactivado, ColorBotonSalir As Color
    End Class
End Namespace

Partial Public Class frmEnvio
    ''' <summary>The program's connection, as frmEnvio names it.</summary>
    Friend Shared ConexionBD As OleDbConnection
End Class

Partial Public Class frmPrincipal
    Private Const CAPTION As String = "Emails"
    Private Const CLIENTES As String = "CLIENTES"
    Private Const rutaAyudas As String = "Clientes"
    Private Const barraAyudas As String = "\ayudas\"
    Private Const Ext_Ayuda As String = ".pdf"
    Private Const modAyuda As String = "."
    Private Const desEmp As String = "desEmp"
    ''' <summary>The list's query: its six columns, before the conditions that frmPrincipal adds.
    ''' cmdSoloValidos turns ('todos') into ('x'), keeping only e-mails marked valid.</summary>
    Private Const COLUMNAS As String = "select codCliPot as CodigoCliente, nombre as Nombre, apellidos as Apellidos, email as Email, TotFacCli as Importe, "
    Private Const SOLO_VALIDOS As String = " where ('todos') in ('todos', emailValido) and "
    Private Const SQL_CLIENTES As String = COLUMNAS & "0 as Visitas from clientes" & SOLO_VALIDOS
    ''' <summary>
    ''' The inner join keeps only clients with at least one visitas row, while SQL_CLIENTES lists
    ''' every client with 0 visits.
    ''' </summary>
    Private Const SQL_VISITAS As String = COLUMNAS & "Count(*) as Visitas from clientes inner join visitas on codCliVis = codCliPot" & SOLO_VALIDOS

    Private Conexion, conexionInformes As OleDbConnection
    Private disco, procesador, idiomaResourced, pathFicheros, nombreBD, nombreEmpresa As String
    Private colr As Utilidades.Colorear
    Private tamañoVentana As Utilidades.Redimensionar
    Private traductor As Utilidades.Idiomas
    Private anchoVentana, altoVentana As Double
    Private colorLetra, colorBorde As Color
    Private decimales As Integer
End Class
