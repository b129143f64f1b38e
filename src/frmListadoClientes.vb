' Runs a SQL query passed in by the caller through OLE DB into the DataSet table "Clientes" and
' shows it in grid_Clientes, where the unbound Enviar column holds "X" for each ticked row.
' txtEmailsSeleccionados keeps the tick count as text, and its TextChanged handler shows or hides
' the copy, show-ticked and send buttons. The copy, filter and send handlers all read the Enviar
' cells. The constructor must store the query before Load creates dsClientes and calls
' cargarGridClientes.
Public Class frmListadoClientes
    Dim sqlselect As String
    Dim dsClientes As DataSet
    Sub New(ByVal _sql As String, ByVal importevisible As Boolean, ByVal visitasvisible As Boolean, ByVal titulo As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        P.cVariablesGlobales.Instancia.Colorear = New Utilidades.Colorear(P.cVariablesGlobales.Instancia.Conexion, P.cVariablesGlobales.Instancia.Idioma, P.cVariablesGlobales.Instancia.permiso, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "/" & Me.GetType.ToString)
        P.cVariablesGlobales.Instancia.Colorear.ColorearFormulario(Me)

        P.cVariablesGlobales.Instancia.Redimensionar.ObtenerDimensiones(P.cVariablesGlobales.Instancia.AnchoActual, P.cVariablesGlobales.Instancia.AltoActual)

        ' Scales the form from the size held in the global variables, then overwrites those
        ' globals with this form's size after scaling.
        P.cVariablesGlobales.Instancia.Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, P.cVariablesGlobales.Instancia.AnchoActual, P.cVariablesGlobales.Instancia.AltoActual, True)

        P.cVariablesGlobales.Instancia.AnchoActual = Me.Width
        P.cVariablesGlobales.Instancia.AltoActual = Me.Height

        configurarIdiomas()

        ' verificar los colores obtenidos del fichero xml
        P.cVariablesGlobales.Instancia.obtColorLetraBotonesDesactivado = P.cVariablesGlobales.Instancia.Colorear.Obtenercolorletra

        P.cVariablesGlobales.Instancia.ColorBotonSalir = Me.cmd_Salir.FlatAppearance.BorderColor
        sqlselect = _sql
        ' These lookups by name only work after InitializeComponent has built the columns.
        Me.grid_Clientes.Columns("Importe").Visible = importevisible
        Me.grid_Clientes.Columns("Visitas").Visible = visitasvisible
        Me.lblTitulo.Text = titulo
    End Sub

    Private Sub configurarIdiomas()
        ' Translation is skipped when the current language equals the default constant.
        If P.cVariablesGlobales.Instancia.IdiomaVariable <> ct_idioma_Por_defecto Then
            P.cVariablesGlobales.Instancia.Idiomas = New Utilidades.Idiomas
            P.cVariablesGlobales.Instancia.Idiomas.TraducirFormulario(P.cVariablesGlobales.Instancia.Conexion, Me)
        End If
    End Sub

    Private Sub frmListadoClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' dsClientes is created only here, so cargarGridClientes and cmdSoloValidos_Click need
        ' Load to have run first.
        dsClientes = New DataSet
        cargarGridClientes()
    End Sub
    ''' <summary>
    ''' Carga el grid con los prospectos que cumplen las condiciones de búsqueda
    ''' </summary>
    Public Sub cargarGridClientes()
        ' cargar el cdataset con los clientes y sus emails
        Dim DBAdapter As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter(sqlselect, P.cVariablesGlobales.Instancia.Conexion)
        ' Reset drops the previous tables, so Fill builds "Clientes" again instead of adding rows
        ' to the old result.
        dsClientes.Reset()

        DBAdapter.Fill(dsClientes, "Clientes")
        Me.grid_Clientes.DataSource = dsClientes.Tables("Clientes")
        ' Option Strict is off, so the integer count is converted to text implicitly.
        txtCantidad.Text = dsClientes.Tables("Clientes").Rows.Count
        ordenarcolumnas()

        ' Enviar has no DataPropertyName, so each new load starts every row as an empty, unticked
        ' cell.
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            fila.Cells("Enviar").Value = ""
        Next
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        'se cierra la ventana
        Me.Close()
    End Sub

    Private Sub cmdSoloValidos_Click(sender As Object, e As EventArgs) Handles cmdSoloValidos.Click
        Dim sqlWhere As String = "('x')"
        sqlselect = sqlselect.Replace("('todos')", sqlWhere)
        ' recalcular la variable que guarda el parámetro del WHERE
        Dim DBAdapter As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter(sqlselect, P.cVariablesGlobales.Instancia.Conexion)
        dsClientes.Reset()

        DBAdapter.Fill(dsClientes, "Clientes")
        Me.grid_Clientes.DataSource = dsClientes.Tables("Clientes")
        txtCantidad.Text = dsClientes.Tables("Clientes").Rows.Count
        ordenarcolumnas()

        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            fila.Cells("Enviar").Value = ""
        Next
        Me.txtEmailsSeleccionados.Text = "0"
    End Sub

    Private Sub txtEmailsSeleccionados_TextChanged(sender As Object, e As EventArgs) Handles txtEmailsSeleccionados.TextChanged
        Dim mostrar As Boolean = False
        ' Empty text counts as zero, so all three buttons stay hidden.
        If txtEmailsSeleccionados.Text.Length > 0 Then
            If CInt(txtEmailsSeleccionados.Text) > 0 Then
                mostrar = True
            End If
        End If
        cmdCopiarEmails.Visible = mostrar
        cmdMostrarSeleccionados.Visible = mostrar
        cmdEnviarEmail.Visible = mostrar
    End Sub

    Public Function IsValidEmail(ByVal email As String) As Boolean
        If email <> String.Empty Then
            Dim mail As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex("^[A-Za-z][\w\.-]*@[A-Za-z0-9][\w\.-]*\.[A-Za-z][A-Za-z\.]*[A-Za-z]$")
            Dim coincidencia As System.Text.RegularExpressions.Match = mail.Match(email)
            ' A failed match has no captures, so the count is above zero only on a match.
            Return (coincidencia.Captures.Count > 0)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the on-screen order without changing the column collection, so CodigoCliente is shown
    ''' third although it is declared first.
    ''' </summary>
    Private Sub ordenarcolumnas()
        Me.grid_Clientes.Columns("Nombre").DisplayIndex = 0
        Me.grid_Clientes.Columns("Apellidos").DisplayIndex = 1
        Me.grid_Clientes.Columns("CodigoCliente").DisplayIndex = 2
        Me.grid_Clientes.Columns("Email").DisplayIndex = 3
        Me.grid_Clientes.Columns("Importe").DisplayIndex = 4
        Me.grid_Clientes.Columns("Visitas").DisplayIndex = 5
        Me.grid_Clientes.Columns("Enviar").DisplayIndex = 6
    End Sub

    Private Sub grid_Clientes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid_Clientes.CellClick
        ' Reads the counter as zero when it is empty.
        Dim num As Integer = IIf(txtEmailsSeleccionados.Text.Length = 0, 0, txtEmailsSeleccionados.Text)
        ' RowIndex -1 is the header, so header clicks toggle nothing. Example: with the counter at
        ' 2, clicking an unticked cell sets "X" and the counter to 3.
        If e.ColumnIndex = Me.grid_Clientes.Columns("Enviar").Index And e.RowIndex >= 0 Then
            If grid_Clientes.Rows(e.RowIndex).Cells("Enviar").Value = "X" Then
                grid_Clientes.Rows(e.RowIndex).Cells("Enviar").Value = ""
                txtEmailsSeleccionados.Text = num - 1
            Else
                grid_Clientes.Rows(e.RowIndex).Cells("Enviar").Value = "X"
                txtEmailsSeleccionados.Text = num + 1
            End If
        End If
    End Sub

    Private Sub cmdCopiarEmails_Click(sender As Object, e As EventArgs) Handles cmdCopiarEmails.Click
        Dim sCorreos As String = ""
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            If fila.Cells("Enviar").Value = "X" Then
                sCorreos = sCorreos & fila.Cells("Email").Value.ToString & ";"
            End If
        Next
        If sCorreos.Length > 0 Then
            sCorreos = sCorreos.Substring(0, sCorreos.Length - 1)
        End If
        Me.txtSeleccionados.Text = sCorreos
        ' Places the hidden panel over the grid area, and SelectAll leaves the text ready to copy.
        Me.frListaCorreos.Location = Me.frHijo.Location
        Me.frListaCorreos.Visible = True
        Me.txtSeleccionados.SelectAll()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.txtSeleccionados.Text = ""
        Me.frListaCorreos.Visible = False
    End Sub

    ''' <summary>
    ''' Only rows with "X" stay visible. Ticks are kept, so copy and send still see the same rows.
    ''' </summary>
    Private Sub cmdMostrarSeleccionados_Click(sender As Object, e As EventArgs) Handles cmdMostrarSeleccionados.Click
        Me.grid_Clientes.CurrentCell = (From fila As DataGridViewRow In Me.grid_Clientes.Rows Where fila.Cells("Enviar").Value = "X" Select fila.Cells("Enviar")).FirstOrDefault
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            If fila.Cells("Enviar").Value = "X" Then
                fila.Visible = True
            Else
                fila.Visible = False
            End If
        Next
        Me.cmdMostrarTodos.Location = Me.cmdMostrarSeleccionados.Location
        Me.cmdMostrarSeleccionados.Visible = False
        Me.cmdMostrarTodos.Visible = True
    End Sub

    Private Sub cmdMostrarTodos_Click(sender As Object, e As EventArgs) Handles cmdMostrarTodos.Click
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            fila.Visible = True
        Next
        Me.cmdMostrarSeleccionados.Visible = True
        Me.cmdMostrarTodos.Visible = False
    End Sub

    Private Sub cmdEnviarEmail_Click(sender As Object, e As EventArgs) Handles cmdEnviarEmail.Click
        Dim listaCorreos As New List(Of String)
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            If fila.Cells("Enviar").Value = "X" Then
                listaCorreos.Add(fila.Cells("Email").Value.ToString)
            End If
        Next
        ' ShowDialog blocks, so this form is shown again only after frmEnvio closes.
        Me.Hide()

        Dim frm As New frmEnvio(listaCorreos)
        frm.ShowDialog()
        frm.Dispose()
        Me.Show()

    End Sub

    Private Sub cmd_Ayuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click
        Dim idayuda As String = ""
        ' In any other language idayuda stays empty when it is passed to AbrirAyuda.
        If P.cVariablesGlobales.Instancia.IdiomaVariable = ct_Idioma_Español Then
            idayuda = ct_IdAyuda_FacturacionListVentas
        End If
        P.cVariablesGlobales.Instancia.AyudaImportado.AbrirAyuda(idayuda, Application.StartupPath + "\..")
    End Sub

    Private Sub chkMarcarTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkMarcarTodos.CheckedChanged
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            fila.Cells("Enviar").Value = IIf(Me.chkMarcarTodos.Checked, "X", "")
        Next
        If Me.chkMarcarTodos.Checked Then
            ' RowCount includes rows hidden by the show-ticked filter, so every row is ticked and
            ' counted.
            txtEmailsSeleccionados.Text = Me.grid_Clientes.RowCount
        Else
            txtEmailsSeleccionados.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Sorting clears every tick. Setting the counter to "0" makes the TextChanged handler hide the
    ''' dependent buttons.
    ''' </summary>
    Private Sub grid_Clientes_Sorted(sender As Object, e As EventArgs) Handles grid_Clientes.Sorted
        For Each fila As DataGridViewRow In Me.grid_Clientes.Rows
            fila.Cells("Enviar").Value = ""
        Next
        Me.txtEmailsSeleccionados.Text = "0"
    End Sub

End Class
