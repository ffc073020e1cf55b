Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The main menu and the updater, against the update server's stand-in in stubs/, reached as a
''' proxy the way http_proxy makes the program reach it.
''' </summary>
Public Class UpdateTests
    Inherits FishTestBase

    ''' <summary>
    ''' Scratch folder in the temp directory, handed to the server script; Publish writes ver.txt
    ''' into it and Finish deletes it with its contents.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly server As Process

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        ' Binding port 0 lets the system pick a free port; the listener is stopped again so the
        ' script can bind that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        ' Four directories up from the test output folder to reach stubs/updateserver.py.
        Dim script = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "updateserver.py")
        server = Process.Start(New ProcessStartInfo("python3", $"""{script}"" {port} ""{folder}""") With {.UseShellExecute = False})
        ' Polls until a connection succeeds, so no request is sent before the script listens;
        ' after ten seconds it gives up without failing.
        WaitFor(Function()
                    Try
                        Using c As New TcpClient("127.0.0.1", port)
                        End Using
                        Return True
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function)
        ' Web requests that use the default proxy now go to the local server.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
    End Sub

    Private Sub Publish(version As String)
        IO.File.WriteAllText(IO.Path.Combine(folder, "ver.txt"), version)
    End Sub

    ''' <summary>
    ''' Runs from the base Dispose, before forms are disposed and settings restored.
    ''' </summary>
    Protected Overrides Sub Finish()
        server.Kill()
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub MainMenu_KeepsTheAutoupdateSettingAndChecksOnRequest()
        ' The running version, with the newline that a file written by hand ends with.
        Publish(My.Application.Info.Version.ToString() & vbLf)
        My.Settings.autoupdate = True
        Dim f As fish = Nothing
        ' With autoupdate on, showing the fish checks for an update; Nothing means no box
        ' appeared, since the published version is the running one.
        Assert.Null(AnswerMessageBox(DialogResult.No, Sub() f = ShowFish()))
        f.MainMenuToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim menu = Application.OpenForms.OfType(Of MainMenu).Single()
        Assert.True(menu.CheckBox1.Checked)
        ' The CheckedChanged handler saves at once, which Reload proves by re-reading the stored
        ' value.
        menu.CheckBox1.Checked = False
        My.Settings.Reload()
        Assert.False(My.Settings.autoupdate)

        Assert.Equal("Actualizador: No hay nuevas actualizaciones.", AnswerMessageBox(DialogResult.OK, AddressOf menu.Button1.PerformClick))
    End Sub

    <Fact>
    Public Sub Start_AsksToInstallANewerVersion()
        ' A version other than the running one, so the start-up check offers it; answering No
        ' leaves nothing installed.
        Publish("9.9.9.9")
        My.Settings.autoupdate = True
        Dim asked = AnswerMessageBox(DialogResult.No, Sub() ShowFish())
        Assert.StartsWith("Actualización 9.9.9.9 ", asked)
        Assert.Contains("¿Deseas actualizar ahora?", asked)
        ' The name the download would be saved under and restarted by: the executable's own.
        Dim name = GetType(autoupdate4).GetField("NombreDelEjecutable", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Assert.Equal(IO.Path.GetFileName(Application.ExecutablePath), name.GetValue(Nothing))
    End Sub
End Class
