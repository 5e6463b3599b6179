''' <summary>
''' The start: the edition year is the first comma-separated field of the command line. Principal opens
''' when the saved counter-key of that year is the checksum of its saved key, as Registro checks it;
''' else Registro asks for it.
''' </summary>
Module Inicio

    Sub Main()
        Application.Run(Ventana(Command))
    End Sub

    Function Ventana(ByVal Linea As String) As Form
        Dim Año As String = Linea.Split(","c)(0)
        Dim dset As New DynamicSettings
        Dim key As New LicenseKey.Checksum
        key.ChecksumAlgorithm = LicenseKey.Checksum.ChecksumType.Verhoeff
        key.CalculateChecksum(dset.GetMySetting("ClaveA" & Año))
        If dset.GetMySetting("ClaveB" & Año) = key.ChecksumNumber.ToString Then Return New Principal(Año)
        Return New Registro(Año)
    End Function

End Module
