''' <summary>Shows the installed HTML price database.</summary>
Public Class Browser

    Public Sub New(ByVal Ruta As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        WebBrowser1.Navigate(Ruta)

    End Sub

End Class
