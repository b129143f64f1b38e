' Shows a customer selection screen that turns the chosen option into a condition string and opens
' frmListadoClientes with it as a modal dialog. Both constructors end in lanzarPrincipal, which
' builds the controls, applies colours, rescales the form to the stored dimensions and translates
' it when the language is not the original. A shared field holds the one instance that Instance
' hands out, and exiting or failing the licence check in Shown clears it before closing. The
' resize handlers keep anchoVentana and altoVentana as the last applied size, so each rescale goes
' from the old size to the new one.
Imports System.IO
Imports System.Data.OleDb
Imports Utilidades

Public Class frmPrincipal
    ''' <summary>
    ''' Language in which the form is left untranslated; the parameterless constructor always uses
    ''' it.
    ''' </summary>
    Private Const IDIOMA_ORIGINAL As String = "Español"

    Dim c As ConexionBD

    ''' <summary>
    ''' Single form returned by Instance; it is reset to Nothing on exit or a failed licence check
    ''' so the next Instance call builds a new form.
    ''' </summary>
    Private Shared _frmPrincipal As frmPrincipal

    ''' <summary>
    ''' Order matters: Conexion must be set before obtenerNombreBD reads its DataSource, and colr
    ''' and tamañoVentana must exist before lanzarPrincipal uses them. The colour key joins the
    ''' assembly name, modAyuda and the full type name.
    ''' </summary>
    Public Sub New(conexionOrigen As OleDbConnection, discoOrigen As String, proc As String, tamaño As Redimensionar, idiomaTrad As String)
        Conexion = conexionOrigen
        c = New ConexionBD(Conexion)
        disco = discoOrigen
        procesador = proc
        colr = New Colorear(Conexion, disco, procesador, Reflection.Assembly.GetExecutingAssembly.GetName.Name & modAyuda & Me.GetType.ToString)
        tamañoVentana = tamaño
        idiomaResourced = idiomaTrad
        pathFicheros = disco & procesador

        ' Only creates conexionInformes; it is not opened here.
        AbroConexionInformes()

        nombreBD = obtenerNombreBD()
        lanzarPrincipal()

    End Sub

    ''' <summary>
    ''' Reads disk and processor from Configuracion.mdb itself and builds its own Redimensionar;
    ''' unlike the other constructor, its colour key uses Me.Name and the language is always
    ''' IDIOMA_ORIGINAL.
    ''' </summary>
    Public Sub New()

        ObtenerDisco_Procesador(disco, procesador)
        c = ConexionBD.AbrirConexion()
        Conexion = c._conexion
        tamañoVentana = New Redimensionar(Conexion, disco, procesador)
        colr = New Colorear(Conexion, disco, procesador, Reflection.Assembly.GetExecutingAssembly.GetName.Name & modAyuda & Me.Name)
        pathFicheros = disco & procesador

        nombreBD = obtenerNombreBD()
        idiomaResourced = IDIOMA_ORIGINAL

        lanzarPrincipal()
    End Sub

    ''' <summary>
    ''' When a form already exists it is only activated and the arguments are ignored.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, tamaño As Redimensionar, idiomaTrad As String) As frmPrincipal
        Get
            If _frmPrincipal Is Nothing Then
                _frmPrincipal = New frmPrincipal(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _frmPrincipal.Activate()
            End If
            Return _frmPrincipal
        End Get
    End Property

    ''' <summary>
    ''' Must run once per form because InitializeComponent creates every control. The form is scaled
    ''' from its designed size to anchoVentana and altoVentana, then both are overwritten with the
    ''' real size so later resizes start from what is on screen.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        colr.ColorearFormulario(Me)
        tamañoVentana.ObtenerDimensiones(anchoVentana, altoVentana)
        tamañoVentana.CambiarTamaño(Me, Me.Width, Me.Height, anchoVentana, altoVentana, True)
        anchoVentana = Me.Width
        altoVentana = Me.Height
        Traducir()
        colorLetra = colr.Obtenercolorletra
        colorBorde = cmd_Salir.FlatAppearance.BorderColor
    End Sub

    ''' <summary>
    ''' With the original language the controls keep their designer text.
    ''' </summary>
    Private Sub Traducir()
        If idiomaResourced <> IDIOMA_ORIGINAL Then
            traductor = New Utilidades.Idiomas()
            traductor.TraducirFormulario(Conexion, Me)
        End If
    End Sub

    Public Sub AbroConexionInformes()
        Dim cadena As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Configuracion.mdb"
        conexionInformes = New OleDbConnection(cadena)
    End Sub

    ''' <summary>
    ''' Any error while opening is swallowed, so Conexion can be left closed.
    ''' </summary>
    Private Sub AbroConexion()
        Dim cadena As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Configuracion.mdb"
        Conexion = New OleDbConnection(cadena)
        Try
            Conexion.Open()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes the data source file name up to the first dot, e.g. "C:\Datos\clientes.mdb" gives
    ''' "CLIENTES"; with sqloledb or sqlncli in the connection string the database name is used
    ''' instead. The result is uppercased for comparisons such as the one with CLIENTES in
    ''' cmdAyuda_Click.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(Path.GetFileName(Conexion.DataSource), ".")(0)
        If LCase(c._conexion.ConnectionString).Contains("sqloledb") Or LCase(c._conexion.ConnectionString).Contains("sqlncli") Then nombre = Conexion.Database
        Return UCase(nombre)
    End Function

    ''' <summary>
    ''' Reads only the first row of configuracion; with no rows both values stay empty. An error
    ''' opening the file propagates to the caller.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cadena As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Configuracion.mdb"
        Dim cn As New OleDbConnection(cadena)
        cn.Open()
        Dim conBD As New ConexionBD(cn)
        Dim tr As DataTableReader = conBD.ConsultaBD_DataTableReader("select * from configuracion")
        If tr.Read Then
            disco = tr("disco")
            procesador = tr("procesador")
        End If
        cn.Close()
    End Sub


#Region "Botón Salir"


    ''' <summary>
    ''' Clearing the shared field first lets Instance build a fresh form next time.
    ''' </summary>
    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        _frmPrincipal = Nothing
        Me.Close()
    End Sub
#End Region

#Region "Load de la pantalla y todo lo de inicio"
    Private Sub frmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        c = New ConexionBD(Conexion)
        PantallaInicial() 'Para poner la pantalla muteada
        CargarDatosIniciales() 'Para cargar lo que hay que cargar
    End Sub

    Sub PantallaInicial()
        PantallaMuteada(Frame4)
    End Sub

    ''' <summary>
    ''' Reads the first row of varempresa; an empty table leaves both values unchanged. decimales,
    ''' the two decimals of an amount, is later passed to textoNumerico for txtConsumo.
    ''' </summary>
    Public Sub CargarDatosIniciales()
        Dim tr As DataTableReader
        tr = Me.c.ConsultaBD_DataTableReader("select * from varempresa")
        If tr.Read Then
            nombreEmpresa = IIf(IsDBNull(tr(desEmp)), "", tr(desEmp))
            decimales = 2
        End If
    End Sub
#End Region

    ''' <summary>
    ''' And binds tighter than Or, so the form stays open when tipoLic is 1, or when it is 2 and
    ''' ComprobarFechas passes; e.g. type 2 with failing dates shows the expired-licence dialog and
    ''' closes. Neither operator short-circuits, so ComprobarFechas runs even for type 1.
    ''' </summary>
    Private Sub frmPrincipal_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim util As New Utilidades.Utilidades1(c, disco, procesador, nombreBD, Application.StartupPath)
        Dim tipoLic As Integer = util.ObtenerTipoLic()
        If Not (tipoLic = 1 Or util.ComprobarFechas(tipoLic) And tipoLic = 2) Then
            Dim caducado As New Avisos.frmModCaducado(Conexion, disco, procesador, tamañoVentana, idiomaResourced)
            caducado.ShowDialog()
            _frmPrincipal = Nothing
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the size from before the drag as the starting size for ResizeEnd.
    ''' </summary>
    Private Sub frmPrincipal_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        anchoVentana = Me.Width
        altoVentana = Me.Height
    End Sub

    ''' <summary>
    ''' Sets the form back to its pre-drag size and passes both sizes to CambiarTamaño; e.g.
    ''' dragging 800x600 to 1000x750 passes 800x600 as old and 1000x750 as new. The real size then
    ''' becomes the new baseline.
    ''' </summary>
    Private Sub frmPrincipal_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Dim anchoActual As Double = Me.Width
        Dim altoActual As Double = Me.Height
        Me.Width = CInt(anchoVentana)
        Me.Height = CInt(altoVentana)
        tamañoVentana.CambiarTamaño(Me, anchoVentana, altoVentana, anchoActual, altoActual, True)
        anchoVentana = Me.Width
        altoVentana = Me.Height
    End Sub

    ''' <summary>
    ''' Maximizing raises no ResizeEnd, so the same rescale is done here, only for the maximized
    ''' state.
    ''' </summary>
    Private Sub frmPrincipal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If WindowState = FormWindowState.Maximized Then
            Dim anchoActual As Double = Me.Width
            Dim altoActual As Double = Me.Height
            Me.Width = CInt(anchoVentana)
            Me.Height = CInt(altoVentana)
            tamañoVentana.CambiarTamaño(Me, anchoVentana, altoVentana, anchoActual, altoActual, True)
            anchoVentana = Me.Width
            altoVentana = Me.Height
        End If
    End Sub

    ''' <summary>
    ''' One-shot: it disables itself on the first tick and shrinks Frame4 to end just above
    ''' lbIdiomas.
    ''' </summary>
    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 2
    End Sub

    ''' <summary>
    ''' Both help buttons share this handler. The file name is the title text lowercased with spaces
    ''' removed; the first argument is set only when the database name equals CLIENTES.
    ''' </summary>
    Private Sub cmdAyuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click, cmdAyudaHtml.Click
        Dim _Ayuda As String = ""

        If nombreBD = CLIENTES Then _Ayuda = rutaAyudas
        tamañoVentana.AbrirAyuda(_Ayuda, Application.StartupPath & barraAyudas & LCase(Replace(Me.lblTitulo.Text, " ", "")) & Ext_Ayuda)

    End Sub

    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        Dim frmIdiomas As New ConfRegional.frm_Principal(Conexion, disco, procesador, tamañoVentana, idiomaResourced)
        frmIdiomas.Show()
    End Sub

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frmConfig As New frmConfigEmail(Conexion, disco, procesador, tamañoVentana, idiomaResourced, True)
        frmConfig.Show()
    End Sub

    ''' <summary>
    ''' Only one option in Panel1 can be checked. _codigosOK opens the list only when the chosen
    ''' option has valid input; a missing value shows a message, focuses the box and opens nothing.
    ''' </summary>
    Private Sub cmdAceptarSeccion_Click(sender As Object, e As EventArgs) Handles cmdAceptarSeccion.Click
        Dim _codigosOK As Boolean = False
        Dim filtro As String = ""
        Dim _filtro As Boolean = False
        Dim _join As Boolean = False
        Dim _where As String = "visitasCli in ('0','1','2','3','4')"

        If optTodos.Checked = True Then
            _codigosOK = True
        End If

        If optCP.Checked = True Then
            If txtCP.Text.Length > 0 Then
                filtro = " con código postal" & txtCP.Text
                ' Doubling apostrophes keeps the postcode inside its quoted literal.
                _where = _where & " and cp='" & Replace(txtCP.Text, "'", "''") & "'"
                _codigosOK = True

            Else
                MsgBox("Debe indicar un código postal.", MsgBoxStyle.Exclamation, CAPTION)
                txtCP.Focus()
            End If
        End If

        If optConsumo.Checked = True Then
            If txtConsumo.Text.Length > 0 Then
                _filtro = True
                ' The condition is rebuilt here with a trailing order by. A comma becomes a dot
                ' before Val, e.g. "12,5" gives 12.5, which Str writes as " 12.5".
                _where = "visitasCli in ('0','1','2','3','4')"

                If optConsumoMayor.Checked = True Then
                    filtro = " con consumo mayor a " & txtConsumo.Text
                    _where = _where & " and TotFacCli >=" & Str(Val(Replace(txtConsumo.Text, ",", ".")))
                Else
                    filtro = " con consumo menor a " & txtConsumo.Text
                    _where = _where & " and TotFacCli <=" & Str(Val(Replace(txtConsumo.Text, ",", ".")))
                End If
                _where = _where & " order by codCliPot asc;"

                _codigosOK = True
            Else
                MsgBox("Debe indicar un importe de consumo." & vbCrLf & "Introduzca un valor numérico.", vbExclamation + vbOKOnly, CAPTION)
                txtConsumo.Focus()
            End If
        End If

        ' Month list wraps past 12: 15 Nov to 10 Feb is 3 months, giving "11,12,1,2". Day list
        ' follows the calendar: 29 Apr to 2 May is 3 days, giving "29,30,1,2". The two lists are
        ' filtered separately.
        If optCumple.Checked = True Then
            Dim mes As Int32
            Dim meses As String = ""
            Dim dia As Int32
            Dim dias As String = ""

            filtro = " con cumpleaños desde " & dtpDesde.Value.ToShortDateString & " hasta " & dtpHasta.Value.ToShortDateString
            mes = DateDiff(DateInterval.Month, dtpDesde.Value, dtpHasta.Value)
            For ii = 0 To mes
                Dim nummes As Int32
                nummes = Month(dtpDesde.Value) + ii
                If nummes > 12 Then nummes = Month(dtpDesde.Value) + (ii - 12)
                meses = meses & "," & nummes
            Next
            meses = Mid(meses, 2)
            dia = DateDiff(DateInterval.Day, dtpDesde.Value, dtpHasta.Value)

            For kk = 0 To dia
                Dim numd As Int32
                numd = dtpDesde.Value.AddDays(kk).Day
                dias = dias & "," & numd
            Next
            dias = Mid(dias, 2)
            _where = _where & " and Month(fecName) in (" & meses & ") and Day(fecName) in (" & dias & ") ;"
            _codigosOK = True
        End If

        ' Grouped by codCliPot, the visit count is compared in the HAVING; _join is passed to
        ' frmListadoClientes with it.
        If optVisitas.Checked = True Then
            If txtVisitas.Text.Length > 0 Then
                _join = True
                _where = "visitasCli in ('0','1','2','3','4')"
                If optVistasMayor.Checked = True Then
                    filtro = " con más de " & txtVisitas.Text & " visitas"
                    _where = _where & " group by codCliPot having Count(*)" & ">" & Str(Val(txtVisitas.Text))
                Else
                    filtro = " con menos de " & txtVisitas.Text & " visitas"
                    _where = _where & " group by codCliPot having Count(*)" & "<" & Str(Val(txtVisitas.Text))

                End If
                _where = _where & " order by codCliPot asc;"

                _codigosOK = True
            Else
                MsgBox("Debe indicar un número de visitas.", MsgBoxStyle.Exclamation, CAPTION)
                txtVisitas.Focus()
            End If
        End If

        ' The main form is hidden while the list runs as a modal dialog, then shown again.
        If _codigosOK = True Then
            Me.Hide()
            Dim listado As New frmListadoClientes(IIf(_join, SQL_VISITAS, SQL_CLIENTES) & _where, _filtro, _join, filtro)
            listado.ShowDialog()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' sender is an Object, so ForeColor is set through late binding; LostFocus restores the normal
    ''' textbox colour.
    ''' </summary>
    Private Sub txtFiltro_GotFocus(sender As Object, e As EventArgs) Handles txtVisitas.GotFocus, txtConsumo.GotFocus, txtCP.GotFocus
        sender.ForeColor = colr.ObtenerColor_Foco
    End Sub

    ''' <summary>
    ''' Postcode and visits take only what textoSoloNumeros returns; txtConsumo goes through
    ''' textoNumerico with decimales instead.
    ''' </summary>
    Private Sub txtSoloNumerico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVisitas.KeyPress, txtCP.KeyPress

        Dim cm As New Utilidades.Comprobaciones
        e.KeyChar = cm.textoSoloNumeros(e.KeyChar)
    End Sub

    Private Sub txtNumerico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConsumo.KeyPress
        Dim cm As New Utilidades.Comprobaciones
        e.KeyChar = cm.textoNumerico(e.KeyChar, sender, decimales)
    End Sub

    Private Sub txtFiltro_LostFocus(sender As Object, e As EventArgs) Handles txtVisitas.LostFocus, txtConsumo.LostFocus, txtCP.LostFocus
        sender.ForeColor = colr.ObtenercolorTextBox
    End Sub

End Class
