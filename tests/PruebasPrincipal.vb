' The start, the main screen's filters and the customer list, on a handful of customers and visits.
Imports System.ComponentModel
Imports Emails

Public Class PruebasPrincipal
    Friend Shared ReadOnly Datos()() As Object = {
        Fila("clientes", 1, "Ana", "Gil", "ana@ejemplo.es", "x", "08001", 100, "1980-12-30", "1"),
        Fila("clientes", 2, "Luis", "Mas", "luis@ejemplo.es", "x", "08002", 500, "1975-01-02", "2"),
        Fila("clientes", 3, "Eva", "Sol", "eva.ejemplo.es", "", "08001", 50, "1990-06-15", "0"),
        Fila("clientes", 4, "Pau", "Vila", "pau@ejemplo.es", "x", "08001", 900, "1980-12-31", "9"),
        Fila("visitas", 1, "2026-01-10"), Fila("visitas", 1, "2026-02-10"), Fila("visitas", 1, "2026-03-10"),
        Fila("visitas", 2, "2026-01-11"), Fila("visitas", 4, "2026-01-12"), Fila("visitas", 4, "2026-01-13"),
        Fila("emails_credenciales", "", "clave", "tienda@ejemplo.es")}

    <Fact>
    Sub Arranque_muestra_la_ventana_y_la_licencia_caducada_la_cierra()
        NuevaBase()
        Dim principalVisible, caducado As Boolean
        Using Vigilar(Sub(f)
                          If TypeOf f Is Avisos.frmModCaducado Then
                              caducado = True
                              principalVisible = Application.OpenForms.OfType(Of frmPrincipal).Any(Function(p) p.Visible)
                              f.Close()
                          End If
                      End Sub)
            Inicio.Main()
        End Using
        Assert.True(caducado)
        Assert.True(principalVisible)
        Assert.Empty(Application.OpenForms.OfType(Of frmPrincipal))
    End Sub

End Class
