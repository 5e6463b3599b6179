<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' One test a job, through the program's own classes as the program joins them. They run under Xvfb,
''' from beside the program, so that Application.StartupPath finds its recursos; none waits on a message box.
''' </summary>
<TestFixture>
Public Class Trabajos

    <Test>
    Public Sub ElInicioSinUnaContraclaveValidaAbreElRegistro()
        Dim dset As New DynamicSettings
        dset.AddSetMySetting("ClaveA2099", "clave", True, False)
        dset.AddSetMySetting("ClaveB2099", "", True, False)
        Using Ventana As Form = Inicio.Ventana("2099,otro")
            Assert.That(Ventana, [Is].TypeOf(Of Registro))
        End Using
    End Sub

    <Test>
    Public Sub ElRegistroMuestraUnaClaveGenerada()
        Using Ventana As New Registro("2014")
            Assert.That(Ventana.TextBox2.Text, Does.Match("^\d{8}-\d{4}-\d{8}-\d{4}$"))
        End Using
    End Sub

End Class
