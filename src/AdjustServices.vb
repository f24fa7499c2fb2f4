' Prepares the world and the graphics window from the size and position typed on the main form,
' then hands control to the control panel. InitializeWorldSettings sets the content directory and
' then calls InitializeGraphDev. That method sizes and zeros the cell array, builds the row-start
' table used by ActReact, places the background and marker panels and loads the bitmaps.
' SetObjDrawPriority is called separately at paint time to order live objects by their top edge.
Option Explicit On
Option Strict On


Public Class AdjustServices
    Private Sub InitializeWorldArr()
        Dim intArrSub As Integer
        For intArrSub = 0 To UBound(intWorldArr)
            intWorldArr(intArrSub) = 0
        Next
    End Sub
    ''' <summary>
    ''' Builds the row-start table: entry r is 1 + r * width, so width 100 gives 1, 101, 201, and
    ''' cell (x, y) maps to x + 1 + y * width. The table has height + 1 entries.
    ''' </summary>
    Private Sub InitializeStartNumArr(ByVal szeSize As Size)
        Dim intCount As Integer
        Dim intArrVal As Integer
        ReDim intStartNum(szeSize.Height)

        For intCount = 0 To szeSize.Height
            If intCount = 0 Then
                intArrVal += 1
                intStartNum(0) = intArrVal
            ElseIf intCount > 0 Then
                intArrVal += szeSize.Width
                intStartNum(intCount) = intArrVal
            End If
        Next
    End Sub
    Public Sub InitializeWorldSettings()
        frmMain.txtStats.Text = "Processing, Please Wait..."
        frmMain.Refresh()
        ' CInt converts the typed text, so width and height must be whole numbers for setup to go
        ' on.
        Dim szeSize As New Size(CInt(frmMain.txtWidth.Text), CInt(frmMain.txtHeight.Text))
        ' The engine graphics are loaded from strDefDir, so it is set first.
        strDefDir = My.Computer.FileSystem.CurrentDirectory
        strDataDir = strDefDir & "\Content\System\Data\"
        InitializeGraphDev(szeSize)
        frmMain.txtStats.Text = "Job Done!"

        frmMain.Refresh()
        ' World speed starts at 35 on every setup. frmMain is hidden rather than closed, and the
        ' control panel is shown with the graphics form as its owner.
        intWorldSpeed = 35
        frmMain.booDispose = False
        frmMain.Hide()
        frmControlPanel.Show(frmGraphicsDevice)
        frmGraphicsDevice.Focus()
        Console.Beep()
    End Sub
    Private Sub InitializeGraphDev(ByVal szeWorldSize As Size)

        frmGraphicsDevice.Show()
        frmGraphicsDevice.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmGraphicsDevice.WindowState = FormWindowState.Maximized
        frmGraphicsDevice.panPointer.Size = New Size(0, 0)
        frmGraphicsDevice.panPointer.Hide()

        ' The array's upper bound is width * height, which is exactly the highest index the
        ' row-start formula yields (x = width - 1, y = height - 1); the formula never produces
        ' index 0.
        szeGlobalWorldSize = szeWorldSize
        Dim intTotSpaces As Integer = (szeGlobalWorldSize.Width * szeGlobalWorldSize.Height)
        ReDim intWorldArr(intTotSpaces)

        ' Both tables must exist before ActReact scans, because it indexes intWorldArr through
        ' intStartNum.
        Call InitializeWorldArr()
        Call InitializeStartNumArr(szeWorldSize)


        frmGraphicsDevice.panBackground.Size = szeWorldSize
        frmGraphicsDevice.panBackground.Location = New Point(CInt(frmMain.txtX.Text), CInt(frmMain.txtY.Text))

        frmGraphicsDevice.panSoundMarker.Size = New Size(0, 0)
        frmGraphicsDevice.panSoundMarker.Visible = False
        Dim intBackgroundOffset(1) As Integer
        ' The negated background location turns screen coordinates into the background panel's own
        ' coordinates.
        intBackgroundOffset(0) = 0 - frmGraphicsDevice.panBackground.Location.X
        intBackgroundOffset(1) = 0 - frmGraphicsDevice.panBackground.Location.Y
        ' Places the marker at the point of the background under the screen centre. Example: a
        ' background at (-200, -100) on a 1600 x 900 working area gives (1000, 550).
        frmGraphicsDevice.panSoundMarker.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width \ 2) + intBackgroundOffset(0), (Screen.PrimaryScreen.WorkingArea.Height \ 2) + intBackgroundOffset(1))

        frmGraphicsDevice.panStartingPoint.Location = frmGraphicsDevice.panSoundMarker.Location
        ' Moves from the screen centre to the screen's top-left corner on the background, then 40
        ' pixels in and below the control panel. The example above yields (240, control panel
        ' height + 140).
        frmGraphicsDevice.panStartingPoint.Left -= (Screen.PrimaryScreen.WorkingArea.Width \ 2)
        frmGraphicsDevice.panStartingPoint.Left += 40
        frmGraphicsDevice.panStartingPoint.Top -= (Screen.PrimaryScreen.WorkingArea.Height \ 2)
        frmGraphicsDevice.panStartingPoint.Top += (frmControlPanel.Height + 40)

        ' One Try covers all loads, so the first missing file ends loading. Later bitmaps stay
        ' unset, and frmMain is disposed after the message.
        Try
            frmGraphicsDevice.panStartingPoint.BackgroundImage = Image.FromFile(strDefDir & "/Content/Graphics/HOUSE.bmp")
            frmGraphicsDevice.imgBackground.BackgroundImage = Image.FromFile(strDefDir & "/Content/Graphics/BCKGR.bmp")
            bmpDefaultFrame = CType(Image.FromFile(strDefDir & "/Content/Graphics/AnFrame.bmp"), Bitmap)
            bmpRed = CType(Image.FromFile(strDefDir & "/Content/Graphics/HB_r.bmp"), Bitmap)
            bmpBlue = CType(Image.FromFile(strDefDir & "/Content/Graphics/HB_b.bmp"), Bitmap)
            bmpGreen = CType(Image.FromFile(strDefDir & "/Content/Graphics/HB_g.bmp"), Bitmap)
            bmpWorldBrush = CType(Image.FromFile(strDefDir & "/Content/Graphics/WorldBrush1.png"), Bitmap)
            bmpWorldBrush2 = CType(Image.FromFile(strDefDir & "/Content/Graphics/WorldBrush2.png"), Bitmap)
            ' bmpWB begins as the first world brush.
            bmpWB = bmpWorldBrush

            '//Animation array for Hero
            ReDim bmpHS(1)
            ' Each animation array holds two frames, and every one uses MPT.bmp as its second
            ' frame.
            bmpHS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/HP.bmp"), Bitmap)
            bmpHS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for NorthSequence
            ReDim bmpNS(1)
            bmpNS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/North.bmp"), Bitmap)
            bmpNS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for SouthSequence
            ReDim bmpSS(1)
            bmpSS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/South.bmp"), Bitmap)
            bmpSS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for EastSequence
            ReDim bmpES(1)
            bmpES(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/East.bmp"), Bitmap)
            bmpES(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for WestSequence
            ReDim bmpWS(1)
            bmpWS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/West.bmp"), Bitmap)
            bmpWS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for NorthWestSequence
            ReDim bmpNWS(1)
            bmpNWS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/NorthWest.bmp"), Bitmap)
            bmpNWS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for NorthEastSequence
            ReDim bmpNES(1)
            bmpNES(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/NorthEast.bmp"), Bitmap)
            bmpNES(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for SouthEastSequence
            ReDim bmpSES(1)
            bmpSES(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/SouthEast.bmp"), Bitmap)
            bmpSES(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)

            '//Animation array for SouthWestSequence
            ReDim bmpSWS(1)
            bmpSWS(0) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/SouthWest.bmp"), Bitmap)
            bmpSWS(1) = CType(Image.FromFile(strDefDir & "/Content/Graphics/Animation/MPT.bmp"), Bitmap)
        Catch ex As Exception
            MsgBox("Unable to locate engine graphics" & Microsoft.VisualBasic.vbCrLf & _
                   "Click ""OK"" to turn off the engine!", MsgBoxStyle.Critical, "System Read I/O Error!")
            frmMain.Dispose()
        End Try
    End Sub
    Public Sub SetObjDrawPriority()
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(OBD)
            ' Dead objects leave their slot unchanged, so the value it already held is still
            ' sorted with the live tops.
            If OBD(LoopObject).booIsAlive = True Then intDrawPriority(LoopObject) = OBD(LoopObject).intTop
        Next
        ' After sorting, slots hold tops in ascending order and no longer line up with OBD
        ' indices; DrawSortedPerspective matches objects back by intTop.
        Array.Sort(intDrawPriority)
    End Sub

End Class
