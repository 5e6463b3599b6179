<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' One test a job, through the program's own classes as the program joins them. They run under Xvfb,
''' from beside the program, so that Application.StartupPath finds its recursos; none waits on a message box.
''' </summary>
<TestFixture>
Public Class Trabajos

    ''' <summary>
    ''' Ends with a separator so that file names can be appended with &amp;, as the PDF check below
    ''' does.
    ''' </summary>
    Private ReadOnly Recursos As String = Path.Combine(Application.StartupPath, "recursos") & Path.DirectorySeparatorChar

    Private Function CarpetaTemporal() As String
        ' The random folder is not created here: tests that need it to exist beforehand create it
        ' themselves, and it also ends with a separator for appending names.
        Return Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
    End Function

    ''' <summary>Runs the action, closes every window besides Ventana that opens meanwhile and returns the first of them.</summary>
    Private Function PrimeraVentanaQueAbre(ByVal Ventana As Form, ByVal Accion As Action) As Form
        Dim Abierta As Form = Nothing
        Dim Reloj As New Timer With {.Interval = 100}
        ' This Timer has Tick and Interval, so it is the Windows Forms timer, whose Tick arrives
        ' only while the message loop runs. Windows are therefore caught only while Accion is
        ' inside a modal loop such as ShowDialog or a message box.
        AddHandler Reloj.Tick, Sub()
                                   ' ToList copies the forms first, because closing one removes it
                                   ' from OpenForms while the loop is still walking it.
                                   For Each Otra As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Ventana).ToList()
                                       If Abierta Is Nothing Then Abierta = Otra
                                       Otra.Close()
                                   Next
                               End Sub
        Reloj.Start()
        Accion()
        ' Disposing stops the timer, so it cannot close windows opened by later tests.
        Reloj.Dispose()
        Return Abierta
    End Function

    <Test>
    Public Sub ElInicioSinUnaContraclaveValidaAbreElRegistro()
        Dim dset As New DynamicSettings
        ' "clave" has no digits, so the Verhoeff loop never runs: c stays 0, inv(0) gives
        ' ChecksumNumber 0, and "0" is not the empty ClaveB. Nothing is saved, because Guardar is
        ' False.
        dset.AddSetMySetting("ClaveA2099", "clave", True, False)
        dset.AddSetMySetting("ClaveB2099", "", True, False)
        ' Only the first comma field, 2099, becomes the year, so "otro" is ignored.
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

    <Test>
    Public Sub InstalarHTMLExtraeLaBaseCifradaContandoHastaCero()
        Dim Destino As String = CarpetaTemporal()
        Try
            Using Ventana As New InstalarHTML("GaltedorHTML-I.zip", "Web Pages\GALTEDOR-I_2014.html", Recursos, Destino)
                Assert.That(Ventana.ShowDialog(), [Is].EqualTo(DialogResult.OK))
                Assert.That(Ventana.Label3.Text, Does.EndWith("[0]"))
            End Using
            ' Extraction keeps the folders of each entry, so the page lands under Destino\Web
            ' Pages.
            Assert.That(File.ReadAllText(Path.Combine(Destino, "Web Pages", "GALTEDOR-I_2014.html")), Does.Contain("<h1>"))
        Finally
            If Directory.Exists(Destino) Then Directory.Delete(Destino, True)
        End Try
    End Sub

    <Test>
    Public Sub CancelarLaInstalacionBorraElDestino()
        Dim Destino As String = CarpetaTemporal()
        ' The folder exists before the dialog opens, so its absence afterwards shows that
        ' cancelling deleted it.
        Directory.CreateDirectory(Destino)
        Using Ventana As New InstalarHTML("GaltedorHTML-I.zip", "Web Pages\GALTEDOR-I_2014.html", Recursos, Destino)
            ' Shown fires inside ShowDialog, so the click comes while the installation window is
            ' already running.
            AddHandler Ventana.Shown, Sub() Ventana.Button1.PerformClick()
            Assert.That(Ventana.ShowDialog(), [Is].EqualTo(DialogResult.Cancel))
        End Using
        Assert.That(Directory.Exists(Destino), [Is].False)
    End Sub

    <Test>
    Public Sub UnZipQueNoSeExtraeNoDaLaInstalacionPorBuenaYBorraElDestino()
        Dim Origen As String = CarpetaTemporal()
        Dim Destino As String = CarpetaTemporal()
        Directory.CreateDirectory(Destino)
        Directory.CreateDirectory(Origen)
        ' This text is not a zip archive, so opening it fails and the error message is the window
        ' PrimeraVentanaQueAbre must find and close.
        File.WriteAllText(Origen & "roto.zip", "no es un zip")
        Dim Resultado As DialogResult
        Using Ventana As New InstalarHTML("roto.zip", "Web Pages\GALTEDOR-I_2014.html", Origen, Destino)
            Assert.That(PrimeraVentanaQueAbre(Ventana, Sub() Resultado = Ventana.ShowDialog()), [Is].Not.Null, "el mensaje del error")
        End Using
        Directory.Delete(Origen, True)
        Assert.That(Resultado, [Is].EqualTo(DialogResult.Cancel))
        Assert.That(Directory.Exists(Destino), [Is].False)
    End Sub

    <Test>
    Public Sub PrincipalAbreLaBaseInstaladaEnElNavegador()
        Dim Datos As String = Path.Combine(Application.StartupPath, "datos")
        ' The whole datos folder beside the program is deleted at the end, so it must not hold
        ' real data when the tests run.
        Directory.CreateDirectory(Path.Combine(Datos, "Web Pages"))
        File.WriteAllText(Path.Combine(Datos, "Web Pages", "GALTEDOR-I_2014.html"), "<h1>GALTEDOR</h1>")
        Try
            Using Ventana As New Principal("2014")
                Assert.That(Ventana.BackgroundImage, [Is].Not.Null)
                ' PerformClick does nothing unless the button can be selected, which needs the
                ' form shown; the same holds for Indices.
                Ventana.Show()
                Assert.That(PrimeraVentanaQueAbre(Ventana, AddressOf Ventana.ButtonHTML.PerformClick), [Is].TypeOf(Of Browser))
            End Using
        Finally
            Directory.Delete(Datos, True)
        End Try
    End Sub

    <Test>
    Public Sub IndicesSeAbreSobreSuFondoYVolverLoCierra()
        Using Ventana As New Indices
            Assert.That(Ventana.BackgroundImage, [Is].Not.Null)
            Ventana.Show()
            Ventana.ButtonSalir.PerformClick()
            Assert.That(Ventana.Visible, [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub LosPdfQueAbrenLosBotonesVanJuntoAlPrograma()
        ' Each of these PDFs must be copied into recursos beside the test binaries.
        For Each Nombre As String In {"Nota uso.pdf", "INDICE_Materiales_GALTEDOR.pdf", "INDICE_Descompuestos_GALTEDOR.pdf"}
            Assert.That(File.Exists(Recursos & Nombre), Nombre)
        Next
    End Sub

End Class
