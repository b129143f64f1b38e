' The start: opens Configuracion.mdb, fills the shared state the forms read and runs frmPrincipal.
Imports System.Data.OleDb

Public Module Inicio
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(Preparar())
    End Sub

    ''' <summary>Opens the database, fills the shared state and returns the main window.</summary>
    Public Function Preparar() As frmPrincipal
        ' Nothing here catches an exception, so a missing database or a failed query leaves
        ' Preparar and Main never reaches Application.Run.
        Dim conBD As Utilidades.ConexionBD = Utilidades.ConexionBD.AbrirConexion()
        Dim cn As OleDbConnection = conBD._conexion
        Dim disco As String = "", procesador As String = ""
        Dim tr As DataTableReader = conBD.ConsultaBD_DataTableReader("select * from configuracion")
        ' Only the first configuracion row counts; with none, disco and procesador stay empty and
        ' are passed on as empty strings.
        If tr.Read Then
            disco = tr("disco").ToString
            procesador = tr("procesador").ToString
        End If
        Dim tamaño As New Utilidades.Redimensionar(cn, disco, procesador)

        frm.conexion = cn
        frm.c_disco = disco
        frm.c_proc = procesador
        frm.c_idioma = ct_idioma_Por_defecto
        frmEnvio.ConexionBD = cn
        Bd = cn
        RedimensionarFormulario = tamaño
        objAyuda = tamaño
        objConfRegional = New Utilidades.Colorear(cn, disco, procesador, NombreAplicacion)
        With P.cVariablesGlobales.Instancia
            .Conexion = cn
            .Idioma = ct_idioma_Por_defecto
            .IdiomaVariable = ct_idioma_Por_defecto
            .Redimensionar = tamaño
            .AyudaImportado = tamaño
        End With

        ' The main window gets the same connection, size object and default language that were
        ' just put in the shared state.
        Return frmPrincipal.Instance(cn, disco, procesador, tamaño, ct_idioma_Por_defecto)
    End Function
End Module
