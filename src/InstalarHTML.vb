' Unpacks a password-protected zip archive into a destination folder on a background worker that
' starts when the form is shown, while the label counts down the files still to extract. The zip
' component's Progress event sends that count through ReportProgress to ProgressChanged on the UI
' thread. Button1, or any extraction error, cancels the archive and the worker and deletes the
' destination folder; DialogResult becomes OK only when the worker finishes without a cancel.
Imports System.IO
Imports ComponentSoft.Compression
Imports ComponentSoft.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel

Public Class InstalarHTML

    Dim _ArchivoOrigen As String
    Dim _ArchivoDestino As String
    Dim _RutaOrigen As String
    Dim _RutaDestino As String

    Public Sub New(ByVal ArchivoOrigen As String, ByVal ArchivoDestino As String, ByVal RutaOrigen As String, ByVal RutaDestino As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Label3.Text = "Instalando la base de precios en HTML, espere hasta que el contador llegue a cero."
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _ArchivoOrigen = ArchivoOrigen
        _ArchivoDestino = ArchivoDestino
        _RutaOrigen = RutaOrigen
        _RutaDestino = RutaDestino
    End Sub

    Private Sub InstalarHTML_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Zip1_Progress(sender As Object, e As FileSystemProgressEventArgs) Handles Zip1.Progress
        ' Reports files remaining, not a percentage: with 120 files and 30 done, the label shows
        ' 90.
        BackgroundWorker1.ReportProgress(e.TotalFiles - e.FilesTransferred)
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' RutaOrigen must already end with a separator, because the archive path is joined by
            ' plain concatenation.
            Zip1.Open(_RutaOrigen + _ArchivoOrigen)
            Dim opts As New TransferOptions(True, True, True, "*.*", FileExistsResolveAction.Overwrite, SymlinksResolveAction.Leave, True)
            Zip1.Password = "ZIP_PASSWORD_PLACEHOLDER"
            Zip1.ExtractAll(_RutaDestino, opts)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' This call runs on the worker thread, so InvokeRequired is true and the wait loop is
            ' skipped. The loop would never end, since this DoWork is what keeps the worker busy.
            Button1_Click(Nothing, Nothing)
        Finally
            ' Runs after success, error and cancel alike, releasing the archive.
            Zip1.Close()
        End Try
        ' On the error path, Button1_Click has already set CancellationPending, so the completed
        ' handler treats the run as cancelled.
        e.Cancel = BackgroundWorker1.CancellationPending
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Label3.Text = String.Format("Instalando la base de precios en HTML, espere hasta que el contador llegue a cero. [{0}]", e.ProgressPercentage.ToString())
        Label3.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Zip1.Cancel()
        BackgroundWorker1.CancelAsync()
        ' Clicked in the window, wait until the extraction stops before its folder is deleted.
        Do While BackgroundWorker1.IsBusy AndAlso Not Me.InvokeRequired
            Application.DoEvents()
        Loop
        If Directory.Exists(_RutaDestino) Then
            ' Removes the whole destination tree, including anything it held before the
            ' extraction.
            Directory.Delete(_RutaDestino, True)
        End If
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' After an error or a cancel the work ends cancelled, and the cancel path sets Cancel.
        If Not e.Cancelled Then Me.DialogResult = DialogResult.OK
    End Sub

End Class
