''' <summary>
''' The control panel's new-body settings and a body's own settings dialog.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    <Fact>
    Public Sub HeldPlusWidensTheNextBodyAndRPutsItBack()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Assert.Equal(171, panel.Height)
        ' Three ticks of width plus give 51 + 3 = 54. Releasing the label stops the timer, and the
        ' next body takes the new width.
        Hold(panel.Label7, panel.tmrChangeVal, 3)
        Assert.False(panel.tmrChangeVal.Enabled)
        Assert.Equal("54", panel.lblWidth.Text)
        Assert.Equal(54, Spawn(200, 300).intWidth)
        ' The width r puts 51 back for the next spawn.
        Click(panel.Label12)
        Assert.Equal(51, Spawn(400, 300).intWidth)
    End Sub

    <Fact>
    Public Sub MinusStopsAtOneAndEachRResets()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        ' Height minus for 100 ticks stops at 1, and speed minus for 10 ticks also stops at 1.
        ' Tolerance minus for 2 ticks stays at 1, then plus for 2 ticks gives 3.
        Hold(panel.Label9, panel.tmrChangeVal, 100)
        Hold(panel.Label15, panel.tmrChangeVal, 10)
        Hold(panel.Label13, panel.tmrChangeVal, 2)
        Hold(panel.Label14, panel.tmrChangeVal, 2)
        Assert.Equal(New String() {"1", "1", "3"}, {panel.lblHeight.Text, panel.lblSpeed.Text, panel.lblCDT.Text})
        ' The panel's labels change the globals at once, with no Apply step.
        Assert.Equal(New Size(51, 1), szeObjGlobalSize)
        Assert.Equal(1, intObjGlobalSpeed)
        Assert.Equal(3, intObjGlobalTolerance)
        ' Each r restores its own value: height 86, speed 5 and tolerance 1.
        Click(panel.Label11)
        Click(panel.Label6)
        Click(panel.Label5)
        Assert.Equal(New Size(51, 86), szeObjGlobalSize)
        Assert.Equal(5, intObjGlobalSpeed)
        Assert.Equal(1, intObjGlobalTolerance)
    End Sub

    <Fact>
    Public Sub RightClickOpensTheBodysSettings()
        StartWorld()
        Dim body = Spawn(300, 300)
        Dim dlg = OpenSettings(body)
        Assert.True(dlg.Visible)
        Assert.Equal("Object# 1 Settings:", dlg.GroupBox2.Text)
        ' The dialog shows the body's own values, and the right click has turned the body red.
        Assert.Equal(New String() {"51", "86", "5", "1", "Stop"}, {dlg.lblWidth.Text, dlg.lblHeight.Text, dlg.lblSpeed.Text, dlg.lblCDT.Text, dlg.ComboBox1.Text})
        Assert.Same(bmpRed, body.bmpFace)
    End Sub

    <Fact>
    Public Sub ApplyChangesThatBodyAlone()
        StartWorld()
        Dim other = Spawn(100, 300)
        Dim body = Spawn(300, 300)
        Dim dlg = OpenSettings(body)
        ' Width becomes 51 + 9 = 60, height 86 - 66 = 20 and speed 5 + 2 = 7; Kill is item 1 in
        ' the combo's order.
        Hold(dlg.Label7, dlg.tmrChangeVal, 9)
        Hold(dlg.Label9, dlg.tmrChangeVal, 66)
        Hold(dlg.Label16, dlg.tmrChangeVal, 2)
        dlg.ComboBox1.Text = "Kill"
        dlg.btnApply.PerformClick()

        ' Height 20 keeps 10 as size and draws at 20; the grid holds the new footprint only.
        Assert.Equal(New Size(60, 10), body.szeSize)
        Assert.Equal(20, body.intObjDrawHeight)
        Assert.Equal(body.intBottom - 20, body.intDrawTop)
        ' The body's number, 2 because it was spawned second, fills the cell at its right edge in
        ' its bottom row.
        Assert.Equal(2, intWorldArr(body.intRight + intStartNum(body.intBottom)))
        Assert.Equal(0, intWorldArr(body.intLeft + intStartNum(body.intBottom + 5)))
        Assert.Equal(7, body.intSpeed)
        Assert.Equal(7, body.intActReactSpeedStorage)
        Assert.Equal(1, body.intCollisionType)
        ' The other body keeps its size of 43 for a height of 86, its speed of 5 and Stop, and the
        ' global size stays unhalved.
        Assert.Equal(New Size(51, 43), other.szeSize)
        Assert.Equal(5, other.intSpeed)
        Assert.Equal(0, other.intCollisionType)
        Assert.Equal(New Size(51, 86), szeObjGlobalSize)
    End Sub

    <Fact>
    Public Sub FireflyIsOneBodyAtATime()
        StartWorld()
        Assert.Equal(-1, intFireflySubscript)
        Dim first = Spawn(100, 300)
        Dim second = Spawn(300, 300)
        ' Applying Firefly marks the body, records slot 0 and stretches the fog over the world
        ' window's client area.
        MakeFirefly(first)
        Assert.Equal(0, intFireflySubscript)
        Assert.True(first.booIsFirefly)
        Assert.Equal(Forms.frmGraphicsDevice.ClientSize, FogRect.Size)

        ' The second body's slot, 1, replaces the first, and the first loses its flag.
        MakeFirefly(second)
        Assert.Equal(1, intFireflySubscript)
        Assert.False(first.booIsFirefly)

        Dim dlg = OpenSettings(second)
        ' Reopening shows the box ticked for this body. Unticking it and applying ends the firefly
        ' and sets the slot to -1.
        Assert.True(dlg.chkFirefly.Checked)
        dlg.chkFirefly.Checked = False
        dlg.btnApply.PerformClick()
        Assert.Equal(-1, intFireflySubscript)
        Assert.False(second.booIsFirefly)
    End Sub

    <Fact>
    Public Sub ClosingGivesTheFaceBackAndStartsFresh()
        StartWorld()
        Dim body = Spawn(300, 300)
        Dim dlg = OpenSettings(body)
        Hold(dlg.Label7, dlg.tmrChangeVal, 4)
        ' Closing disposes the dialog without applying the width change, and the moving body gets
        ' the green face back.
        dlg.Close()
        Assert.True(dlg.IsDisposed)
        Assert.Same(bmpGreen, body.bmpFace)

        ' Button8 stops the body. The fresh dialog then shows 51 again, and closing it gives the
        ' blue face.
        Forms.frmControlPanel.Button8.PerformClick()
        dlg = OpenSettings(body)
        Assert.Equal("51", dlg.lblWidth.Text)
        dlg.Close()
        Assert.Same(bmpBlue, body.bmpFace)
    End Sub

    <Fact>
    Public Sub AnimationButtonOpensTheEditorForTheBody()
        StartWorld()
        Spawn(100, 300)
        Dim dlg = OpenSettings(Spawn(300, 300))
        ' The second body's slot, 1, is the one passed to the editor.
        dlg.btnAnimation.PerformClick()
        Assert.True(Forms.frmAnimationSettings.Visible)
        Assert.Equal(1, Forms.frmAnimationSettings.intHDBSubscript)
        Assert.Equal(24, intGlobalInterval)
    End Sub

    <Fact>
    Public Sub ManualCheckRestoresTheWorldOnceKillExists()
        StartWorld()
        Dim panel = Forms.frmControlPanel
        Forms.frmGraphicsDevice.WindowState = FormWindowState.Minimized
        ' The manual-check timer looks for a folder named Kill in the working directory; with none
        ' there, the tick leaves the timer running.
        panel.tmrUsrManualCheck.Start()
        Tick(panel.tmrUsrManualCheck)
        Assert.True(panel.tmrUsrManualCheck.Enabled)
        IO.Directory.CreateDirectory("Kill")
        ' Once the folder exists, the tick deletes it, restores the minimized world window and
        ' stops the timer.
        Tick(panel.tmrUsrManualCheck)
        Assert.False(IO.Directory.Exists("Kill"))
        ' Mono reads the state back from the window manager, which reports the restored window as Normal.
        Assert.True(WaitFor(Function() Forms.frmGraphicsDevice.WindowState <> FormWindowState.Minimized))
        Assert.False(panel.tmrUsrManualCheck.Enabled)
    End Sub
End Class
