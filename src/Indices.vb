''' <summary>
''' Index screen. Only the materials and cost-breakdown buttons start visible; the other four are
''' hidden in the designer.
''' </summary>
Public Class Indices

    ''' <summary>
    ''' Loads the background from the recursos folder beside the executable; Image.FromFile throws
    ''' if that file is missing, so the form cannot be built without it.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "recursos", "FondoCIECtr.jpg"))

    End Sub

    ''' <summary>
    ''' This is the only handler that closes the screen; every other button leaves it open.
    ''' </summary>
    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each button handler passes one PDF from the recursos folder to Process.Start and returns
    ''' without waiting for it.
    ''' </summary>
    Private Sub ButtonMateriales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMateriales.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_Materiales_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMaquinaria.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_Maquinaria_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonDescompuestos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDescompuestos.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_Descompuestos_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonUnitarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUnitarios.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_unitarios-V.pdf")
    End Sub

    ''' <summary>
    ''' Button1 and Button2 follow the same pattern, each opening its own index PDF.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_Mo_GALTEDOR.pdf")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start(Application.StartupPath + "\recursos\INDICE_Auxiliares_GALTEDOR.pdf")
    End Sub
End Class
