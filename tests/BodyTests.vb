''' <summary>
''' Bodies: spawn, move, select, kill and their collision reactions.
''' </summary>
Public Class BodyTests
    Inherits ProgramTest

    <Fact>
    Public Sub SpawnObjectAndSpawnAnimated()
        StartWorld()
        Forms.frmGraphicsDevice.panStartingPoint.Location = New Point(300, 300)
        Forms.frmControlPanel.chkAnimated.Checked = True
        ' Button4 spawns at the starting point. With Animated on, the body holds the global stacks
        ' themselves, as Assert.Same checks.
        Forms.frmControlPanel.Button4.PerformClick()
        Dim body = OBD(0)
        Assert.Equal(New Point(300, 300), body.ptrLocXY)
        Assert.Same(bmpNS, body.bmpNorthStack)
        Assert.Same(bmpSES, body.bmpSouthEastStack)
        ' Standing still, its timer shows the hold stack.
        Assert.True(WaitFor(Function() body.bmpFace Is bmpHS(1)))
        Assert.True(WaitFor(Function() body.bmpFace Is bmpHS(0)))
    End Sub

    <Fact>
    Public Sub AKilledBodysSlotIsReused()
        StartWorld()
        Dim first = Spawn(100, 300)
        Spawn(300, 300)
        ' A middle click on a cell of the first body kills it: its cell goes to 0 and the count
        ' drops to 1.
        PointAt(110, 320)
        MouseClick(MouseButtons.Middle)
        Assert.False(first.booIsAlive)
        Assert.Equal(0, intWorldArr(110 + intStartNum(320)))
        Assert.Equal("1", Forms.frmControlPanel.lblBC_VAL.Text)

        Dim panel = Forms.frmControlPanel
        ' Three ticks of the speed plus raise the new-body speed from 5 to 8 before the next
        ' spawn.
        Hold(panel.Label16, panel.tmrChangeVal, 3)
        Dim again = Spawn(600, 300)
        ' The dead slot is reused: it is the same object, UBound stays 1, and its new cells hold
        ' the number 1 it had before.
        Assert.Same(first, again)
        Assert.Equal(1, UBound(OBD))
        Assert.Equal(1, intWorldArr(610 + intStartNum(320)))
        Assert.Equal("2", panel.lblBC_VAL.Text)
        ' It keeps the new speed when it moves over empty cells.
        PointAt(1000, 320)
        ' Two ticks at speed 8 take it from 600 to 616.
        Tick(Forms.frmGraphicsDevice.tmrObjMove, 2)
        Assert.Equal(616, again.intLeft)
    End Sub

    <Fact>
    Public Sub WMovesBodiesTowardThePointerAndReleaseStops()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        Dim body = Spawn(300, 300)
        ' With the pointer to the right, two ticks at speed 5 move the body 10, to 310, with
        ' direction code 4. Its number fills the column at its new right edge, and the column it
        ' left is 0.
        PointAt(600, 320)
        Key(Keys.W)
        Assert.True(graphics.tmrObjMove.Enabled)
        Tick(graphics.tmrObjMove, 2)
        Assert.Equal(New Point(310, 300), body.ptrLocXY)
        Assert.Equal(4, body.intDirection)
        Assert.Equal(1, intWorldArr(body.intRight + intStartNum(body.intTop)))
        Assert.Equal(0, intWorldArr(body.intLeft - 1 + intStartNum(body.intTop)))

        ' With the pointer up and to the left, one tick steps 5 on both axes, to (305, 295), with
        ' direction code 12.
        PointAt(200, 200)
        Tick(graphics.tmrObjMove)
        Assert.Equal(New Point(305, 295), body.ptrLocXY)
        Assert.Equal(12, body.intDirection)
        ' With the pointer inside the body, it stays put.
        PointAt(320, 310)
        Tick(graphics.tmrObjMove)
        Assert.Equal(New Point(305, 295), body.ptrLocXY)

        ' Releasing W stops the move timer and sets the direction to 0.
        Key(Keys.W, True)
        Assert.False(graphics.tmrObjMove.Enabled)
        Assert.Equal(0, body.intDirection)
    End Sub

    <Fact>
    Public Sub AnotherBodyBlocksAtTheTolerance()
        StartWorld()
        Dim graphics = Forms.frmGraphicsDevice
        Dim body = Spawn(300, 300)
        Spawn(355, 300)
        PointAt(310, 320)
        ' The left click selects only this body. With the default tolerance of 1, the other body
        ' blocks it and it stays at 300.
        MouseClick(MouseButtons.Left)
        PointAt(1000, 320)
        Tick(graphics.tmrObjMove)
        Assert.Equal(300, body.intLeft)

        ' 2 columns of 44 rows of the other body lie in the way, fewer than a tolerance of 100.
        Dim dlg = OpenSettings(body)
        ' Ninety-nine ticks of the tolerance plus raise it from 1 to 100, and Apply stores it on
        ' this body only.
        Hold(dlg.Label14, dlg.tmrChangeVal, 99)
        dlg.btnApply.PerformClick()
        dlg.Close()
        PointAt(1000, 320)
        ' With the higher tolerance, the body gets past the other one's cells to 305.
        Tick(graphics.tmrObjMove, 2)
        Assert.Equal(305, body.intLeft)
    End Sub

    <Fact>
    Public Sub AnImpassableCellSlowsToOne()
        StartWorld()
        Dim body = Spawn(300, 300)
        Dim physics As New EnginePhysics
        ' This writes into the world grid over row 300, from column 352 to 370, just ahead of the
        ' body's right edge.
        physics.CleanOrFill(-1, szeGlobalWorldSize, 352 + intStartNum(300), 370 + intStartNum(300), 43)
        PointAt(1000, 320)
        Tick(Forms.frmGraphicsDevice.tmrObjMove)
        ' The first tick that meets those cells drops the speed to 1. The next tick leaves the
        ' body at 306, and after 20 more ticks the speed is 5 again.
        Assert.Equal(1, body.intSpeed)
        Tick(Forms.frmGraphicsDevice.tmrObjMove)
        Assert.Equal(306, body.intLeft)
        Tick(Forms.frmGraphicsDevice.tmrObjMove, 20)
        Assert.Equal(5, body.intSpeed)
    End Sub

    <Fact>
    Public Sub AutoMoveKeepsThemGoingAndItsSecondClickStopsThemAndTheirSound()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim graphics = Forms.frmGraphicsDevice
        Dim body = Spawn(300, 300)
        ' An audio file and the play flag on the body make its move start the sound.
        body.strAudioSlot_0_URL = "engine.wav"
        body.booAudioPlay = True
        ' Label22 turns auto-move on and shows it orange. After that, pressing and releasing W
        ' leaves the move timer running.
        Click(panel.Label22)
        Assert.Equal(Color.Orange, panel.lblAutoMove.BackColor)
        Key(Keys.W)
        Key(Keys.W, True)
        Assert.True(graphics.tmrObjMove.Enabled)
        PointAt(1000, 320)
        Tick(graphics.tmrObjMove)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, body.AudioSlot_0.playState)

        ' A second click ends auto-move: the timer stops, the W flag clears and the body's sound
        ' stops.
        Click(panel.Label22)
        Assert.False(graphics.tmrObjMove.Enabled)
        Assert.False(booWdown)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, body.AudioSlot_0.playState)
    End Sub

    <Fact>
    Public Sub LeftClickSelectsOneAndTheBackgroundStopsAll()
        StartWorld()
        Dim first = Spawn(100, 300)
        Dim second = Spawn(300, 300)
        PointAt(310, 320)
        ' Clicking one body selects it alone. It runs at 5 with the green face, while the other
        ' stops with the blue face.
        MouseClick(MouseButtons.Left)
        Assert.Equal(0, first.intSpeed)
        Assert.Same(bmpBlue, first.bmpFace)
        Assert.Equal(5, second.intSpeed)
        Assert.Same(bmpGreen, second.bmpFace)

        ' A click on empty ground stops every body, but each keeps its stored speed of 5.
        PointAt(700, 700)
        MouseClick(MouseButtons.Left)
        Assert.Equal(0, second.intSpeed)
        Assert.Equal(5, second.intSpeedStorage)
    End Sub

    <Fact>
    Public Sub ShiftClickTogglesOneBody()
        StartWorld()
        Dim first = Spawn(100, 300)
        Dim second = Spawn(300, 300)
        ' With Shift held, each click flips only the body under the pointer, stopping it and then
        ' restarting it, and the other body keeps its state.
        Key(Keys.ShiftKey)
        PointAt(110, 320)
        MouseClick(MouseButtons.Left)
        Assert.Equal(0, first.intSpeed)
        Assert.Equal(5, second.intSpeed)
        MouseClick(MouseButtons.Left)
        Assert.Equal(5, first.intSpeed)
        Key(Keys.ShiftKey, True)
        Assert.False(booShiftDown)
    End Sub

    <Fact>
    Public Sub CtrlClickDoubleClickAndSelectAllSelectEveryBody()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim bodies = {Spawn(100, 300), Spawn(300, 300)}
        ' Button8 stops every body first, so the clicks that follow have something to start.
        panel.Button8.PerformClick()
        Assert.All(bodies, Sub(body) Assert.Equal(0, body.intSpeed))

        Key(Keys.ControlKey)
        PointAt(110, 320)
        ' Ctrl with a left click on one body starts all of them.
        MouseClick(MouseButtons.Left)
        Key(Keys.ControlKey, True)
        Assert.All(bodies, Sub(body) Assert.Equal(5, body.intSpeed))

        panel.Button8.PerformClick()
        ' A double click starts every body too.
        MouseClick(MouseButtons.Left, 2)
        Assert.All(bodies, Sub(body) Assert.Equal(5, body.intSpeed))

        panel.Button8.PerformClick()
        ' Button7 selects all, and each body takes the green face.
        panel.Button7.PerformClick()
        Assert.All(bodies, Sub(body) Assert.Same(bmpGreen, body.bmpFace))
    End Sub

    <Fact>
    Public Sub DeleteAndResetKillEveryBody()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Spawn(100, 300)
        Spawn(300, 300)
        ' Delete kills every body: OBD becomes Nothing, the counter shows 0, the HBD label shows x
        ' and the cells are cleared.
        Key(Keys.Delete)
        Assert.Null(OBD)
        Assert.Equal("0", panel.lblBC_VAL.Text)
        Assert.Equal("HBD size: x", panel.lblHBD.Text)
        Assert.Equal(0, intWorldArr(110 + intStartNum(320)))

        Spawn(100, 300)
        ' Button6 clears the world in the same way.
        panel.Button6.PerformClick()
        Assert.Null(OBD)
        Assert.Equal(0, intWorldArr(110 + intStartNum(320)))
    End Sub

    <Fact>
    Public Sub HoveringShowsTheCell()
        StartWorld()
        Spawn(300, 300)
        PointAt(310, 320)
        ' Hovering writes the cell index and its value. Over a body the cursor is the default
        ' arrow, and over empty ground it is the cross.
        Assert.Equal("Cell # " & (310 + intStartNum(320)) & " = 1", Forms.frmControlPanel.lblIndex.Text)
        Assert.Equal(Cursors.Default, Forms.frmGraphicsDevice.Cursor)
        PointAt(700, 320)
        Assert.Equal("Cell # " & (700 + intStartNum(320)) & " = 0", Forms.frmControlPanel.lblIndex.Text)
        Assert.Equal(Cursors.Cross, Forms.frmGraphicsDevice.Cursor)
    End Sub

    <Fact>
    Public Sub SelectBySizeSelectsEveryBodyOfThatSize()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Dim small = {Spawn(100, 300), Spawn(300, 300)}
        ' Nine ticks of width plus make the third body 60 wide, against the 51 of the first two.
        Hold(panel.Label7, panel.tmrChangeVal, 9)
        Dim wide = Spawn(500, 300)
        Click(panel.Label18)
        Assert.True(booSelectBySize)
        ' One tick of the colour timer shows Label17 orange while select-by-size is on.
        Tick(panel.tmrClrChange)
        Assert.Equal(Color.Orange, panel.Label17.BackColor)

        PointAt(110, 320)
        ' A click on a 51-wide body starts both 51-wide bodies and stops the 60-wide one.
        MouseClick(MouseButtons.Left)
        Assert.All(small, Sub(body) Assert.Equal(5, body.intSpeed))
        Assert.Equal(0, wide.intSpeed)

        Key(Keys.ShiftKey)
        ' Shift clicks toggle the whole size group together.
        MouseClick(MouseButtons.Left)
        Assert.All(small, Sub(body) Assert.Equal(0, body.intSpeed))
        MouseClick(MouseButtons.Left)
        Assert.All(small, Sub(body) Assert.Equal(5, body.intSpeed))
        Key(Keys.ShiftKey, True)

        ' A second click on Label18 turns the mode off and stops the colour timer.
        Click(panel.Label18)
        Assert.False(booSelectBySize)
        Assert.False(panel.tmrClrChange.Enabled)
    End Sub

    ''' <summary>
    ''' A slow body, and 10 px behind it a fast one of the given collision type; both move right
    ''' until the fast one touches the slow one.
    ''' </summary>
    Private Function Collide(ByVal strType As String, Optional ByVal booEnemyFrozen As Boolean = False) As ObjectBody()
        Dim panel = Forms.frmControlPanel
        ' Delete empties the world, so each call starts with no bodies and no leftover cells.
        Key(Keys.Delete)
        ' Label6 puts the speed back to 5. Four ticks of minus then make the enemy 1, and nine
        ' ticks of plus make the body 10.
        Click(panel.Label6)
        Hold(panel.Label15, panel.tmrChangeVal, 4)
        Dim enemy = Spawn(362, 300)
        Hold(panel.Label16, panel.tmrChangeVal, 9)
        Dim body = Spawn(300, 300)
        Dim dlg = OpenSettings(body)
        ' Only the body gets the collision type, picked by its item text; the enemy keeps the
        ' default, Stop.
        dlg.ComboBox1.Text = strType
        dlg.btnApply.PerformClick()
        dlg.Close()
        If booEnemyFrozen Then
            ' When asked, a Shift click stops the enemy before the run, so the unfreeze types have
            ' a frozen body to wake.
            Key(Keys.ShiftKey)
            PointAt(370, 320)
            MouseClick(MouseButtons.Left)
            Key(Keys.ShiftKey, True)
        End If
        PointAt(1000, 320)
        ' Two ticks at 10 against the enemy's 1 close the 10 px gap, so the reaction has happened
        ' before the asserts.
        Tick(Forms.frmGraphicsDevice.tmrObjMove, 2)
        Return {body, enemy}
    End Function

    <Fact>
    Public Sub KillDieAndSuicideReactions()
        StartWorld()
        ' pair(0) is the fast body that carries the type, and pair(1) is the slow body it runs
        ' into; Stop leaves both alive.
        Dim pair = Collide("Stop")
        Assert.True(pair(0).booIsAlive And pair(1).booIsAlive)
        pair = Collide("Kill")
        Assert.True(pair(0).booIsAlive)
        Assert.False(pair(1).booIsAlive)
        pair = Collide("Die")
        Assert.False(pair(0).booIsAlive)
        Assert.True(pair(1).booIsAlive)
        pair = Collide("Suicide")
        Assert.False(pair(0).booIsAlive Or pair(1).booIsAlive)
    End Sub

    <Fact>
    Public Sub FreezeReactions()
        StartWorld()
        Dim pair = Collide("Freeze_Enemy")
        ' Freeze_Enemy stops the slow body, stores its speed of 1 and gives it the blue face,
        ' while the fast body keeps 10.
        Assert.Equal({10, 0}, {pair(0).intSpeed, pair(1).intSpeed})
        Assert.Equal(1, pair(1).intSpeedStorage)
        Assert.Same(bmpBlue, pair(1).bmpFace)
        pair = Collide("Freeze_Me")
        ' Freeze_Me is the mirror case: the fast body stops with 10 stored.
        Assert.Equal({0, 1}, {pair(0).intSpeed, pair(1).intSpeed})
        Assert.Equal(10, pair(0).intSpeedStorage)
        Assert.Same(bmpBlue, pair(0).bmpFace)
        pair = Collide("Freeze_Me_Enemy")
        Assert.Equal({0, 0}, {pair(0).intSpeed, pair(1).intSpeed})
    End Sub

    <Fact>
    Public Sub UnFreezeReactions()
        StartWorld()
        Dim pair = Collide("UnFreeze", True)
        ' UnFreeze restarts the frozen enemy at its stored 1 with the green face and leaves its
        ' type at Stop (0). Spreading_UnFreeze also hands the enemy its own type, 8.
        Assert.Equal(1, pair(1).intSpeed)
        Assert.Same(bmpGreen, pair(1).bmpFace)
        Assert.Equal(0, pair(1).intCollisionType)
        pair = Collide("Spreading_UnFreeze", True)
        Assert.Equal(1, pair(1).intSpeed)
        Assert.Equal(8, pair(1).intCollisionType)
    End Sub
End Class
