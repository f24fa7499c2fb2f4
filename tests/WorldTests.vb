''' <summary>
''' Drives the main form's size and location buttons and its start button, then checks the world
''' they build. Each pixel of the world is one cell in intWorldArr, and intStartNum gives the first
''' index of each row. Pressing E spawns a body, which writes its intName into the cells from its
''' left and top corner to its right and bottom corner, and the control panel counts it. Steps for
''' width, height and location stop at their limits; the lowest Y is set by the screen's working
''' area.
''' </summary>
Public Class WorldTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartBuildsTheGridAndOpensTheWorld()
        Forms.frmMain.Show()
        Forms.frmMain.Button2.PerformClick()
        ' 6000 wide by 5000 high gives 30,000,000 cells.
        Assert.Equal("Playground Cells = 30000000", Forms.frmMain.txtStats.Text)
        Forms.frmMain.tbbGo.PerformClick()
        Forms.frmMain.tbbGo.PerformClick()

        ' One cell a pixel, row r starting at 1 + r * width.
        Assert.Equal(6000 * 5000, UBound(intWorldArr))
        ' Row 2 starts at 1 + 2 × 6000 = 12001.
        Assert.Equal(1 + 2 * 6000, intStartNum(2))
        Assert.True(Forms.frmGraphicsDevice.Visible)
        Assert.True(Forms.frmControlPanel.Visible)
        Assert.False(Forms.frmMain.Visible)
        Assert.Equal(New Point(-40, -40), Forms.frmGraphicsDevice.panBackground.Location)
        Assert.NotNull(bmpGreen)
        Assert.NotNull(bmpNS(0))
    End Sub

    <Fact>
    Public Sub SpawnStampsTheBodyIntoTheGrid()
        StartWorld()
        Key(Keys.E)

        Dim body As ObjectBody = OBD(0)
        Assert.True(body.booIsAlive)
        Assert.Equal(1, body.intName)
        ' Height 86 keeps half as size and draws at full height.
        Assert.Equal(New Size(51, 43), body.szeSize)
        Assert.Equal(86, body.intObjDrawHeight)
        Assert.Equal(1, intWorldArr(body.intLeft + intStartNum(body.intTop)))
        Assert.Equal(1, intWorldArr(body.intRight + intStartNum(body.intBottom)))
        ' The cell just right of intRight is 0, so the stamp includes the right edge and nothing
        ' past it.
        Assert.Equal(0, intWorldArr(body.intRight + 1 + intStartNum(body.intBottom)))
        Assert.Equal("1", Forms.frmControlPanel.lblBC_VAL.Text)
    End Sub

    <Fact>
    Public Sub SizeAndLocationStepWithinTheirLimits()
        Dim main = Forms.frmMain
        main.Show()
        main.Button1.PerformClick()
        Assert.Equal("5000", main.txtWidth.Text)
        For i As Integer = 1 To 5
            main.Button3.PerformClick()
        Next
        Assert.Equal("9000", main.txtHeight.Text)
        ' Width 5000 and five height steps to 9000 give 5000 × 9000 = 45,000,000 cells.
        Assert.Equal("Playground Cells = 45000000", main.txtStats.Text)

        main.tbbGo.PerformClick()
        main.Button7.PerformClick()
        Assert.Equal("-40", main.txtX.Text)
        main.Button8.PerformClick()
        Assert.Equal("-50", main.txtX.Text)
        ' The lowest Y puts the world's bottom edge at the working area's.
        Dim intLowest = -(9000 - Screen.PrimaryScreen.WorkingArea.Height)
        main.txtY.Text = intLowest + 5
        ' Y is set five below the limit, and Button6 holds it at intLowest rather than moving past
        ' it.
        main.Button6.PerformClick()
        Assert.Equal("Location: X: -50 Y: " & intLowest, main.txtStats.Text)
    End Sub
End Class
