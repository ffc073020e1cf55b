Imports System.IO.Path
Imports System.Net
Imports System.Windows.Forms

Module autoupdate4
    ''' <summary>
    ''' WithEvents lets Downloader_DownloadProgressChanged attach to this client through its Handles
    ''' clause. The Shown handler starts the download on this client, and the closing handler
    ''' cancels it.
    ''' </summary>
    Public WithEvents downloader As New WebClient
    Dim version As String
    ''' <summary>
    ''' File name of the running executable. The download is saved under this name in the
    ''' application folder, and cancelling renames MTBB_OLD.exe back to it.
    ''' </summary>
    Dim NombreDelEjecutable = GetFileName(Application.ExecutablePath)
    ''' <summary>
    ''' The form and its controls are module fields created once. mostrarStatusForm lays them out,
    ''' and the progress and closing handlers later read and change them.
    ''' </summary>
    Dim updateForm As New Form
    Dim Label1 As New Label
    Dim Label2 As New Label
    Dim GroupBox1 As New GroupBox
    Dim ProgressBar1 As New ProgressBar
    ''' <summary>
    ''' The loop in mostrarStatusForm places these three controls inside GroupBox1.
    ''' </summary>
    Dim ctrlArray As Array = New Object() {Label1, Label2, ProgressBar1}

    ''' <summary>
    ''' It removes a leftover MTBB_OLD.exe and reads the server's version text. If that version is
    ''' newer and the user agrees, it renames the running executable to MTBB_OLD.exe and opens the
    ''' progress dialog on a new thread. mostrarMensaje only decides whether the "no updates" box
    ''' appears.
    ''' </summary>
    Public Sub comprobarUpdate(Optional mostrarMensaje As Boolean = False)
        ' Records the last stage reached, so the outer Catch can choose which error box to show.
        ' This method sets it to 1 through 4.
        Dim num As Integer

        'Clean old version
        Try
            ' Removes the executable left behind by an earlier update. Any failure here is
            ' swallowed, so the version check still runs.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\MTBB_OLD.exe") = True Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\MTBB_OLD.exe")
            End If
        Catch ex As Exception
        End Try

        Dim StreamVer As IO.Stream = Nothing
        Dim StreamReader As IO.StreamReader = Nothing

        'Connect to server
        Try
            num = 1
            Dim server As WebRequest
            server = WebRequest.Create("http://updates.example/MTBB/ver.txt")
            Dim response As WebResponse = server.GetResponse
            StreamVer = response.GetResponseStream()
            StreamReader = New IO.StreamReader(StreamVer)

            num = 2
            version = StreamReader.ReadToEnd()

            'If update version greater than actual version, update
            If New Version(version) > My.Application.Info.Version Then
                Dim resultatd As MsgBoxResult = MsgBox("Se ha encontrado nuevos datos de actualización v" & version & " para " & Application.ProductName & "." &
vbCrLf & vbCrLf & "La aplicación descargara la actualización en segundo plano." & vbCrLf & "Cuando la actualización se descargue, la aplicación se reiniciara." &
vbCrLf & vbCrLf & "¿Deseas actualizar ahora?", vbYesNo + vbInformation, "Actualización " & version & " " & Application.ProductName)

                If resultatd = vbYes Then
                    Try

                        Try
                            System.IO.File.Delete(My.Application.Info.DirectoryPath & "/MTBB_OLD.exe")
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Finally
                        ' Sits in Finally, so the rename is attempted even when the delete failed.
                        ' It frees the executable's name for the downloaded file.
                        My.Computer.FileSystem.RenameFile(Application.ExecutablePath, "MTBB_OLD.exe")
                    End Try
                    num = 3

                    ' ShowDialog runs its own message loop on this new thread, so comprobarUpdate
                    ' returns while the dialog stays open.
                    Dim ParallelWork2 As New System.Threading.Thread(AddressOf mostrarStatusForm)
                    ParallelWork2.Start()
                    num = 4
                End If
            Else
                If mostrarMensaje = True Then
                    MessageBox.Show("No hay nuevas actualizaciones.", "Actualizador", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            'Disconnect from server
            Try
                ' Reached only when no exception occurred earlier in the outer Try.
                StreamReader.Close()
                StreamVer.Close()
            Catch ex As Exception
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Each check matches one value of num, so at most one stage-specific box follows the
            ' raw exception message.
            If num = 1 Then
                MsgBox("Error: No se puede conectar al servidor. Puede que el servidor este fuera de servicio en este momento. Compruebe su conexión a internet. " & vbCrLf & vbCrLf & "0x1", vbCritical, "Error fatal")
            End If
            If num = 2 Then
                MsgBox("Error: No se puede leer la versión. Compruebe su conexión a internet o contacte soporte tecnico. " & vbCrLf & vbCrLf & "0x2", vbCritical, "Error fatal")
            End If
            If num = 3 Then
                MsgBox("Error: Error al preparar descarga (R). Compruebe que el archivo original es accesible. " & vbCrLf & vbCrLf & "0x3", vbCritical, "Error fatal")
            End If
            If num = 4 Then
                MsgBox("Error: No se puede descargar la actualización. Puede que el servidor este fuera de servicio en este momento o que la ruta del archivo original sea inaccesible. Compruebe su conexión a internet." & vbCrLf & vbCrLf & "0x4", vbCritical, "Error fatal")
            End If
            If num = 5 Then
                MsgBox("Error: No se puede instalar la actualización (CMD). Es posible que pueda instalar la actualización manualmente. Compruebe que el archivo original es accesible y Windows este instalado correctamente." & vbCrLf & vbCrLf & "0x5", vbCritical, "Error fatal")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Lays out the dialog, registers the closing and Shown handlers, then blocks in ShowDialog on
    ''' the calling thread until the form closes.
    ''' </summary>
    Public Sub mostrarStatusForm()

        'Create Update form
        updateForm.Size = New Size(375, 134)
        updateForm.FormBorderStyle = FormBorderStyle.FixedDialog
        updateForm.StartPosition = FormStartPosition.CenterScreen
        updateForm.MinimizeBox = False
        updateForm.MaximizeBox = False
        updateForm.Text = "Descargando " & Application.ProductName & " v" & version & " ..."

        'Controls on form
        Label1.Text = "Actualizando " & Application.ProductName
        Label1.Size = New System.Drawing.Size(313, 20)
        Label1.Location = New System.Drawing.Point(3, 15)
        Label1.Font = New Font("Microsoft Sans Serif", 12)

        Label2.Text = "Descargando datos de actualización v" & version & " para " & Application.ProductName & " ..."
        Label2.Size = New System.Drawing.Size(323, 13)
        Label2.Location = New System.Drawing.Point(6, 40)

        GroupBox1.Text = ""
        GroupBox1.Size = New System.Drawing.Size(343, 87)
        GroupBox1.Location = New System.Drawing.Point(7, 1)

        ProgressBar1.Size = New System.Drawing.Size(320, 13)
        ProgressBar1.Location = New System.Drawing.Point(11, 57)

        'Add controls
        AddHandler updateForm.FormClosing, AddressOf updateformClosing

        updateForm.Controls.Add(GroupBox1)
        For Each ctrl In ctrlArray
            GroupBox1.Controls.Add(ctrl)
        Next
        'Updating, once the window is shown, so that no progress comes before it can be shown
        AddHandler updateForm.Shown, Sub() downloader.DownloadFileAsync(New Uri("http://updates.example/MTBB/MTBB.exe"), My.Application.Info.DirectoryPath + "/" + NombreDelEjecutable)

        updateForm.ShowDialog()
    End Sub

    Private Sub updateformClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Closing is refused by default. It is allowed only after the old executable has been
        ' restored without an exception.
        e.Cancel = True
        Dim resultatd As MsgBoxResult = MsgBox("¿Deseas cancelar la actualización?", vbYesNo + vbQuestion + vbCritical, "Advertencia")
        If resultatd = vbYes Then
            Try
                downloader.CancelAsync()
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\" + NombreDelEjecutable)
                ' The order is: stop the download, delete the partial file, then rename the old
                ' executable back. If any step throws, e.Cancel stays True and the dialog remains
                ' open.
                My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\MTBB_OLD.exe", NombreDelEjecutable)
                e.Cancel = False
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    'Update progress bar
    Public Sub Downloader_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles downloader.DownloadProgressChanged
        'Progress comes on a pool thread: the window's controls are changed on the window's own thread
        If updateForm.InvokeRequired Then
            ' Re-enters this same handler on the form's thread with the same arguments. The early
            ' exit stops the pool thread from touching the controls.
            updateForm.Invoke(New DownloadProgressChangedEventHandler(AddressOf Downloader_DownloadProgressChanged), sender, e)
            Exit Sub
        End If

        ' Skips progress reports until the form's window exists.
        If updateForm.IsHandleCreated Then
            ProgressBar1.Value = e.ProgressPercentage

            ' With the default Maximum of 100, this branch runs once the reported percentage
            ' reaches 100.
            If ProgressBar1.Value = ProgressBar1.Maximum Then

                Label1.Text = "Instalando " & Application.ProductName
                Label2.Text = "Instalando actualización v" & version & " para " & Application.ProductName & " ..."

                ' A hidden cmd waits 4 seconds and then deletes MTBB_OLD.exe. This process sleeps
                ' about 3 seconds below and then ends, so the file is no longer in use when del
                ' runs.
                Dim delOld As New ProcessStartInfo("cmd.exe", "/c timeout 4 /nobreak & del """ & My.Application.Info.DirectoryPath & "\MTBB_OLD.exe""")
                delOld.WindowStyle = ProcessWindowStyle.Hidden

                Process.Start(delOld)
                ProgressBar1.Value = 0
                ' Lets the new label texts paint before Sleep blocks the form's thread.
                Application.DoEvents()

                System.Threading.Thread.Sleep(1000)
                ProgressBar1.Value = ProgressBar1.Maximum

                Label1.Text = "Reiniciar"
                Label2.Text = "Reiniciando " & Application.ProductName & " ..."
                Application.DoEvents()
                System.Threading.Thread.Sleep(2000)

                ' Launches the downloaded executable. End then stops this process at once, without
                ' running the closing handler's prompt.
                Process.Start(My.Application.Info.DirectoryPath + "/" + NombreDelEjecutable)
                End

            End If
        End If
    End Sub

End Module
