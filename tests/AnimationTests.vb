''' <summary>
''' The animation editor with its frame holders and frame windows, for one body.
''' </summary>
Public Class AnimationTests
    Inherits ProgramTest

    ''' <summary>
    ''' Image files of one colour each, as a user's frames.
    ''' </summary>
    Private Function Frames(ByVal ParamArray colours() As Color) As String()
        ' One file per colour goes to the temp folder, and the index and colour name in each file
        ' name keep them apart, so Frames(Red, Lime, Blue) gives frame0_Red, frame1_Lime and
        ' frame2_Blue.
        Dim strFiles(UBound(colours)) As String
        For i As Integer = 0 To UBound(colours)
            strFiles(i) = IO.Path.Combine(IO.Path.GetTempPath(), "frame" & i & "_" & colours(i).Name & ".bmp")
            Using bmp As New Bitmap(8, 8)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(colours(i))
                End Using
                bmp.Save(strFiles(i))
            End Using
        Next
        Return strFiles
    End Function

    ''' <summary>
    ''' The body's settings dialog opens the editor, whose N button opens the north holder with
    ''' these frames in it.
    ''' </summary>
    Private Function NorthHolder(ByVal body As ObjectBody, ByVal strFiles() As String) As Rust_Engine.frmFrameHolder
        OpenSettings(body).btnAnimation.PerformClick()
        Dim editor = Forms.frmAnimationSettings
        editor.tbbN.PerformClick()
        Dim holder = editor.frmHold_N
        For Each strFile In strFiles
            holder.AddFrame(strFile)
            ' The newest frame window is the holder's last MDI child, so each pass gives the
            ' window just added its own picture.
            holder.MdiChildren(holder.MdiChildren.Length - 1).BackgroundImage = Image.FromFile(strFile)
        Next
        Return holder
    End Function

    <Fact>
    Public Sub FinishRebuildsTheStackInOrderAndAnimatesTheBody()
        StartWorld()
        Spawn(100, 300)
        Dim body = Spawn(300, 300)
        Dim strFiles = Frames(Color.Red, Color.Lime, Color.Blue)
        Dim holder = NorthHolder(body, strFiles)
        ' Apply hides the holder and writes the file list and bitmaps onto the body in the order
        ' the frames were added; index 1 is the second file, the lime one.
        holder.ApplyToolStripMenuItem.PerformClick()
        Assert.False(holder.Visible)
        Assert.Equal(strFiles, body.strNorthStack)
        Assert.Equal(Color.Lime.ToArgb, body.bmpNorthStack(1).GetPixel(0, 0).ToArgb)

        ' Moving north, the body cycles through the new frames.
        PointAt(320, 100)
        ' The pointer at (320, 100) lies straight above the body, which one tick turns into
        ' direction 1.
        Tick(Forms.frmGraphicsDevice.tmrObjMove)
        Assert.Equal(1, body.intDirection)
        ' WaitFor pumps messages between checks, so each face in turn can be caught as the body's
        ' timer steps through the north stack.
        For Each bmp In body.bmpNorthStack
            Assert.True(WaitFor(Function() body.bmpFace Is bmp))
        Next
    End Sub

    <Fact>
    Public Sub ClosingAFrameRenumbersAndMovesTheLaterOnes()
        StartWorld()
        Dim holder = NorthHolder(Spawn(300, 300), Frames(Color.Red, Color.Lime, Color.Blue))
        Dim second = holder.MdiChildren.First(Function(frame) frame.Text = "2")
        ' This closes the window titled 2 of three. Sorting by Left then gives screen order,
        ' whatever the MDI child order is.
        CType(second, Rust_Engine.frmFrameWindow).btnClose.PerformClick()
        Dim windows = holder.MdiChildren.OrderBy(Function(frame) frame.Left).ToArray()
        Assert.Equal({"1", "2"}, windows.Select(Function(frame) frame.Text).ToArray())
        ' The blue window is retitled 2 and moves to Left 173, beside the first at 0, and its Name
        ' still holds its file path.
        Assert.Equal({0, 173}, windows.Select(Function(frame) frame.Left).ToArray())
        Assert.EndsWith("frame2_Blue.bmp", windows(1).Name)
    End Sub

    <Fact>
    Public Sub ApplyRestartsTheBodysTimerAtTheNewInterval()
        StartWorld()
        ' With Animated on, the spawned body is animated, so it has a timer whose interval the
        ' editor can change.
        Forms.frmControlPanel.chkAnimated.Checked = True
        Dim body = Spawn(300, 300)
        OpenSettings(body).btnAnimation.PerformClick()
        Dim editor = Forms.frmAnimationSettings
        editor.txtInterval.Text = "40"
        ' Button4 applies the typed interval to three places: the body's interval, the global
        ' interval and the editor's preview timer all take 40.
        editor.Button4.PerformClick()
        Assert.Equal(40, body.intTimerInterval)
        Assert.Equal(40, intGlobalInterval)
        Assert.Equal(40, editor.tmrAnimator.Interval)
    End Sub

    <Fact>
    Public Sub ASecondClickOnThePreviewGivesBackTheEditor()
        StartWorld()
        OpenSettings(Spawn(300, 300)).btnAnimation.PerformClick()
        Dim editor = Forms.frmAnimationSettings
        Pump()
        ' Pumping first lets the editor lay out, so the saved bounds are its real ones.
        Dim recEditor = editor.Bounds
        Dim recPreview = editor.imgPreview.Bounds
        Click(editor.imgPreview)
        ' The first click grows the preview past the editor's saved width. The second click must
        ' bring both the editor and the preview back to their saved bounds.
        Assert.True(WaitFor(Function() editor.imgPreview.Width > recEditor.Width))
        Click(editor.imgPreview)
        Assert.True(WaitFor(Function() editor.Bounds = recEditor))
        Assert.Equal(recPreview, editor.imgPreview.Bounds)
        ' On the screen, the editor's corner shows the editor again, not the grey preview.
        Dim bmp As New Bitmap(1, 1)
        ' This reads one screen pixel inside the editor until it matches the editor's back colour,
        ' so the repaint is checked as well as the bounds.
        Assert.True(WaitFor(Function()
                                Graphics.FromImage(bmp).CopyFromScreen(editor.PointToScreen(New Point(2, 2)), Point.Empty, bmp.Size)
                                Return bmp.GetPixel(0, 0).ToArgb = editor.BackColor.ToArgb
                            End Function))
    End Sub
End Class
