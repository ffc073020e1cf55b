''' <summary>
''' What the fish window does, each driven the way the program drives it: menu items clicked, timers
''' left to tick (shortened where they would make a test slow), events raised on the picture.
''' </summary>
Public Class FishTests
    Inherits FishTestBase

    <Fact>
    Public Sub Start_RestoresSettingsAtThePointLoadPicked()
        ' Each setting gets a value that one of the asserts below checks, so any menu item or
        ' window property that ignores its setting fails; firsttime False keeps the first-run
        ' sequence out.
        My.Settings.firsttime = False
        My.Settings.lite = True
        My.Settings.shitpost = True
        My.Settings.moverManual = False
        My.Settings.moverBB = True
        My.Settings.siempreEncima = False
        My.Settings.debug = True
        Dim f As New fish()
        ' Ten minutes, so the intro never fires; set by hand instead of through ShowFish so the
        ' Load handler can be attached before Show.
        f.intro.Interval = 600000
        Dim picked As Point
        ' Attached after construction, so it runs after the form's own Load handler and records
        ' where Load left the window; the first assert shows nothing moved it later.
        AddHandler f.Load, Sub() picked = f.Location
        f.Show()
        Application.DoEvents()

        Assert.Equal(picked, f.Location)
        ' 210 by 77 is the size the Lite test expects with lite on, against 420 by 173 with it
        ' off.
        Assert.Equal(New Size(210, 77), f.Size)
        Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
        Assert.False(f.TopMost)
        Assert.False(f.SiempreEncimaToolStripMenuItem.Checked)
        Assert.True(f.MoverBBToolStripMenuItem.Checked)
        ' Checked while moverManual is False: the item shows the drag lock, the inverse of the
        ' setting, as the Drag test also shows.
        Assert.True(f.BloquearMovimientoManualToolStripMenuItem.Checked)
        Assert.True(f.ModoShitpostToolStripMenuItem.Checked)
        Assert.True(f.LiteToolStripMenuItem.Checked)
        Assert.True(f.DebugToolStripMenuItem.Checked)
        Assert.True(f.ToolTip1.Active)
        ' With shitpost on, the standing frame comes from the low set; frames are told apart by
        ' their top-left pixel colour.
        Assert.Equal(Colour(My.Resources.stand_low), Frame(f))
    End Sub

    <Fact>
    Public Sub FirstRun_WithholdsMenuTouchAndDragThenTalksKillerfish()
        My.Settings.firsttime = True
        Dim f As New fish()
        ' One-millisecond intervals make the first-run sequence reach its talking phase within the
        ' wait.
        f.first_time_intro.Interval = 1
        f.look.Interval = 1
        f.Show()
        Assert.True(WaitFor(Function() f.first_time_talk.Enabled))
        Assert.Equal(1.0, f.Opacity)
        Assert.False(f.desplegable.Enabled)
        Assert.False(My.Settings.moverManual)
        ' Raise calls the protected OnDoubleClick, which fires the same DoubleClick event that a
        ' real double click would.
        Raise(f.PictureBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.False(f.touch.Enabled)

        f.first_time_talk.Interval = 1
        ' All three must hold together: the talk has ended, the look timer has stopped and the
        ' menu item is usable again.
        Assert.True(WaitFor(Function() f.DiAlgoToolStripMenuItem.Enabled AndAlso Not f.first_time_talk.Enabled AndAlso Not f.look.Enabled))
        Assert.True(f.desplegable.Enabled)
        Assert.True(My.Settings.moverManual)
        Assert.EndsWith("killerfish.wav", f.ToolTip1.GetToolTip(f.PictureBox1))
        ' Reload drops unsaved values and re-reads the stored ones, so firsttime must have been
        ' saved by the fish itself, not only set in memory.
        My.Settings.Reload()
        Assert.False(My.Settings.firsttime)
    End Sub

    <Fact>
    Public Sub LaterRun_PlaysIntroFadesInAndStartsThinking()
        My.Settings.firsttime = False
        ' With quiet False the intro keeps its own interval, so reaching think relies on the
        ' default ten-second wait.
        Dim f = ShowFish(quiet:=False)
        Assert.True(WaitFor(Function() f.think.Enabled))
        Assert.Equal(1.0, f.Opacity)
        Assert.False(f.first_time_intro.Enabled)
        Assert.Equal("BillyBass se ha unido a la partida.", f.ToolTip1.GetToolTip(f.PictureBox1))
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub Think_MovesByItselfOnlyWhileAllowed(allowed As Boolean)
        My.Settings.moverBB = allowed
        Dim f = ShowFish()
        f.think.Interval = 1
        f.look.Interval = 1
        f.gotoTimer.Interval = 1
        Dim ticks = 0, moved = False
        ' Runs after the fish's own Tick handler, so it sees whether that tick started gotoTimer.
        AddHandler f.think.Tick, Sub()
                                     ticks += 1
                                     moved = moved Or f.gotoTimer.Enabled
                                 End Sub
        ' Started by hand because the quiet intro never starts it.
        f.think.Enabled = True
        ' The result is ignored: with allowed False no move is expected, so the wait ends at 60
        ' ticks or after 30 seconds.
        WaitFor(Function() moved OrElse ticks >= 60, 30)
        Assert.Equal(allowed, moved)
    End Sub

    <Fact>
    Public Sub SaySomething_LooksTalksAndUnlocksWithTouchLocked()
        Dim f = ShowFish()
        ' PerformClick runs the Click handler at once, so the look frame and the disabled items
        ' can be checked straight after it.
        f.DiAlgoToolStripMenuItem.PerformClick()
        Assert.Equal(Colour(My.Resources.look), Frame(f))
        Assert.False(f.DiAlgoToolStripMenuItem.Enabled)
        Assert.False(f.MueveteToolStripMenuItem.Enabled)
        Raise(f.PictureBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.False(f.touch.Enabled)

        ' These timers keep their own intervals, so the talk frame and the re-enabled item are
        ' waited for rather than checked at once.
        Assert.True(WaitFor(Function() Frame(f) = Colour(My.Resources.talk)))
        Assert.True(WaitFor(Function() f.DiAlgoToolStripMenuItem.Enabled))
        Assert.True(f.MueveteToolStripMenuItem.Enabled)
        Assert.True(f.think.Enabled)
        Assert.Equal(Colour(My.Resources.stand), Frame(f))
        Assert.StartsWith("Billy Bass esta reproduciendo:", f.ToolTip1.GetToolTip(f.PictureBox1))
    End Sub

    <Fact>
    Public Sub Talk_DeckPlaysEveryClipOnceThenRefills()
        My.Settings.firsttime = False
        Dim f = ShowFish()
        f.look.Interval = 1
        f.talk.Interval = 1
        Dim played As New List(Of String)
        ' 34 plays: one more than the 33 clips, so the last one is drawn after the deck is
        ' refilled.
        For i = 1 To 34
            f.DiAlgoToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() f.DiAlgoToolStripMenuItem.Enabled))
            Dim tip = f.ToolTip1.GetToolTip(f.PictureBox1)
            ' Keeps the text after the last line feed and drops .wav, which leaves the resource
            ' name of the clip.
            played.Add(tip.Substring(tip.LastIndexOf(vbLf) + 1).Replace(".wav", ""))
        Next
        ' The first 33 names are all different, so no clip repeats until every clip has played
        ' once.
        Assert.Equal(33, played.Take(33).Distinct().Count())
        ' Every name, the 34th included, must resolve to a stream resource.
        Assert.All(played, Sub(clip) Assert.IsAssignableFrom(Of IO.Stream)(My.Resources.ResourceManager.GetObject(clip)))
    End Sub

    <Fact>
    Public Sub Move_GlidesOntoItsTargetAndKeepsTheDragLock()
        My.Settings.moverManual = False
        Dim f = ShowFish()
        f.gotoTimer.Interval = 1
        Dim ticks = 0
        AddHandler f.gotoTimer.Tick, Sub() ticks += 1
        f.MueveteToolStripMenuItem.PerformClick()
        ' Read from the private field right after the click, before the first tick has moved the
        ' window.
        Dim target = Field(Of Point)(f, "newPoint")
        Assert.False(f.DiAlgoToolStripMenuItem.Enabled)
        Assert.False(f.BloquearMovimientoManualToolStripMenuItem.Enabled)

        Assert.True(WaitFor(Function() f.MueveteToolStripMenuItem.Enabled, 30))
        Assert.Equal(target, f.Location)
        ' Bounds the glide between 200 and 600 ticks, so a jump in a few steps or a far slower
        ' crawl fails.
        Assert.InRange(ticks - 1, 200, 600)
        ' The whole window rectangle must lie within the primary screen measured from its origin.
        Assert.True(New Rectangle(Point.Empty, Screen.PrimaryScreen.Bounds.Size).Contains(New Rectangle(f.Location, f.Size)))
        Assert.True(f.BloquearMovimientoManualToolStripMenuItem.Checked)
        ' The glide leaves the lock as the click found it and does not write moverManual.
        Assert.False(My.Settings.moverManual)
    End Sub

    <Fact>
    Public Sub Drag_MovesTheWindowUntilLocked()
        My.Settings.moverManual = True
        Dim f = ShowFish()
        Dim start = f.Location
        ' From (500,300) to (530,340) is a move of 30 right and 40 down, which the window must
        ' follow exactly.
        Drag(f, New Point(500, 300), New Point(530, 340))
        Assert.Equal(start + New Size(30, 40), f.Location)

        f.BloquearMovimientoManualToolStripMenuItem.PerformClick()
        Assert.True(f.BloquearMovimientoManualToolStripMenuItem.Checked)
        ' After locking, a larger drag must leave the window where the first drag put it.
        Drag(f, New Point(500, 300), New Point(600, 400))
        Assert.Equal(start + New Size(30, 40), f.Location)
    End Sub

    ''' <summary>
    ''' The first move, with no button held, records the start; the second, with the left button,
    ''' applies the offset. The event's own coordinates are zero, so only Cursor.Position carries
    ''' the movement.
    ''' </summary>
    Private Shared Sub Drag(f As fish, from As Point, [to] As Point)
        Cursor.Position = from
        Raise(f.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
        Cursor.Position = [to]
        Raise(f.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub AlwaysOnTop_TurnsTopMostOff()
        My.Settings.siempreEncima = True
        Dim f = ShowFish()
        Assert.True(f.TopMost)
        f.SiempreEncimaToolStripMenuItem.PerformClick()
        Assert.False(f.TopMost)
        Assert.False(My.Settings.siempreEncima)
    End Sub

    <Fact>
    Public Sub Lite_HalvesTheWindowAndBack()
        My.Settings.lite = False
        Dim f = ShowFish()
        f.LiteToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(210, 77), f.Size)
        f.LiteToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(420, 173), f.Size)
    End Sub

    <Fact>
    Public Sub Debug_TurnsTooltipsOnAndOff()
        My.Settings.debug = False
        Dim f = ShowFish()
        f.DebugToolStripMenuItem.PerformClick()
        Assert.True(f.ToolTip1.Active)
        f.DebugToolStripMenuItem.PerformClick()
        Assert.False(f.ToolTip1.Active)
    End Sub

    <Fact>
    Public Sub Silence_StopsAndRestartsThinking()
        My.Settings.firsttime = False
        Dim f = ShowFish(quiet:=False)
        Assert.True(WaitFor(Function() f.think.Enabled))
        f.ModoSilencioToolStripMenuItem.PerformClick()
        Assert.False(f.think.Enabled)
        f.ModoSilencioToolStripMenuItem.PerformClick()
        Assert.True(f.think.Enabled)
    End Sub

    <Fact>
    Public Sub Shitpost_NextFrameComesFromTheLowSet()
        My.Settings.shitpost = False
        Dim f = ShowFish()
        ' Only the next frame shows the low set, so the look frame from the click that follows is
        ' checked.
        f.ModoShitpostToolStripMenuItem.PerformClick()
        Assert.True(f.ModoShitpostToolStripMenuItem.Checked)
        f.DiAlgoToolStripMenuItem.PerformClick()
        Assert.Equal(Colour(My.Resources.look_low), Frame(f))
    End Sub

    <Fact>
    Public Sub Touch_StaresThenStandsAgain()
        Dim f = ShowFish()
        ' Shortened so the stare ends well within the wait.
        f.touch.Interval = 300
        Raise(f.PictureBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(Colour(My.Resources.stare), Frame(f))
        Assert.False(f.DiAlgoToolStripMenuItem.Enabled)
        Assert.True(WaitFor(Function() Not f.touch.Enabled))
        Assert.Equal(Colour(My.Resources.stand), Frame(f))
        Assert.True(f.DiAlgoToolStripMenuItem.Enabled)
        Assert.True(f.think.Enabled)
    End Sub

    <Fact>
    Public Sub Exit_AnyCloseFadesOutInsteadOfClosing()
        Dim f = ShowFish()
        ' Starting from full opacity makes any fade visible as a drop below 0.9.
        f.Opacity = 1
        f.Close()
        Assert.True(f.Visible)
        Assert.True(f.ps2_outro_timer.Enabled)
        Assert.False(f.SalirToolStripMenuItem.Enabled)
        Assert.False(f.think.Enabled)
        Assert.True(WaitFor(Function() f.Opacity < 0.9))
        ' Stopped here: at 0 the program saves and ends the process, which is this test run's.
        f.ps2_outro_timer.Enabled = False
    End Sub

    <Fact>
    Public Sub Settings_TogglesAreReadBackOnTheNextStart()
        My.Settings.moverBB = False
        My.Settings.moverManual = True
        My.Settings.siempreEncima = True
        My.Settings.shitpost = False
        My.Settings.lite = False
        My.Settings.firsttime = False
        ' Saved, so that the Reload below falls back to these values for anything the toggles did
        ' not save.
        My.Settings.Save()
        Dim f = ShowFish()
        ' One click each flips all five settings.
        For Each item In {f.MoverBBToolStripMenuItem, f.BloquearMovimientoManualToolStripMenuItem, f.SiempreEncimaToolStripMenuItem, f.ModoShitpostToolStripMenuItem, f.LiteToolStripMenuItem}
            item.PerformClick()
        Next
        f.Dispose()
        ' Only what the click handlers saved survives this Reload, so each check below proves a
        ' save.
        My.Settings.Reload()

        Dim again = ShowFish()
        Assert.True(again.MoverBBToolStripMenuItem.Checked)
        Assert.True(again.BloquearMovimientoManualToolStripMenuItem.Checked)
        ' siempreEncima was True and one click turned it off; Bloquear checked means moverManual
        ' went from True to False.
        Assert.False(again.SiempreEncimaToolStripMenuItem.Checked)
        Assert.True(again.ModoShitpostToolStripMenuItem.Checked)
        ' lite went from False to True, so the window starts at the smaller size.
        Assert.Equal(New Size(210, 77), again.Size)
        ' The base constructor turned autoupdate off and nothing here turned it on.
        Assert.False(My.Settings.autoupdate)
        Assert.False(My.Settings.firsttime)
    End Sub
End Class
