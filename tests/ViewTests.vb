''' <summary>
''' The world around the bodies: fog, sound, scrolling, starting point, brush, overlay, graphics,
''' draw options and the control panel's window buttons.
''' </summary>
Public Class ViewTests
    Inherits ProgramTest

    ''' <summary>
    ''' Paints the world window's picture into a bitmap the size of the world's top-left corner.
    ''' </summary>
    Private Function Paint() As Bitmap
        ' White is the baseline: a pixel that the paint handler leaves untouched reads as white,
        ' and the fog and draw-option checks below depend on that.
        Dim bmp As New Bitmap(1500, 1000)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            ' Calling the picture's OnPaint with this bitmap's Graphics draws the world into the
            ' bitmap, so single pixels can be sampled without a visible window.
            Raise(Forms.frmGraphicsDevice.imgBackground, "OnPaint", New PaintEventArgs(g, New Rectangle(0, 0, 1500, 1000)))
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' The edge test below shows that entering an edge panel turns tmrWorldMove on and leaving
    ''' turns it off, so the enter and leave pair scrolls exactly intTicks steps and leaves the
    ''' timer stopped for later steps.
    ''' </summary>
    Private Sub Scroll(ByVal pan As Panel, ByVal intTicks As Integer)
        Raise(pan, "OnMouseEnter", EventArgs.Empty)
        Tick(Forms.frmGraphicsDevice.tmrWorldMove, intTicks)
        Raise(pan, "OnMouseLeave", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Scrolls east one tick at a time and returns the tick count, so a caller can scroll the same
    ''' distance back west; the 40-tick cap ends the loop even if fog never appears.
    ''' </summary>
    Private Function ScrollUntilFog() As Integer
        Dim intTicks As Integer
        Do While CInt(intFogDensity) = 0 And intTicks < 40
            Scroll(Forms.frmGraphicsDevice.panEast, 1)
            intTicks += 1
        Loop
        Return intTicks
    End Function

    <Fact>
    Public Sub SmoothFogThickensByFiftyWhileTheFireflyIsOutOfView()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        Assert.True(Forms.frmControlPanel.chkSmoothFog.Checked)
        MakeFirefly(Spawn(300, 300))
        ' The view is half a screen either side of the sound marker; scrolling east leaves the firefly out.
        Dim intTicks = ScrollUntilFog()
        ' With smoothing on, fog enters at 50 and grows by 50 on each further tick out of view, so
        ' the next tick gives 100.
        Assert.Equal(50, CInt(intFogDensity))
        Scroll(graphics.panEast, 1)
        Assert.Equal(100, CInt(intFogDensity))
        ' The fog rectangle starts where the visible part of the world starts: panBackground
        ' shifted 75 px left puts FogRect.X at 75.
        Assert.Equal(-graphics.panBackground.Left, FogRect.X)
        Dim bmp = Paint()
        ' The 150 to 160 range fits black at alpha 100 over white, where 255 × (255 − 100) / 255 =
        ' 155.
        Assert.InRange(bmp.GetPixel(FogRect.X + 5, FogRect.Y + 5).R, 150, 160)
        ' It stops at 255, the darkest fog, and on the way back at 0.
        Scroll(graphics.panEast, 4)
        Assert.Equal(255, CInt(intFogDensity))
        Assert.Equal(Color.Black.ToArgb, Paint().GetPixel(FogRect.X + 5, FogRect.Y + 5).ToArgb)

        ' The east scrolls came to intTicks + 1 + 4 ticks, so this returns the world to its
        ' starting place.
        Scroll(graphics.panWest, intTicks + 5)
        Assert.Equal(0, CInt(intFogDensity))
        Assert.Equal(Color.White.ToArgb, Paint().GetPixel(FogRect.X + 5, FogRect.Y + 5).ToArgb)
    End Sub

    <Fact>
    Public Sub FogWithoutSmoothingIsDarkOrClear()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        ' Without smoothing, the first tick that brings fog takes it straight from 0 to 255, with
        ' no 50-step ramp.
        Forms.frmControlPanel.chkSmoothFog.Checked = False
        MakeFirefly(Spawn(300, 300))
        Dim intTicks = ScrollUntilFog()
        Assert.Equal(255, CInt(intFogDensity))
        Assert.Equal(Color.Black.ToArgb, Paint().GetPixel(FogRect.X + 5, FogRect.Y + 5).ToArgb)
        ' Only intTicks ticks went east in this test, so the same count brings the view back and
        ' clears the fog.
        Scroll(graphics.panWest, intTicks)
        Assert.Equal(0, CInt(intFogDensity))
    End Sub

    <Fact>
    Public Sub ABodysSoundFadesInWhileItMovesInViewAndOutOutside()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        Dim body = Spawn(300, 300)
        body.strAudioSlot_0_URL = "engine.wav"
        body.booAudioPlay = True
        PointAt(1000, 320)
        Key(Keys.W)
        ' The sound starts only once the body moves, on object-timer ticks, and it rises to volume
        ' 3 after three ticks.
        Tick(graphics.tmrObjMove, 3)
        Dim player = body.AudioSlot_0
        Assert.Equal("engine.wav", player.URL)
        Assert.True(player.settings.getMode("loop"))
        Assert.Equal(3, player.settings.volume)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)

        ' Twelve east ticks take the view away from the body, which keeps moving while out of
        ' sight.
        Scroll(graphics.panEast, 12)
        Tick(graphics.tmrObjMove)
        ' Out of view, one tick takes the volume from 3 to 1, and two more leave the player paused
        ' rather than stopped.
        Assert.Equal(1, player.settings.volume)
        Tick(graphics.tmrObjMove, 2)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, player.playState)
        ' Releasing W stops the body, and its player then moves from paused to stopped.
        Key(Keys.W, True)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, player.playState)
    End Sub

    <Fact>
    Public Sub BackgroundSoundsRStopsIt()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        ' DXMP is a non-public instance field of frmControlPanel, so it is read by reflection, and
        ' the cast expects it to hold a WindowsMediaPlayer.
        Dim player = CType(GetType(Rust_Engine.frmControlPanel).GetField("DXMP", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(panel), WMPLib.WindowsMediaPlayer)
        player.URL = "wind.wav"
        Click(panel.Label25)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, player.playState)
    End Sub

    <Fact>
    Public Sub EachEdgeScrollsTheWorldWithTheMarkerAndFog()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        ' The marker's start position is kept so the last assertion can show that it returns once
        ' the net scroll is zero.
        Dim ptrMarker = graphics.panSoundMarker.Location
        Raise(graphics.panSouth, "OnMouseEnter", EventArgs.Empty)
        Assert.True(graphics.tmrWorldMove.Enabled)
        Assert.Equal(Color.Orange, graphics.panSouth.BackColor)
        Tick(graphics.tmrWorldMove, 2)
        Raise(graphics.panSouth, "OnMouseLeave", EventArgs.Empty)
        Assert.False(graphics.tmrWorldMove.Enabled)
        ' Each tick scrolls 35 px: two ticks south take Top from −40 to −110, the marker moves 70
        ' down with the view, and FogRect.Y follows at 110.
        Assert.Equal(New Point(-40, -110), graphics.panBackground.Location)
        Assert.Equal(ptrMarker + New Size(0, 70), graphics.panSoundMarker.Location)
        Assert.Equal(110, FogRect.Y)

        Scroll(graphics.panEast, 1)
        Assert.Equal(-75, graphics.panBackground.Left)
        Assert.Equal(75, FogRect.X)
        Scroll(graphics.panNorth, 1)
        Scroll(graphics.panWest, 1)
        ' One tick north and one west undo the south and east steps, giving X −40 and Y −75.
        Assert.Equal(New Point(-40, -75), graphics.panBackground.Location)
        ' Less than 50 px hidden to the north and west: no further scroll.
        Scroll(graphics.panNorth, 1)
        Scroll(graphics.panWest, 1)
        ' North still scrolls here because 75 px are hidden, but west stays at −40 because only 40
        ' px are hidden.
        Assert.Equal(New Point(-40, -40), graphics.panBackground.Location)
        Scroll(graphics.panWest, 1)
        Assert.Equal(New Point(-40, -40), graphics.panBackground.Location)
        Assert.Equal(ptrMarker, graphics.panSoundMarker.Location)
    End Sub

    <Fact>
    Public Sub SpaceMovesTheStartingPointAndTheHouseDrags()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        Cursor.Position = New Point(500, 400)
        Key(Keys.Space)
        ' The screen point becomes a world point by subtracting the background's (−40, −40)
        ' location: (500, 400) becomes (540, 440).
        Assert.Equal(New Point(540, 440), graphics.panStartingPoint.Location)

        ' The event coordinates stay at 0, 0, so the drag below follows Cursor.Position and
        ' ignores the event arguments.
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Raise(graphics.panStartingPoint, "OnMouseDown", args)
        Cursor.Position = New Point(600, 450)
        Raise(graphics.panStartingPoint, "OnMouseMove", args)
        Raise(graphics.panStartingPoint, "OnMouseUp", args)
        ' After mouse-up the drag has ended, so this move leaves the house at (640, 490), where
        ' the earlier 100-by-50 move put it.
        Cursor.Position = New Point(700, 700)
        Raise(graphics.panStartingPoint, "OnMouseMove", args)
        Assert.Equal(New Point(640, 490), graphics.panStartingPoint.Location)
    End Sub

    <Fact>
    Public Sub TheBrushPaintsAndErasesAndCClears()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim picture = Forms.frmGraphicsDevice.imgBackground
        Dim body = Spawn(800, 300)
        Dim left As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        ' Label20 switches the brush on: the panel grows from 171 to 213, lblIMP is highlighted
        ' and Label22 is disabled until the brush is switched off.
        Click(panel.Label20)
        Assert.Equal(Color.Orange, panel.lblIMP.BackColor)
        Assert.Equal(213, panel.Height)
        Assert.False(panel.Label22.Enabled)

        ' Free hand: a 20 by 21 block 13 px up and left of the pointer.
        Cursor.Position = New Point(300, 300)
        Raise(picture, "OnMouseDown", left)
        Raise(picture, "OnMouseMove", left)
        Raise(picture, "OnMouseUp", left)
        ' Screen (300, 300) is world (340, 340), and 13 up and left gives columns 327 to 346 and
        ' rows 327 to 347. A painted cell holds −1 at x + intStartNum(y), and column 347 stays 0.
        Assert.Equal(-1, intWorldArr(327 + intStartNum(327)))
        Assert.Equal(-1, intWorldArr(346 + intStartNum(347)))
        Assert.Equal(0, intWorldArr(347 + intStartNum(327)))
        Assert.Equal(New Point(327, 327), ptrDrawPath(UBound(ptrDrawPath)))

        ' Rectangular fills from the press to the release, both corners in.
        panel.rbtRect.Checked = True
        Cursor.Position = New Point(500, 500)
        Raise(picture, "OnMouseDown", left)
        Cursor.Position = New Point(520, 510)
        Raise(picture, "OnMouseUp", left)
        ' Press (500, 500) and release (520, 510) are world (540, 540) and (560, 550); minus 13
        ' they give columns 527 to 547 and rows 527 to 537, so 547 is filled and 548 is not.
        Assert.Equal(-1, intWorldArr(527 + intStartNum(527)))
        Assert.Equal(-1, intWorldArr(547 + intStartNum(537)))
        Assert.Equal(0, intWorldArr(548 + intStartNum(537)))

        panel.rbtErase.Checked = True
        Cursor.Position = New Point(500, 500)
        Raise(picture, "OnMouseDown", left)
        Cursor.Position = New Point(510, 510)
        Raise(picture, "OnMouseUp", left)
        ' Erasing from world (527, 527) to (537, 537) clears that square, so column 547, outside
        ' it, keeps its −1.
        Assert.Equal(0, intWorldArr(527 + intStartNum(527)))
        Assert.Equal(-1, intWorldArr(547 + intStartNum(537)))

        Key(Keys.C)
        Assert.Equal(Color.Orange, panel.lblC.BackColor)
        ' Holding C clears the painted −1 cells but keeps body cells: the body spawned at (800,
        ' 300) still holds its intName at (810, 320).
        Assert.Equal(0, intWorldArr(547 + intStartNum(537)))
        Assert.Equal(0, intWorldArr(327 + intStartNum(327)))
        Assert.Equal(body.intName, intWorldArr(810 + intStartNum(320)))
        Key(Keys.C, True)

        Click(panel.Label20)
        Assert.Equal(171, panel.Height)
        Assert.True(panel.Label22.Enabled)
    End Sub

    <Fact>
    Public Sub ShowImpassableAreasShowsThePaintedSquares()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim picture = Forms.frmGraphicsDevice.imgBackground
        Dim left As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Click(panel.Label20)
        Cursor.Position = New Point(300, 300)
        Raise(picture, "OnMouseDown", left)
        Raise(picture, "OnMouseMove", left)
        Raise(picture, "OnMouseUp", left)

        Click(panel.Label27)
        Dim overlay = Forms.frmPathDisplay
        Assert.True(overlay.Visible)
        Assert.Equal(Color.Orange, panel.lblImpShow.BackColor)
        Dim bmp As New Bitmap(400, 400)
        Using g = Graphics.FromImage(bmp)
            g.Clear(Color.Fuchsia)
            Raise(overlay.imgPathCarrier, "OnPaint", New PaintEventArgs(g, New Rectangle(0, 0, 400, 400)))
        End Using
        ' The overlay draws painted cells in white on top of what is already there: (340, 340)
        ' lies inside the 327-to-346 block, while (360, 360) keeps the fuchsia fill.
        Assert.Equal(Color.White.ToArgb, bmp.GetPixel(340, 340).ToArgb)
        Assert.Equal(Color.Fuchsia.ToArgb, bmp.GetPixel(360, 360).ToArgb)

        Click(panel.Label27)
        Assert.False(overlay.Visible)
        ' Shown again, it covers the world window, not the panel.
        Click(panel.Label27)
        Assert.Equal(Forms.frmGraphicsDevice.Bounds, overlay.Bounds)
    End Sub

    <Fact>
    Public Sub ChangeGraphicsResetLoadsTheDefaults()
        StartWorld()
        Dim moving = Spawn(300, 300)
        Dim stopped = Spawn(500, 300)
        PointAt(310, 320)
        MouseClick(MouseButtons.Left)
        ' bmpGreen and the background are replaced with blanks, so Label24 can be seen reloading
        ' both: the new green pixel is lime and the background is no longer Nothing.
        bmpGreen = New Bitmap(1, 1)
        Forms.frmGraphicsDevice.imgBackground.BackgroundImage = Nothing
        Click(Forms.frmControlPanel.Label24)
        Assert.Equal(Color.Lime.ToArgb, bmpGreen.GetPixel(0, 0).ToArgb)
        Assert.NotNull(Forms.frmGraphicsDevice.imgBackground.BackgroundImage)
        ' The body clicked at (310, 320) takes the reloaded bmpGreen, and the other body takes
        ' bmpBlue.
        Assert.Same(bmpGreen, moving.bmpFace)
        Assert.Same(bmpBlue, stopped.bmpFace)
    End Sub

    <Fact>
    Public Sub DrawOptionsPlaceAndOrderTheBodies()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim front = Spawn(320, 310)
        Dim back = Spawn(300, 300)
        PointAt(310, 340)
        MouseClick(MouseButtons.Left)
        ' Sorted with perspective: by depth, so the lower body covers the higher one.
        Assert.True(panel.chkSorted.Checked And panel.chkPerspective.Checked)
        ' The front body is spawned first with the blue face, and the back body is clicked and
        ' shows the lime face. Sorted by depth, the lower front body is drawn last, so blue is at
        ' (330, 300).
        Assert.Equal(Color.Blue.ToArgb, Paint().GetPixel(330, 300).ToArgb)
        ' Perspective alone: in the order of OBD, at draw height.
        panel.chkSorted.Checked = False
        Dim bmp = Paint()
        ' Unsorted, the back body comes later in OBD and its lime covers the front body; at draw
        ' height its image reaches 80 px above its bottom.
        Assert.Equal(Color.Lime.ToArgb, bmp.GetPixel(330, 300).ToArgb)
        Assert.Equal(Color.Lime.ToArgb, bmp.GetPixel(305, back.intBottom - 80).ToArgb)
        ' Neither: at size, so nothing above the body's top.
        panel.chkPerspective.Checked = False
        Assert.False(panel.chkSorted.Checked)
        ' At plain size nothing is drawn above intTop, so five pixels above it the white fill
        ' remains.
        Assert.Equal(Color.White.ToArgb, Paint().GetPixel(305, back.intTop - 5).ToArgb)
    End Sub

    <Fact>
    Public Sub PanelButtonsMinimiseToggleOpacityAndClose()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim graphics = Forms.frmGraphicsDevice
        ' Button3 switches Opacity between 1.0, shown as ░, and 0.8, shown as ▓; the first click
        ' gives 1.0.
        panel.Button3.PerformClick()
        Assert.Equal(1.0, panel.Opacity)
        Assert.Equal("░", panel.Button3.Text)
        panel.Button3.PerformClick()
        Assert.Equal(0.8, panel.Opacity, 2)
        Assert.Equal("▓", panel.Button3.Text)

        Click(panel.Label27)
        ' Button2 also hides the impassable overlay and returns lblImpShow to dark grey. The world
        ' window's minimising is polled with WaitFor rather than read at once.
        panel.Button2.PerformClick()
        Assert.False(Forms.frmPathDisplay.Visible)
        Assert.Equal(Color.FromArgb(64, 64, 64).ToArgb, panel.lblImpShow.BackColor.ToArgb)
        Assert.True(WaitFor(Function() graphics.WindowState = FormWindowState.Minimized))

        Dim main = Forms.frmMain
        ' Button1 closes the panel, the world window and the main form together, so all three must
        ' end disposed.
        panel.Button1.PerformClick()
        Assert.True(panel.IsDisposed)
        Assert.True(graphics.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub
End Class
