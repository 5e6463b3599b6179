Imports ComponentSoft.Compression
Imports System.IO
''' <summary>
''' Main window for one year's data: it opens the bundled PDFs, installs the HTML database from a
''' zip on first use and opens it, and can uninstall it.
''' </summary>
Public Class Principal
#Region "Declaraciones"
    Private _Año As String
    Private _NombreDestinoBC3 As String
    Private _NombreDestinoHTML As String
    Private _NombreOrigenBC3 As String
    Private _NombreOrigenHTML As String
    Private _RutaOrigenBC3 As String
    Private _RutaOrigenHTML As String
    Private _RutaDestinoBC3 As String
    Private _RutaDestinoHTML As String

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The year is built into the folder and file names, so each year has its own copy. For
    ''' example, with Año "2015" the BC3 target is "GaltedorBC3-V\2015\GaltedorBC3-V_2015.bc3" at
    ''' the root of the system drive, and the HTML page is "datos\Web Pages\GALTEDOR-I_2015.html".
    ''' </summary>
    Public Sub New(ByVal Año As String)
        Me.InitializeComponent()
        Me.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "recursos", "FondoGALTEDOR.jpg"))


        ' The drive is found from the system directory, and its Name is the root, such as "C:\".
        ' Adding the separator to the path keeps the string a valid path.
        Dim di As New IO.DriveInfo(Environment.SystemDirectory & IO.Path.DirectorySeparatorChar)
        _Año = Año
        '//BC3
        _RutaOrigenBC3 = Application.StartupPath & "\recursos\"
        ' Paths are joined by plain string concatenation, so each folder field must end with a
        ' backslash.
        _RutaDestinoBC3 = di.Name & "GaltedorBC3-V\" & _Año & "\"
        _NombreOrigenBC3 = "GALTEDOR2014-V.zip"
        _NombreDestinoBC3 = "GaltedorBC3-V_" & _Año & ".bc3"

        '//HTML
        _RutaOrigenHTML = Application.StartupPath & "\recursos\"
        _RutaDestinoHTML = Application.StartupPath & "\datos\"
        _NombreOrigenHTML = "GaltedorHTML-I.zip"
        ' This name is relative to _RutaDestinoHTML. The page is expected in the "Web Pages"
        ' subfolder that the zip produces when it is extracted.
        _NombreDestinoHTML = "Web Pages\GALTEDOR-I_" & _Año & ".html"

    End Sub

#End Region

#Region "Eventos"
    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalir.Click
        ' End stops the whole application, not only this form, so hidden forms such as the
        ' registration window do not keep the process alive.
        Me.Close()
        End
    End Sub

    Private Sub ButtonNota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNota.Click
        Process.Start(Application.StartupPath & "\recursos\Nota uso.pdf")
    End Sub

    Private Sub ButtonEmpresas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmpresas.Click
        Process.Start(Application.StartupPath & "\recursos\COLABORADORESCIEC.pdf")
    End Sub

    Private Sub ButtonHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHTML.Click
        Try

            ' If the target page already exists, the database counts as installed and is opened
            ' directly; otherwise the user is offered the install.
            If IO.File.Exists(_RutaDestinoHTML & _NombreDestinoHTML) Then
                'abrir la base HTML
                Dim Browser As New Browser(_RutaDestinoHTML & _NombreDestinoHTML)
                Browser.ShowDialog()
                Browser.Dispose()
            Else
                'preguntar instalar
                If MsgBox("Está accediendo a la base de datos en HTML por primera vez, la instalación tardará unos minutos, ¿Desea continuar?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then
                    If Not IO.Directory.Exists(_RutaDestinoHTML) Then IO.Directory.CreateDirectory(_RutaDestinoHTML)
                    ' The zip is overwritten, so a second attempt after a failed or cancelled
                    ' install does not throw because the copy already exists.
                    IO.File.Copy(_RutaOrigenHTML & _NombreOrigenHTML, _RutaDestinoHTML & _NombreOrigenHTML, True)
                    ' The browser opens only if the install dialog returns OK; in every case the
                    ' install dialog is disposed afterwards.
                    Dim InstalarHTML As New InstalarHTML(_NombreOrigenHTML, _NombreDestinoHTML, _RutaOrigenHTML, _RutaDestinoHTML)
                    If InstalarHTML.ShowDialog = Windows.Forms.DialogResult.OK Then
                        'abrir la base HTML
                        Dim Browser As New Browser(_RutaDestinoHTML & _NombreDestinoHTML)
                        Browser.ShowDialog()
                        Browser.Dispose()
                    End If
                    InstalarHTML.Dispose()
                Else

                    'no instalar
                End If
            End If
        Catch ex As Exception
            ' Any failure in the folder creation, copy, install or browser ends up here. Nothing
            ' done before the failure is undone.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


    End Sub

    ''' <summary>
    ''' Uninstall removes the whole datos folder, including the copied zip and the extracted pages,
    ''' and the desktop shortcut. The BC3 folder is left as it is.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If MsgBox("Desinstalación, ¿Desea continuar?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then

            Me.Cursor = Cursors.WaitCursor
            Try
                If IO.Directory.Exists(_RutaDestinoHTML) Then
                    IO.Directory.Delete(_RutaDestinoHTML, True)
                End If

                Dim Escritorio As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                If IO.File.Exists(Escritorio & "\Galtedor HTML.lnk") Then
                    IO.File.Delete(Escritorio & "\Galtedor HTML.lnk")
                End If
                Me.Cursor = Cursors.Default
                MsgBox("Operación terminada", , "Desinstalación")
            Catch ex As Exception
                ' The cursor is reset on the error path too, because the reset in the try block is
                ' skipped when an exception is thrown.
                Me.Cursor = Cursors.Default
                MsgBox(ex.Message)
            End Try
        End If


    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Indices is shown modally and disposed once it closes.
        Dim Indices As New Indices
        Indices.ShowDialog()
        Indices.Dispose()
    End Sub
#End Region
End Class
