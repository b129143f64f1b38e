' The start, the main screen's filters and the customer list, on a handful of customers and visits.
Imports System.ComponentModel
Imports Emails

Public Class PruebasPrincipal
    ''' <summary>
    ''' Shared rows loaded before each main-screen test: four customers (code, names, email, a text
    ''' field, postcode, consumption, birth date, a last text field), six visits (customer 1 three,
    ''' customer 2 one, customer 4 two, customer 3 none), one credentials row and one company row.
    ''' Customer 3's address has no @, and customer 4 shares postcode 08001 and has the largest
    ''' consumption yet appears in no expected list below.
    ''' </summary>
    Friend Shared ReadOnly Datos()() As Object = {
        Fila("clientes", 1, "Ana", "Gil", "ana@ejemplo.es", "x", "08001", 100, "1980-12-30", "1"),
        Fila("clientes", 2, "Luis", "Mas", "luis@ejemplo.es", "x", "08002", 500, "1975-01-02", "2"),
        Fila("clientes", 3, "Eva", "Sol", "eva.ejemplo.es", "", "08001", 50, "1990-07-02", "0"),
        Fila("clientes", 4, "Pau", "Vila", "pau@ejemplo.es", "x", "08001", 900, "1980-12-31", "9"),
        Fila("visitas", 1, "2026-01-10"), Fila("visitas", 1, "2026-02-10"), Fila("visitas", 1, "2026-03-10"),
        Fila("visitas", 2, "2026-01-11"), Fila("visitas", 4, "2026-01-12"), Fila("visitas", 4, "2026-01-13"),
        Fila("emails_credenciales", "", "clave", "tienda@ejemplo.es"), Fila("varempresa", "Tienda", 1)}

    ''' <summary>
    ''' Message boxes seen by the watcher in Filtrar; xUnit builds a new instance for each test, so
    ''' the count starts at zero every time.
    ''' </summary>
    Private mensajes As Integer
    ''' <summary>
    ''' Text of the address box of the last send form seen, read before that form is closed.
    ''' </summary>
    Private direcciones As String

    ''' <summary>Chooses on the main screen and accepts: the codes of the rows the list shows, or
    ''' Nothing when no list opened. Message boxes are counted and closed, and so is the licence
    ''' refusal that follows once the main window is shown again.</summary>
    Private Function Filtrar(preparar As Action(Of frmPrincipal), Optional enLista As Action(Of frmListadoClientes) = Nothing) As String
        ' Reloads Datos so every call filters the same customers and visits.
        NuevaBase(Datos)
        Dim codigos As String = Nothing
        Using Vigilar(Sub(f)
                          If TypeOf f Is frmListadoClientes Then
                              Dim lista As frmListadoClientes = f
                              ' Captures the codes while the list is still open, joined in grid
                              ' order from visible rows only; hidden rows do not count.
                              codigos = String.Join(",", From r As DataGridViewRow In lista.grid_Clientes.Rows Where r.Visible Select r.Cells("CodigoCliente").Value)
                              If enLista IsNot Nothing Then enLista(lista)
                          ElseIf TypeOf f Is frmEnvio Then
                              direcciones = CType(f, frmEnvio).txtDirecciones.Text
                          ElseIf TypeOf f Is frmPrincipal Then
                              ' Leaves the main window alone so Cerrar below, not the watcher,
                              ' closes it.
                              Exit Sub
                          ElseIf f.GetType.Name = "MessageBoxForm" Then
                              mensajes += 1
                          End If
                          ' Any other form, the list included, is closed once handled so the
                          ' accept handler can return.
                          f.Close()
                      End Sub)
            Dim pantalla As frmPrincipal = Principal()
            preparar(pantalla)
            ' Accepting is done by calling the click handler itself, so no button needs to be
            ' pressed.
            Llamar(pantalla, "cmdAceptarSeccion_Click")
            Cerrar(pantalla)
        End Using
        ' Stays Nothing when no list form appeared, which Campo_vacio_avisa_y_no_abre_nada relies
        ' on.
        Return codigos
    End Function

    ''' <summary>Checks one option of the main screen, as a click does.</summary>
    Private Sub Elegir(p As frmPrincipal, opcion As String)
        ' Setting every option, not only the chosen one, leaves exactly one checked whatever the
        ' designer default was.
        For Each o As RadioButton In {p.optTodos, p.optCP, p.optConsumo, p.optCumple, p.optVisitas}
            o.Checked = o.Name = opcion
        Next
    End Sub

    <Fact>
    Sub Arranque_muestra_la_ventana_y_la_licencia_caducada_la_cierra()
        NuevaBase()
        Dim principalVisible, caducado As Boolean
        Using Vigilar(Sub(f)
                          If TypeOf f Is Avisos.frmModCaducado Then
                              caducado = True
                              ' Read at the moment the expired notice appears, to show the main
                              ' window was already visible behind it.
                              principalVisible = Application.OpenForms.OfType(Of frmPrincipal).Any(Function(p) p.Visible)
                              f.Close()
                          End If
                      End Sub)
            Inicio.Main()
        End Using
        Assert.True(caducado)
        Assert.True(principalVisible)
        ' After Main returns no main window may remain open, so closing the notice must end the
        ' program's windows.
        Assert.Empty(Application.OpenForms.OfType(Of frmPrincipal))
    End Sub

    ''' <summary>After the load, the consumption is typed key by key through the box's rules.</summary>
    <Theory>
    <InlineData("optTodos", "", "1,2,3")>
    <InlineData("optCP", "08001", "1,3")>
    <InlineData("optConsumo", "100,01", "2")>
    <InlineData("optVisitas", "1", "1")>
    Sub Cada_opcion_lista_los_clientes_que_cumplen(opcion As String, valor As String, esperado As String)
        Assert.Equal(esperado, Filtrar(Sub(p)
                                           Llamar(p, "frmPrincipal_Load")
                                           Elegir(p, opcion)
                                           ' The same value goes into all three boxes; each case's
                                           ' expected codes only hold if the chosen option reads
                                           ' its own box.
                                           p.txtCP.Text = valor
                                           For Each tecla As Char In valor
                                               Dim pulsacion As New KeyPressEventArgs(tecla)
                                               ' Puts the caret at the end, as a person typing
                                               ' would, before the handler judges the key.
                                               p.txtConsumo.SelectionStart = p.txtConsumo.TextLength
                                               Llamar(p, "txtNumerico_KeyPress", p.txtConsumo, pulsacion)
                                               ' The handler rejects a key by turning it into
                                               ' Chr(0); only accepted keys are appended, e.g.
                                               ' "100,01" keeps its comma if the rules allow it.
                                               If pulsacion.KeyChar <> Chr(0) Then p.txtConsumo.Text &= pulsacion.KeyChar
                                           Next
                                           p.txtVisitas.Text = valor
                                       End Sub))
    End Sub

    ''' <summary>From 28 December to 3 January: months 12 and 1, days 28 to 31 and 1 to 3; from
    ''' 29 June to 2 July, June's 30 days end the first month.</summary>
    <Theory>
    <InlineData("2026-12-28", "2027-01-03", "1,2")>
    <InlineData("2026-06-29", "2026-07-02", "3")>
    Sub Cumpleaños_cruza_fin_de_mes_y_de_año(desde As String, hasta As String, esperado As String)
        Assert.Equal(esperado, Filtrar(Sub(p)
                                           Elegir(p, "optCumple")
                                           ' With 28 Dec to 3 Jan, customers 1 (30 Dec) and 2 (2
                                           ' Jan) match; with 29 Jun to 2 Jul, customer 3 (2 Jul)
                                           ' matches, so the end day counts.
                                           p.dtpDesde.Value = Date.Parse(desde)
                                           p.dtpHasta.Value = Date.Parse(hasta)
                                       End Sub))
    End Sub

    <Theory>
    <InlineData("optCP")>
    <InlineData("optConsumo")>
    <InlineData("optVisitas")>
    Sub Campo_vacio_avisa_y_no_abre_nada(opcion As String)
        ' An empty box gives no list, so Filtrar returns Nothing.
        Assert.Null(Filtrar(Sub(p) Elegir(p, opcion)))
        ' Exactly one warning box is shown for the empty field.
        Assert.Equal(1, mensajes)
    End Sub

    <Fact>
    Sub Listado_marca_muestra_copia_envia_filtra_y_ordena()
        Dim visibles = Function(l As frmListadoClientes) String.Join(",", From r As DataGridViewRow In l.grid_Clientes.Rows Where r.Visible Select r.Cells("CodigoCliente").Value)
        Filtrar(Sub(p) Elegir(p, "optTodos"),
                Sub(lista)
                    ' Makes the Enviar cell of Luis's row current, as a real click would, before
                    ' calling the click handler.
                    lista.grid_Clientes.CurrentCell = lista.grid_Clientes.Rows(1).Cells("Enviar")
                    Llamar(lista, "grid_Clientes_CellClick", lista.grid_Clientes, New DataGridViewCellEventArgs(lista.grid_Clientes.Columns("Enviar").Index, 1))
                    Assert.Equal("1", lista.txtEmailsSeleccionados.Text)
                    Assert.True(lista.cmdEnviarEmail.Visible)
                    Llamar(lista, "cmdCopiarEmails_Click")
                    Assert.Equal("luis@ejemplo.es", lista.txtSeleccionados.Text)
                    ' Moves the current cell off the Enviar column before filtering to the marked
                    ' rows.
                    lista.grid_Clientes.CurrentCell = lista.grid_Clientes.Rows(0).Cells("Nombre")
                    Llamar(lista, "cmdMostrarSeleccionados_Click")
                    Assert.Equal("2", visibles(lista))
                    Llamar(lista, "cmdMostrarTodos_Click")
                    lista.chkMarcarTodos.Checked = True
                    ' Marking all sets the count to 3, the customers listed under optTodos.
                    Assert.Equal("3", lista.txtEmailsSeleccionados.Text)
                    Using Vigilar(Sub(f)
                                      If TypeOf f Is frmEnvio Then
                                          direcciones = CType(f, frmEnvio).txtDirecciones.Text
                                          f.Close()
                                      End If
                                  End Sub)
                        Llamar(lista, "cmdEnviarEmail_Click")
                    End Using
                    ' The send form receives every marked address joined by ";", including
                    ' customer 3's address without @.
                    Assert.Equal("ana@ejemplo.es;luis@ejemplo.es;eva.ejemplo.es", direcciones)
                    ' Sorting by name gives Ana, Eva, Luis, clears the marks and hides the send
                    ' button.
                    lista.grid_Clientes.Sort(lista.grid_Clientes.Columns("Nombre"), ListSortDirection.Ascending)
                    Assert.Equal("0", lista.txtEmailsSeleccionados.Text)
                    Assert.False(lista.cmdEnviarEmail.Visible)
                    Llamar(lista, "grid_Clientes_CellClick", lista.grid_Clientes, New DataGridViewCellEventArgs(lista.grid_Clientes.Columns("Enviar").Index, 0))
                    Llamar(lista, "cmdSoloValidos_Click")
                    ' After marking Ana (row 0 after sorting), only valid addresses stay visible:
                    ' Ana 1 and Luis 2, in sorted order.
                    Assert.Equal("1,2", visibles(lista))
                    Assert.False(lista.cmdEnviarEmail.Visible)
                End Sub)
    End Sub

    <Fact>
    Sub IsValidEmail_pide_letra_inicial_arroba_y_dominio()
        NuevaBase()
        Cerrar(Principal())
        ' Built directly, without the main screen, just to call IsValidEmail.
        Dim lista As New frmListadoClientes("", False, False, "")
        ' A dot inside the local part is accepted; a leading digit, a domain with no dot and an
        ' empty string are not.
        Assert.True(lista.IsValidEmail("ana.gil@ejemplo.es"))
        Assert.False(lista.IsValidEmail("1ana@ejemplo.es"))
        Assert.False(lista.IsValidEmail("ana@ejemplo"))
        Assert.False(lista.IsValidEmail(""))
    End Sub
End Class
