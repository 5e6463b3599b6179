Imports LicenseKey
''' <summary>
''' Registration window: it shows a generated key and accepts a counter-key before opening Principal
''' for the same year.
''' </summary>
Public Class Registro
#Region "Declaraciones"
    Private arrArgs() As String
    Private _Año As String
    Private dset As New DynamicSettings
#End Region

#Region "Constructor"

    Public Sub New(ByVal Año As String)

        Me.InitializeComponent()
        Label3.Text = "Debe registrar el producto." & vbNewLine & vbNewLine & "Contacte con GALTEDOR e indíqueles la clave, introduzca en la contraclave el valor" & vbNewLine _
        & "que le faciliten para poder continuar." & vbNewLine & vbNewLine & "TELÉFONOS DE CONTACTO:" & vbNewLine & vbNewLine & "900 000001, 900 000002 (Tenerife), " _
        & " 900 000003 (Las Palmas)." & vbNewLine & vbNewLine

        _Año = Año
        arrArgs = Command.Split(","c)

        ' A new key is generated each time this form is built and shown in TextBox2, so the user
        ' can report it.
        Dim key As New GenerateKey

        key.LicenseTemplate = "xxxxxxxx-xxxx-xxxxxxxx-xxxx"
        key.MaxTokens = 0
        key.UseBase10 = True
        key.UseBytes = True
        key.CreateKey()
        Dim strKey As String = key.GetLicenseKey
        TextBox2.Text = strKey
    End Sub

#End Region

#Region "Eventos"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Contra As String = TextBox1.Text

        Dim key As New LicenseKey.Checksum
        key.ChecksumAlgorithm = LicenseKey.Checksum.ChecksumType.Verhoeff
        ' The expected counter-key is the Verhoeff checksum of the text in TextBox2. If the user
        ' edits that box, the expected value changes with it.
        key.CalculateChecksum(TextBox2.Text)

        ' The comparison is an exact string match with no trimming, so leading or trailing spaces
        ' make it fail.
        If Contra = key.ChecksumNumber.ToString Then
            'guardar la clave
            dset.AddSetMySetting("ClaveB" & _Año, key.ChecksumNumber.ToString, True, False)
            dset.AddSetMySetting("ClaveA" & _Año, TextBox2.Text, True, False)
            My.Settings.Save()
            Dim Principal As New Principal(_Año)
            Principal.Show()
            ' This form is hidden rather than closed while Principal runs. Principal's exit button
            ' later ends the process with End.
            Me.Hide()
        Else
            'contraclave errónea
            MessageBox.Show("La contraclave introducida no es correcta.")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

#End Region

End Class
