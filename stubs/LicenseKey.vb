' Stand-in for the outside LicenseKey library, which no registry serves. It holds only the members that
' the program calls: a key made from a template, and the Verhoeff check digit of a text's digits.
Namespace LicenseKey

    Public Class GenerateKey
        Public Property LicenseTemplate As String
        Public Property MaxTokens As Integer
        Public Property UseBase10 As Boolean
        Public Property UseBytes As Boolean

        Private _clave As String
        Private Shared ReadOnly _azar As New Random

        ''' <summary>Fills each x of the template with a random digit (hexadecimal unless UseBase10) and keeps the other characters.</summary>
        Public Sub CreateKey()
            Dim base As Integer = If(UseBase10, 10, 16)
            Dim clave As New Text.StringBuilder
            For Each c As Char In LicenseTemplate
                clave.Append(If(c = "x"c, _azar.Next(base).ToString("X"), c.ToString()))
            Next
            _clave = clave.ToString()
        End Sub

        Public Function GetLicenseKey() As String
            Return _clave
        End Function
    End Class

    Public Class Checksum
        Public Enum ChecksumType
            Verhoeff
        End Enum

        Public Property ChecksumAlgorithm As ChecksumType
        Public Property ChecksumNumber As Integer

        Private Shared ReadOnly d(,) As Integer = {
            {0, 1, 2, 3, 4, 5, 6, 7, 8, 9}, {1, 2, 3, 4, 0, 6, 7, 8, 9, 5}, {2, 3, 4, 0, 1, 7, 8, 9, 5, 6},
            {3, 4, 0, 1, 2, 8, 9, 5, 6, 7}, {4, 0, 1, 2, 3, 9, 5, 6, 7, 8}, {5, 9, 8, 7, 6, 0, 4, 3, 2, 1},
            {6, 5, 9, 8, 7, 1, 0, 4, 3, 2}, {7, 6, 5, 9, 8, 2, 1, 0, 4, 3}, {8, 7, 6, 5, 9, 3, 2, 1, 0, 4},
            {9, 8, 7, 6, 5, 4, 3, 2, 1, 0}}
        Private Shared ReadOnly p(,) As Integer = {
            {0, 1, 2, 3, 4, 5, 6, 7, 8, 9}, {1, 5, 7, 6, 2, 8, 3, 0, 9, 4}, {5, 8, 0, 3, 7, 9, 6, 1, 4, 2},
            {8, 9, 1, 6, 0, 4, 3, 5, 2, 7}, {9, 4, 5, 3, 1, 2, 6, 8, 7, 0}, {4, 2, 8, 6, 5, 7, 3, 9, 0, 1},
            {2, 7, 9, 3, 8, 0, 6, 4, 1, 5}, {7, 0, 4, 6, 9, 1, 3, 2, 5, 8}}
        Private Shared ReadOnly inv() As Integer = {0, 4, 3, 2, 1, 5, 6, 7, 8, 9}

        ''' <summary>Puts the Verhoeff check digit of the digits of the text into ChecksumNumber.</summary>
        Public Sub CalculateChecksum(ByVal texto As String)
            Dim digitos = texto.Where(Function(x) x >= "0"c AndAlso x <= "9"c).Reverse().ToArray()
            Dim c As Integer = 0
            For i As Integer = 0 To digitos.Length - 1
                c = d(c, p((i + 1) Mod 8, AscW(digitos(i)) - AscW("0"c)))
            Next
            ChecksumNumber = inv(c)
        End Sub
    End Class

End Namespace
