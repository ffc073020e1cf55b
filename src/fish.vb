' Runs a borderless desktop companion whose fish picture sits on a see-through window, plays sound
' clips, reacts to double clicks and wanders across the primary screen. Timers drive everything as
' a chain of states. intro fades the window in, then think picks idle, talk or move. A talk goes
' look, talk and then look again in unlook mode. A move goes through gotoTimer steps. A double
' click goes through touch. Shared flags (enableTouch, unlookMode, finishedPlaying) pass state
' between these timers and the audio thread, and My.Settings holds the menu choices across runs.
' Closing is cancelled and replaced by a fade-out that ends the process.
Imports System.ComponentModel
Imports System.Threading
Public Class fish
    ''' <summary>
    ''' Last mouse position seen by MouseMove. The drag moves the window by the difference from it.
    ''' </summary>
    Dim Pos As Point
    ''' <summary>
    ''' Pool of clip names not yet played in this cycle. Picked names are removed, and the pool is
    ''' refilled only when empty.
    ''' </summary>
    Dim sonidos As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Tells look_Tick whether it is starting a clip (False) or closing a finished one (True).
    ''' </summary>
    Dim unlookMode As Boolean = False
    ''' <summary>
    ''' Clip resource handed from look_Tick on the UI thread to talkHost on the worker thread.
    ''' </summary>
    Dim clip As Object
    ''' <summary>
    ''' Set by the worker thread when playback returns. talk_Tick polls it and then resets it.
    ''' </summary>
    Dim finishedPlaying As Boolean
    ''' <summary>
    ''' Gates the double-click reaction. It is False during every scripted sequence so they can't
    ''' overlap.
    ''' </summary>
    Dim enableTouch As Boolean = True
    ''' <summary>
    ''' Marks the exit fade as already running, so a second close request does not restart it.
    ''' </summary>
    Dim closingfish As Boolean = False
    Private Sub fish_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim r As New Random
        Dim r2 As New Random
        If My.Settings.firsttime = False Then
            ' Only for later runs. The first run keeps the designer's CenterScreen position. The
            ' offsets keep a 420x173 window on the primary screen. Manual keeps Mono from centring the
            ' window again after Load.
            StartPosition = FormStartPosition.Manual
            Location = New Point(r.Next(0, Screen.PrimaryScreen.Bounds.Width - 420), r2.Next(0, Screen.PrimaryScreen.Bounds.Height - 173))
        End If
        ' With black as the transparency key, every black pixel of the form becomes see-through
        ' and only the drawing shows.
        BackColor = Color.Black
        TransparencyKey = BackColor
        CheckForIllegalCrossThreadCalls = False
        If My.Settings.moverBB = True Then
            MoverBBToolStripMenuItem.Checked = True
        End If
        ' The menu item is a lock, so it is checked when manual moving is off.
        If My.Settings.moverManual = False Then
            BloquearMovimientoManualToolStripMenuItem.Checked = True
        End If
        If My.Settings.micro = True Then
            UsarMicrofonoToolStripMenuItem.Checked = True
        End If
        If My.Settings.siempreEncima = True Then
            SiempreEncimaToolStripMenuItem.Checked = True
            TopMost = True
        End If
        If My.Settings.shitpost = True Then
            ModoShitpostToolStripMenuItem.Checked = True
        End If
        If My.Settings.lite = True Then
            LiteToolStripMenuItem.Checked = True
        End If
        If My.Settings.debug = True Then
            DebugToolStripMenuItem.Checked = True
            ToolTip1.Active = True
        End If

        If My.Settings.shitpost = False Then
            PictureBox1.Image = My.Resources.stand
        Else
            PictureBox1.Image = My.Resources.stand_low
        End If

        If My.Settings.lite = True Then
            Me.Size = New Size(210, 77)
        Else
            Me.Size = New Size(420, 173)
        End If
        If My.Settings.autoupdate = True Then comprobarUpdate()
    End Sub
    ''' <summary>
    ''' Drags the window by hand. With the left button held, each event adds the mouse movement
    ''' since the last event. Pos is updated on every move, even with no button, so a drag starts
    ''' from where the pointer already is instead of jumping. Example: Pos (100,100) and mouse
    ''' (105,98) move the window by (+5,-2).
    ''' </summary>
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If My.Settings.moverManual = True Then
            If PictureBox1.Cursor IsNot Cursors.SizeAll Then
                PictureBox1.Cursor = Cursors.SizeAll
            End If
            If e.Button = MouseButtons.Left Then
                Location += MousePosition - Pos
            End If
            Pos = MousePosition
        Else
            If PictureBox1.Cursor IsNot Cursors.No Then
                PictureBox1.Cursor = Cursors.No
            End If
        End If
        ' Sets the size again on every mouse move, so the lite or full size is kept in force.
        If My.Settings.lite = True Then
            Me.Size = New Size(210, 77)
        Else
            Me.Size = New Size(420, 173)
        End If
    End Sub

    ''' <summary>
    ''' One-shot reset armed by think_Tick. It returns the idle picture to the standing one and then
    ''' disables itself.
    ''' </summary>
    Private Sub idle_Tick(sender As Object, e As EventArgs) Handles idle.Tick
        If My.Settings.shitpost = False Then
            PictureBox1.Image = My.Resources.stand
        Else
            PictureBox1.Image = My.Resources.stand_low
        End If
        idle.Enabled = False
    End Sub
    ''' <summary>
    ''' Fires every 5 s. Next(0, 9) gives 0 to 8, so idle has odds of 5/9, talking 2/9 and moving
    ''' 2/9, the move only while moverBB allows it.
    ''' </summary>
    Private Sub think_Tick(sender As Object, e As EventArgs) Handles think.Tick
        If ModoSilencioToolStripMenuItem.Checked = False Then
            ToolTip1.SetToolTip(PictureBox1, "El mismísimo Billy Bass")
            Dim r As New Random
            Dim opcion As Integer = r.Next(0, 9)
            ' Values 7 and 8 do nothing when moverBB is off, so that tick leaves the picture as it
            ' is.
            If opcion = 0 Or opcion = 1 Or opcion = 2 Or opcion = 3 Or opcion = 4 Then
                If My.Settings.shitpost = False Then
                    PictureBox1.Image = My.Resources.idle
                Else
                    PictureBox1.Image = My.Resources.idle_low
                End If
                ' idle_Tick later puts the standing picture back.
                idle.Enabled = True
            ElseIf opcion = 5 Or opcion = 6 Then
                startLook()
            ElseIf (opcion = 7 Or opcion = 8) And My.Settings.moverBB = True Then
                setupMoving(True)
            End If
        Else
            ' look_Tick re-enables think at the end of a talk even in silent mode. This branch
            ' switches it off again on its next tick.
            think.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts a talk. It shows the look picture, disables the menu triggers and touch so no second
    ''' sequence can start, and stops a pending idle reset that would overwrite the picture. It then
    ''' arms look, whose tick plays the clip.
    ''' </summary>
    Sub startLook()
        If My.Settings.shitpost = False Then
            PictureBox1.Image = My.Resources.look
        Else
            PictureBox1.Image = My.Resources.look_low
        End If
        DiAlgoToolStripMenuItem.Enabled = False
        MueveteToolStripMenuItem.Enabled = False
        enableTouch = False
        idle.Enabled = False
        look.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs once at startup and branches on firsttime. Later runs fade in through wbfta_timer and
    ''' then start think. The first run hides the menu, blocks touch and dragging, and fades in
    ''' through first_time_intro.
    ''' </summary>
    Private Sub intro_Tick(sender As Object, e As EventArgs) Handles intro.Tick
        If My.Settings.firsttime = False Then
            wbfta_timer.Enabled = True
            ToolTip1.SetToolTip(PictureBox1, "BillyBass se ha unido a la partida.")

            My.Computer.Audio.Play(My.Resources.wbfta_intro, AudioPlayMode.Background)
            intro.Enabled = False
        Else
            first_time_intro.Enabled = True
            ToolTip1.SetToolTip(PictureBox1, "Bienvenido a Billy Bass. Por favor, espere mientras Billy Bass se aprende el guión.")
            My.Computer.Audio.Play(My.Resources.first_time_intro_talk, AudioPlayMode.Background)
            intro.Enabled = False
            desplegable.Visible = False
            desplegable.Enabled = False
            enableTouch = False
            ' Dragging stays off during the first-run sequence. first_time_talk_Tick turns it back
            ' on.
            My.Settings.moverManual = False
        End If
    End Sub

    ''' <summary>
    ''' Raises opacity by 0.01 per tick, about 100 ticks from 0. Form clamps Opacity to at most 1,
    ''' so the equality branch is reached and think starts.
    ''' </summary>
    Private Sub wbfta_timer_Tick(sender As Object, e As EventArgs) Handles wbfta_timer.Tick
        If Opacity < 1 Then
            Opacity += 0.01
        ElseIf Opacity = 1 Then
            wbfta_timer.Enabled = False
            think.Enabled = True
        End If
    End Sub

    Private Sub DiAlgoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiAlgoToolStripMenuItem.Click
        startLook()
    End Sub

    Private Sub MueveteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MueveteToolStripMenuItem.Click
        setupMoving(True)
    End Sub

    ''' <summary>
    ''' Each of these toggles flips its check mark and the matching setting, then saves at once.
    ''' </summary>
    Private Sub MoverBBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MoverBBToolStripMenuItem.Click
        If MoverBBToolStripMenuItem.Checked = False Then
            MoverBBToolStripMenuItem.Checked = True
            My.Settings.moverBB = True
        Else
            MoverBBToolStripMenuItem.Checked = False
            My.Settings.moverBB = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Checking the lock turns moverManual off, and unchecking turns it on.
    ''' </summary>
    Private Sub BloquearMovimientoManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BloquearMovimientoManualToolStripMenuItem.Click
        If BloquearMovimientoManualToolStripMenuItem.Checked = False Then
            BloquearMovimientoManualToolStripMenuItem.Checked = True
            My.Settings.moverManual = False
        Else
            BloquearMovimientoManualToolStripMenuItem.Checked = False
            My.Settings.moverManual = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub UsarMicrofonoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsarMicrofonoToolStripMenuItem.Click
        If UsarMicrofonoToolStripMenuItem.Checked = False Then
            UsarMicrofonoToolStripMenuItem.Checked = True
            My.Settings.micro = True
        Else
            UsarMicrofonoToolStripMenuItem.Checked = False
            My.Settings.micro = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' TopMost applies at once. The saved setting restores it in the next Load.
    ''' </summary>
    Private Sub SiempreEncimaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SiempreEncimaToolStripMenuItem.Click
        If SiempreEncimaToolStripMenuItem.Checked = False Then
            SiempreEncimaToolStripMenuItem.Checked = True
            My.Settings.siempreEncima = True
            TopMost = True
        Else
            SiempreEncimaToolStripMenuItem.Checked = False
            My.Settings.siempreEncima = False
            TopMost = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Flips the mode and compares the shown picture by reference against each picture pair,
    ''' swapping it to the other picture of its pair. It then saves.
    ''' </summary>
    Private Sub ModoShitpostToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModoShitpostToolStripMenuItem.Click
        If ModoShitpostToolStripMenuItem.Checked = False Then
            ModoShitpostToolStripMenuItem.Checked = True
            My.Settings.shitpost = True
            If PictureBox1.Image Is My.Resources.stand_low Then
                PictureBox1.Image = My.Resources.stand
            End If
            If PictureBox1.Image Is My.Resources.idle_low Then
                PictureBox1.Image = My.Resources.idle
            End If
            If PictureBox1.Image Is My.Resources.talk_low Then
                PictureBox1.Image = My.Resources.talk
            End If
            If PictureBox1.Image Is My.Resources.look_low Then
                PictureBox1.Image = My.Resources.look
            End If
            If PictureBox1.Image Is My.Resources.unlook_low Then
                PictureBox1.Image = My.Resources.unlook
            End If
        Else
            ModoShitpostToolStripMenuItem.Checked = False
            My.Settings.shitpost = False
            If PictureBox1.Image Is My.Resources.stand Then
                PictureBox1.Image = My.Resources.stand_low
            End If
            If PictureBox1.Image Is My.Resources.idle Then
                PictureBox1.Image = My.Resources.idle_low
            End If
            If PictureBox1.Image Is My.Resources.talk Then
                PictureBox1.Image = My.Resources.talk_low
            End If
            If PictureBox1.Image Is My.Resources.look Then
                PictureBox1.Image = My.Resources.look_low
            End If
            If PictureBox1.Image Is My.Resources.unlook Then
                PictureBox1.Image = My.Resources.unlook_low
            End If
        End If
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Has two roles chosen by unlookMode. The first starts a clip, and think is stopped so no new
    ''' action begins while it plays. The second, reached after talk_Tick, returns to standing.
    ''' </summary>
    Private Sub look_Tick(sender As Object, e As EventArgs) Handles look.Tick
        look.Enabled = False
        If unlookMode = False Then
            think.Enabled = False

            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.talk
            Else
                PictureBox1.Image = My.Resources.talk_low
            End If

            ' On later runs an empty pool is refilled with all 33 names. Since picks are removed,
            ' every name plays once before any repeats.
            If My.Settings.firsttime = False Then
                If sonidos.Count = 0 Then
                    sonidos.Clear()
                    sonidos.Add("killerfish")
                    sonidos.Add("adfree")
                    sonidos.Add("aroundworld")
                    sonidos.Add("pornhub")
                    sonidos.Add("bb1")
                    sonidos.Add("cs1")
                    sonidos.Add("cs2")
                    sonidos.Add("cs3")
                    sonidos.Add("cs4")
                    sonidos.Add("cs5")
                    sonidos.Add("l1")
                    sonidos.Add("l2")
                    sonidos.Add("l3")
                    sonidos.Add("l4")
                    sonidos.Add("xina1")
                    sonidos.Add("xina2")
                    sonidos.Add("xina3")
                    sonidos.Add("fart1")
                    sonidos.Add("fart2")
                    sonidos.Add("fart3")
                    sonidos.Add("fart4")
                    sonidos.Add("chicken")
                    sonidos.Add("japo")
                    sonidos.Add("tacobell")
                    sonidos.Add("slender")
                    sonidos.Add("fnaf1")
                    sonidos.Add("fnaf2")
                    sonidos.Add("ariamath")
                    sonidos.Add("concrete")
                    sonidos.Add("THX")
                    sonidos.Add("bass")
                    sonidos.Add("drama")
                    sonidos.Add("amoung")
                End If
            Else
                ' The first run uses a one-name pool and clears firsttime at once, so the next
                ' launch takes the normal path. After the pick the pool is empty, so the next talk
                ' refills it.
                sonidos.Clear()
                sonidos.Add("killerfish")
                My.Settings.firsttime = False
                My.Settings.Save()
            End If
            Dim r As New Random
            Dim sonido As String
            ' The upper bound of Next is exclusive, so any index from 0 to Count-1 can be picked.
            ' The pool has at least one name here.
            sonido = sonidos.Item(r.Next(0, sonidos.Count))
            ToolTip1.SetToolTip(PictureBox1, "Billy Bass esta reproduciendo:" & vbNewLine & sonido & ".wav")
            ' The picked name must match a resource key. If it doesn't, clip is Nothing, Play fails
            ' inside talkHost, and the sequence still continues.
            clip = My.Resources.ResourceManager.GetObject(sonido)
            sonidos.Remove(sonido)
            ' talk starts polling before the thread exists. It only acts once finishedPlaying is
            ' set, so this order is harmless.
            talk.Enabled = True
            Dim thread = New Thread(AddressOf talkHost)
            thread.Start()
        Else
            ' Second pass after the unlook picture. It restores standing and gives back the menu,
            ' think and touch that startLook took away.
            unlookMode = False
            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.stand
            Else
                PictureBox1.Image = My.Resources.stand_low
            End If

            DiAlgoToolStripMenuItem.Enabled = True
            MueveteToolStripMenuItem.Enabled = True
            think.Enabled = True
            enableTouch = True
        End If
    End Sub
    ''' <summary>
    ''' Runs on its own thread, so WaitToComplete blocks there and not the UI. Any playback
    ''' exception is swallowed, so finishedPlaying is always set and the sequence never hangs.
    ''' </summary>
    Sub talkHost()
        Try
            My.Computer.Audio.Play(clip, AudioPlayMode.WaitToComplete)
        Catch ex As Exception
        End Try

        finishedPlaying = True
    End Sub

    ''' <summary>
    ''' Polls the worker's flag. When it is set, this shows the unlook picture, switches look_Tick
    ''' into its closing role and re-arms look. It resets the flag for the next clip.
    ''' </summary>
    Private Sub talk_Tick(sender As Object, e As EventArgs) Handles talk.Tick
        If finishedPlaying = True Then
            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.unlook
            Else
                PictureBox1.Image = My.Resources.unlook_low
            End If

            talk.Enabled = False
            finishedPlaying = False
            unlookMode = True
            look.Enabled = True
            enableTouch = False
        End If
    End Sub

    ''' <summary>
    ''' Starts the exit. It plays the outro, starts the fade-out and stops every behaviour timer and
    ''' menu trigger, so nothing changes the picture or position during the fade.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.ps2_outro, AudioPlayMode.Background)
        ToolTip1.SetToolTip(PictureBox1, "BillyBass está abandonando el plano real, espere un momento...")
        ps2_outro_timer.Enabled = True
        think.Enabled = False
        look.Enabled = False
        intro.Enabled = False
        wbfta_timer.Enabled = False
        talk.Enabled = False
        idle.Enabled = False
        touch.Enabled = False
        gotoTimer.Enabled = False
        first_time_intro.Enabled = False
        first_time_talk.Enabled = False
        enableTouch = False
        DiAlgoToolStripMenuItem.Enabled = False
        MueveteToolStripMenuItem.Enabled = False
        SalirToolStripMenuItem.Enabled = False
        closingfish = True
    End Sub

    ''' <summary>
    ''' Lowers opacity by 0.01 per tick. Form clamps Opacity at 0, so the equality branch is
    ''' reached. There the settings, including the unsaved debug choice, are written before End
    ''' stops the process.
    ''' </summary>
    Private Sub ps2_outro_timer_Tick(sender As Object, e As EventArgs) Handles ps2_outro_timer.Tick
        If Opacity = 0 Then
            My.Settings.Save()
            End
        ElseIf Opacity > 0 Then
            Opacity -= 0.01
        End If
    End Sub

    ''' <summary>
    ''' Toggles lite mode and resizes at once, to 210x77 or the full 420x173.
    ''' </summary>
    Private Sub LiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LiteToolStripMenuItem.Click
        If LiteToolStripMenuItem.Checked = False Then
            LiteToolStripMenuItem.Checked = True
            My.Settings.lite = True
        Else
            LiteToolStripMenuItem.Checked = False
            My.Settings.lite = False
        End If
        If My.Settings.lite = True Then
            Me.Size = New Size(210, 77)
        Else
            Me.Size = New Size(420, 173)
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Double-click reaction, only while enableTouch allows it. Next(2) gives 0 or 1. Clip 0 loops
    ''' until touch_Tick stops the audio. Every behaviour timer is stopped so no other picture
    ''' replaces the stare until touch fires.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        If enableTouch = True Then
            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.stare
            Else
                PictureBox1.Image = My.Resources.stare_low
            End If
            Dim dato As New Random
            ToolTip1.SetToolTip(PictureBox1, "A Billy Bass no le ha gustado eso")
            Dim sonido As Integer = dato.Next(2)
            Select Case sonido
                Case 0
                    My.Computer.Audio.Play(My.Resources.concrete, AudioPlayMode.BackgroundLoop)
                Case 1
                    My.Computer.Audio.Play(My.Resources.amoung, AudioPlayMode.Background)
            End Select

            touch.Enabled = True
            think.Enabled = False
            look.Enabled = False
            intro.Enabled = False
            wbfta_timer.Enabled = False
            talk.Enabled = False
            idle.Enabled = False
            enableTouch = False
            DiAlgoToolStripMenuItem.Enabled = False
            MueveteToolStripMenuItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' One-shot end of the reaction. It stops the audio, which the looping clip needs, and returns
    ''' to standing with think running again.
    ''' </summary>
    Private Sub touch_Tick(sender As Object, e As EventArgs) Handles touch.Tick
        touch.Enabled = False
        If My.Settings.shitpost = False Then
            PictureBox1.Image = My.Resources.stand
        Else
            PictureBox1.Image = My.Resources.stand_low
        End If
        My.Computer.Audio.Stop()
        think.Enabled = True
        enableTouch = True
        DiAlgoToolStripMenuItem.Enabled = True
        MueveteToolStripMenuItem.Enabled = True
    End Sub
    ''' <summary>
    ''' True starts an automatic move and blocks touch, the menu actions, manual drag and all
    ''' behaviour timers until it ends. False undoes that and gives dragging back unless it is locked.
    ''' </summary>
    Sub setupMoving(lock As Boolean)
        ' Dragging is turned off and its lock item disabled during the move, so a mouse drag can't
        ' fight gotoTimer. The False branch restores dragging from the lock's check mark.
        If lock = True Then
            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.idle
            Else
                PictureBox1.Image = My.Resources.idle_low
            End If
            touch.Enabled = False
            think.Enabled = False
            look.Enabled = False
            intro.Enabled = False
            wbfta_timer.Enabled = False
            talk.Enabled = False
            idle.Enabled = False
            enableTouch = False
            DiAlgoToolStripMenuItem.Enabled = False
            MueveteToolStripMenuItem.Enabled = False
            BloquearMovimientoManualToolStripMenuItem.Enabled = False
            My.Settings.moverManual = False
            ' The target and step count must be set before gotoTimer starts, or its first tick
            ' would see zero steps and end the move at once.
            randomToScreen()
            gotoTimer.Enabled = True
        Else
            think.Enabled = True
            enableTouch = True
            DiAlgoToolStripMenuItem.Enabled = True
            MueveteToolStripMenuItem.Enabled = True
            BloquearMovimientoManualToolStripMenuItem.Enabled = True
            My.Settings.moverManual = Not BloquearMovimientoManualToolStripMenuItem.Checked
            If My.Settings.shitpost = False Then
                PictureBox1.Image = My.Resources.stand
            Else
                PictureBox1.Image = My.Resources.stand_low
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes one step per tick until the step count reaches 0, then undoes the lock from
    ''' setupMoving.
    ''' </summary>
    Private Sub gotoTimer_Tick(sender As Object, e As EventArgs) Handles gotoTimer.Tick
        If Me.intervalIncrement = 0 Then
            gotoTimer.Enabled = False
            setupMoving(False)
        Else
            goToScreen()
        End If

    End Sub

    ''' <summary>
    ''' Target location of the current move.
    ''' </summary>
    Private newPoint As Point = New Point()
    ''' <summary>
    ''' Per-tick step toward the target, recomputed on every tick.
    ''' </summary>
    Private xIncrement, yIncrement As Integer
    ''' <summary>
    ''' Steps left in the current move. Zero means no move is in progress.
    ''' </summary>
    Private intervalIncrement As Integer
    Sub randomToScreen()
        ToolTip1.SetToolTip(PictureBox1, "Billy Bass está ejerciendo energía cinética.")
        Dim xRandomizer As Random = New Random()
        Dim yRandomizer As Random = New Random()
        Dim timeRandomizer As Random = New Random()

        ' Next(2, 7) gives 2 to 6, so a move takes 200 to 600 steps.
        Me.intervalIncrement = timeRandomizer.Next(2, 7) * 100
        ' X falls in [20, width-420) and Y in [20, height-173), so a full-size window stays on the
        ' primary screen. Example: a 1920-wide screen gives X from 20 to 1499.
        Dim location = New Point(xRandomizer.Next(20, Screen.PrimaryScreen.Bounds.Width - 420), yRandomizer.Next(20, Screen.PrimaryScreen.Bounds.Height - 173))
        newPoint = location
    End Sub

    ''' <summary>
    ''' "/" yields a Double, which is rounded when stored into the Integer fields. Example: 401 px
    ''' left over 200 steps gives 2 per step. Earlier rounding is absorbed later, because when one
    ''' step remains the whole remaining distance is taken.
    ''' </summary>
    Sub goToScreen()
        If intervalIncrement > 0 Then
            ' Each tick covers the remaining distance over the remaining ticks, so the last one lands
            ' on the target.
            Me.xIncrement = (newPoint.X - Me.Location.X) / intervalIncrement
            Me.yIncrement = (newPoint.Y - Me.Location.Y) / intervalIncrement
            Me.Location = New Point(Me.Location.X + xIncrement, Me.Location.Y + yIncrement)
            Me.intervalIncrement -= 1
        End If
    End Sub

    ''' <summary>
    ''' Silent mode is not saved, and it only stops think. A talk already running still finishes.
    ''' </summary>
    Private Sub ModoSilencioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModoSilencioToolStripMenuItem.Click
        If ModoSilencioToolStripMenuItem.Checked = False Then
            ModoSilencioToolStripMenuItem.Checked = True
            think.Enabled = False
        Else
            ModoSilencioToolStripMenuItem.Checked = False
            think.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Tooltips show only in debug mode. The setting changes here but is saved later, by the next
    ''' Save call elsewhere.
    ''' </summary>
    Private Sub DebugToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DebugToolStripMenuItem.Click
        If DebugToolStripMenuItem.Checked = True Then
            My.Settings.debug = False
            DebugToolStripMenuItem.Checked = False
            ToolTip1.Active = False
        Else
            My.Settings.debug = True
            DebugToolStripMenuItem.Checked = True
            ToolTip1.Active = True
        End If
    End Sub
    ''' <summary>
    ''' Always cancels the close. The first request runs the exit fade, and the process ends through
    ''' End when the fade completes.
    ''' </summary>
    Private Sub fish_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        e.Cancel = True
        If closingfish = False Then
            SalirToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub MainMenuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MainMenuToolStripMenuItem.Click
        MainMenu.Show()
    End Sub

    ''' <summary>
    ''' First-run fade-in, the same as wbfta_timer_Tick, but it hands over to first_time_talk
    ''' instead of think.
    ''' </summary>
    Private Sub first_time_intro_Tick(sender As Object, e As EventArgs) Handles first_time_intro.Tick
        If Opacity < 1 Then
            Opacity += 0.01
        ElseIf Opacity = 1 Then
            first_time_intro.Enabled = False
            first_time_talk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One-shot. It gives back the menu, touch and dragging taken away in intro_Tick. firsttime is
    ''' still True, so the talk it starts plays the single first-run clip.
    ''' </summary>
    Private Sub first_time_talk_Tick(sender As Object, e As EventArgs) Handles first_time_talk.Tick
        first_time_talk.Enabled = False
        desplegable.Visible = True
        desplegable.Enabled = True
        enableTouch = True
        My.Settings.moverManual = True
        startLook()
    End Sub
End Class
