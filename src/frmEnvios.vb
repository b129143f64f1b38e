' Sets up an e-mail form and pre-fills its recipients box from the list of addresses it is given.
' The constructor runs the designer setup first, then colours the form, rescales it to the screen,
' translates its texts and joins the addresses. That order matters: colouring, resizing and
' translating act on controls that exist only after InitializeComponent, and Traducir reads
' Colorear.Idioma, so Colorear must be assigned before it runs. Afterwards the screen-size
' variables hold the form's scaled size, and ListaDirecciones holds the caller's list.
Imports Utilidades
Imports System.Threading

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEnvio
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Dim bdConexion As ConexionBD

    Private Ruta, ConexionBBDD, CadenaConexionBBDD As String
    ''' <summary>
    ''' Holds the caller's list object itself, not a copy, so later changes the caller makes to that
    ''' list are seen here too.
    ''' </summary>
    Private ListaDirecciones As List(Of String)
    Private Mensaje_NoSeleccionadoRegistro, Mensaje_ConfirmacionEliminacion As Integer
    Private ListaAdjuntos As List(Of String)
    Private Envio As Envio

    ''' <summary>
    ''' direcciones must not be Nothing, because the For Each below would throw; an empty list
    ''' leaves the recipients box with its designer text.
    ''' </summary>
    Public Sub New(ByVal direcciones As List(Of String))

        ' Both message numbers are set before InitializeComponent, so they are already available
        ' to anything that runs during the designer setup.
        Mensaje_NoSeleccionadoRegistro = 4251
        'Mensaje(4251)="No ha seleccionado ningún registro"


        Mensaje_ConfirmacionEliminacion = 4255
        'Mensaje(4255)="¿Está seguro que desea eliminar el borrar el elemento seleccionado?"

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Estos parametros auxiliares son utilizados para
        'colorear el formulario con el color de fondo correcto.                                              

        Colorear = New Colorear(Bd, ConnAutentificacion, Form_Err, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "\" & Autentificacion.NombreAplicacion & "\" & Me.GetType.ToString)
        ' Colorear is built and applied only after InitializeComponent, so it finds every control
        ' already created.
        Colorear.ColorearFormulario(Me)
        'Este procedimiento se encarga de determinar el tamaño del formulario que se va a importar ajustandolo
        'ah la resolucion del PC que estemos usando.


        'Obtener el tamaño del formulario Padre.


        RedimensionarFormulario.ObtenerDimensiones(Resolucion_Pantalla_Anchura, Resolucion_Pantalla_Altura)


        ' Scales from the designer width and height to the screen size read just above; the last
        ' argument is the negation of cn_manual.
        RedimensionarFormulario.CambiarTamaño(Me, Me.Width, Me.Height, Resolucion_Pantalla_Anchura, Resolucion_Pantalla_Altura, Not cn_manual)

        'almacenamos el tamaño del formulario en las siguientes variables para poderlas usar en el Resize
        'ya que perdemos este valor al cambiar. 
        Resolucion_Pantalla_Anchura = Me.Width
        ' Together with the line above, this overwrites the screen values read by
        ' ObtenerDimensiones, so from here on both variables hold the form's scaled width and
        ' height, not the screen resolution.
        Resolucion_Pantalla_Altura = Me.Height

        ' Runs after colouring because Traducir depends on Colorear.Idioma.
        Traducir()
        'Este metodo sirve para que cuando se acceda a un formulario el Botón de salir coja la imagen correcta
        ColorOriginal = Colorear.Obtenercolorletra
        ' Read after ColorearFormulario, so it stores the exit button's border colour as it stands
        ' once colouring is done, not necessarily the designer value.
        ColorBotonSalir = cmd_Salir.FlatAppearance.BorderColor
        ListaDirecciones = direcciones
        ' Example: with the list {"a@x", "b@y"} and an empty box, the first pass writes "a@x" with
        ' no separator and the second gives "a@x;b@y".
        For Each direccion As String In direcciones
            ' The semicolon is added only when the box already has text, so a box with designer
            ' text would get a separator before the first address too.
            Me.txtDirecciones.Text = txtDirecciones.Text & IIf(txtDirecciones.Text.Length > 0, ";", "") & direccion
        Next

    End Sub

    'Esta rutina se encarga de mostrar al idioma correcto los textos de la pantalla.
    Private Sub Traducir()

        ' The form keeps its designer texts only when Idioma equals "EN" exactly; every other
        ' value, including an empty one, triggers translation.
        If Colorear.Idioma <> "EN" Then
            ' A new Idiomas object is created on every call, and Idio is replaced each time.
            Idio = New Idiomas
            Idio.TraducirFormulario(Bd, Me)
        End If


    End Sub



End Class
