''' <summary>
''' Settings that exist only at run time, such as the registration keys "ClaveA" and "ClaveB" of each
''' year. Each is added to My.Settings with a file provider, so that Save writes it and a later run
''' that adds it again reads the saved value back.
''' </summary>
Public Class DynamicSettings

    Public Sub AddSetMySetting(ByVal Nombre As String, ByVal Valor As String, ByVal DeUsuario As Boolean, ByVal Guardar As Boolean)
        Añadir(Nombre, DeUsuario)
        My.Settings(Nombre) = Valor
        If Guardar Then My.Settings.Save()
    End Sub

    Public Function GetMySetting(ByVal Nombre As String) As String
        Añadir(Nombre, True)
        Return My.Settings(Nombre)
    End Function

    Private Sub Añadir(ByVal Nombre As String, ByVal DeUsuario As Boolean)
        If My.Settings.Properties(Nombre) IsNot Nothing Then Return
        Dim Proveedor As Configuration.SettingsProvider = My.Settings.Providers("LocalFileSettingsProvider")
        If Proveedor Is Nothing Then
            Proveedor = New Configuration.LocalFileSettingsProvider
            Proveedor.Initialize("LocalFileSettingsProvider", Nothing)
            My.Settings.Providers.Add(Proveedor)
        End If
        Dim Atributos As New Configuration.SettingsAttributeDictionary
        If DeUsuario Then
            Atributos.Add(GetType(Configuration.UserScopedSettingAttribute), New Configuration.UserScopedSettingAttribute)
        Else
            Atributos.Add(GetType(Configuration.ApplicationScopedSettingAttribute), New Configuration.ApplicationScopedSettingAttribute)
        End If
        Dim Propiedad As New Configuration.SettingsProperty(Nombre, GetType(String), Proveedor, False, "",
                                                            Configuration.SettingsSerializeAs.String, Atributos, False, False)
        My.Settings.Properties.Add(Propiedad)
        ' Its saved value is read alone, so that no other value, set and not saved yet, is read again from the file.
        Dim Propiedades As New Configuration.SettingsPropertyCollection
        Propiedades.Add(Propiedad)
        My.Settings.PropertyValues.Add(Proveedor.GetPropertyValues(My.Settings.Context, Propiedades)(Nombre))
    End Sub

End Class
