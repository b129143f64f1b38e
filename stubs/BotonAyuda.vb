' Stand-in for the company's BotonAyuda control: the help button that the designers place; a click
' opens the address in WebAyuda.
Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "Ayuda"
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Not String.IsNullOrEmpty(WebAyuda) Then Process.Start(WebAyuda)
        End Sub
    End Class

End Namespace
