Imports System.Configuration
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: keeps the settings as it found them, shows the fish as the program does and
''' pumps the window's messages so that its timers run.
''' </summary>
Public MustInherit Class FishTestBase
    Implements IDisposable

    Private ReadOnly saved As New Dictionary(Of String, Object)

    Protected Sub New()
        For Each p As SettingsProperty In My.Settings.Properties
            saved(p.Name) = My.Settings(p.Name)
        Next
        My.Settings.autoupdate = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each kv In saved
            My.Settings(kv.Key) = kv.Value
        Next
        My.Settings.Save()
    End Sub

    Protected Overridable Sub Finish()
    End Sub

    ''' <summary>
    ''' Shows a new fish window. With quiet, the intro and so the autonomous behaviour never start.
    ''' </summary>
    Protected Shared Function ShowFish(Optional quiet As Boolean = True) As fish
        Dim f As New fish()
        If quiet Then f.intro.Interval = 600000
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Protected Shared Function WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        While Not done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        End While
        Return True
    End Function

    ''' <summary>
    ''' The colour of the shown frame; every placeholder frame has its own.
    ''' </summary>
    Protected Shared Function Frame(f As fish) As Color
        Return Colour(DirectCast(f.PictureBox1.Image, Bitmap))
    End Function

    Protected Shared Function Colour(b As Bitmap) As Color
        Return b.GetPixel(0, 0)
    End Function

    Protected Shared Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Protected Shared Function Field(Of T)(f As Object, name As String) As T
        Return DirectCast(f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>
    ''' Runs the action and answers the message box that it shows with the result given; returns
    ''' the box's caption and text, or Nothing when none showed.
    ''' </summary>
    Protected Shared Function AnswerMessageBox(result As DialogResult, action As Action) As String
        Dim seen As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" Then
                        seen = box.Text & ": " & Field(Of String)(box, "msgbox_text")
                        box.DialogResult = result
                        t.Stop()
                        Exit For
                    End If
                Next
            End Sub
        t.Start()
        action()
        t.Dispose()
        Return seen
    End Function
End Class
