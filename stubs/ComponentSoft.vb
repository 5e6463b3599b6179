' Stand-in for the commercial ComponentSoft zip component, which no registry serves. It holds only the
' members that the program calls, and does the work through SharpZipLib.
Imports ICSharpCode.SharpZipLib.Zip

Namespace ComponentSoft.IO

    Public Enum FileExistsResolveAction
        Overwrite
    End Enum

    Public Enum SymlinksResolveAction
        Leave
    End Enum

    ''' <summary>Only the mask is read: entries are always extracted with their folders, and files already there are overwritten.</summary>
    Public Class TransferOptions
        Public ReadOnly Mask As String

        Public Sub New(ByVal recursive As Boolean, ByVal createFolders As Boolean, ByVal includeEmptyFolders As Boolean, ByVal mask As String,
                       ByVal fileExistsAction As FileExistsResolveAction, ByVal symlinksAction As SymlinksResolveAction, ByVal preserveDates As Boolean)
            Me.Mask = mask
        End Sub
    End Class

    Public Class FileSystemProgressEventArgs
        Inherits EventArgs
        Public ReadOnly TotalFiles As Integer
        Public ReadOnly FilesTransferred As Integer

        Public Sub New(ByVal totalFiles As Integer, ByVal filesTransferred As Integer)
            Me.TotalFiles = totalFiles
            Me.FilesTransferred = filesTransferred
        End Sub
    End Class

End Namespace

Namespace ComponentSoft.Compression

    Public Class Zip
        Public Property SynchronizingObject As ComponentModel.ISynchronizeInvoke
        Public Property Password As String
        Public Event Progress(ByVal sender As Object, ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs)

        Private _archivo As ZipFile
        Private _cancelado As Boolean

        Public Sub Open(ByVal ruta As String)
            _archivo = New ZipFile(ruta)
        End Sub

        ''' <summary>Extracts every file entry whose name the mask takes ("*.*" takes every file), raising Progress after each.</summary>
        Public Sub ExtractAll(ByVal destino As String, ByVal opciones As ComponentSoft.IO.TransferOptions)
            _archivo.Password = Password
            Dim mascara As String = If(opciones.Mask = "*.*", "*", opciones.Mask)
            Dim entradas As New List(Of ZipEntry)
            For Each entrada As ZipEntry In _archivo
                If entrada.IsFile AndAlso Path.GetFileName(entrada.Name) Like mascara Then entradas.Add(entrada)
            Next
            For i As Integer = 0 To entradas.Count - 1
                If _cancelado Then Return
                Dim ruta As String = Path.Combine(destino, entradas(i).Name)
                Directory.CreateDirectory(Path.GetDirectoryName(ruta))
                Using origen As Stream = _archivo.GetInputStream(entradas(i)), copia As Stream = File.Create(ruta)
                    origen.CopyTo(copia)
                End Using
                Avisar(New ComponentSoft.IO.FileSystemProgressEventArgs(entradas.Count, i + 1))
            Next
        End Sub

        Private Sub Avisar(ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs)
            If SynchronizingObject IsNot Nothing AndAlso SynchronizingObject.InvokeRequired Then
                SynchronizingObject.Invoke(New Action(Of ComponentSoft.IO.FileSystemProgressEventArgs)(AddressOf Avisar), {e})
            Else
                RaiseEvent Progress(Me, e)
            End If
        End Sub

        ''' <summary>Stops a running extraction before its next file; a cancel made before ExtractAll stops it before its first.</summary>
        Public Sub Cancel()
            _cancelado = True
        End Sub

        Public Sub Close()
            If _archivo IsNot Nothing Then _archivo.Close()
            _cancelado = False
        End Sub
    End Class

End Namespace
