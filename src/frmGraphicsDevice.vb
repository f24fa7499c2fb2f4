''' <summary>
''' Acts as the main view of the engine, passing keyboard, mouse and timer events to helper objects:
''' UserInteract for normal interaction, EngineGraphics for painting, CreatePath and WorldBrush for
''' path editing. Whether frmControlPanel.lblIMP is orange is the mode flag; most handlers check it
''' first and branch between normal interaction and the editing tools. Moving the mouse into the
''' thin edge panels starts tmrWorldMove, which scrolls the world in the direction named by that
''' panel until the mouse leaves. A mouse press records booMouseDown and ptrMouseDown, which
''' MouseMove and MouseUp read later to draw freehand paths or fill rectangles. tmrGraphInv repaints
''' imgBackground on each tick, and moving panBackground keeps the fog rectangle and the path
''' overlay aligned with it.
''' </summary>
Public Class frmGraphicsDevice

    Private UsrInteract As New UserInteract()
    Private EngGraph As New EngineGraphics()
    ''' <summary>
    ''' Holds the Name of the edge panel the mouse last entered; tmrWorldMove passes it to MoveWorld
    ''' on each tick, so the panel names act as the direction values.
    ''' </summary>
    Private strDirection As String
    Private AdjServ As New AdjustServices()

    ''' <summary>
    ''' Set only while a button is held on panStartingPoint, so that panel is dragged only during a
    ''' press.
    ''' </summary>
    Private booSP_MouseDown As Boolean = False
    Public booMouseDown As Boolean = False
    ''' <summary>
    ''' Screen coordinates (MousePosition) of the last press on imgBackground; MouseUp passes it to
    ''' RectFill as the rectangle's starting corner.
    ''' </summary>
    Public ptrMouseDown As Point

    Public CP As New CreatePath()

    Private WB As New WorldBrush()


#Region "Control Event Handlers"
    'Form
    Private Sub frmGraphicsDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ' Double buffering with user painting reduces flicker from the frequent Invalidate
            ' calls made by tmrGraphInv.
            .SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
            .UpdateStyles()
        End With

        ' Each edge strip is two pixels thick, so scrolling starts only when the mouse is right at
        ' the border.
        panEast.Width = 2
        panWest.Width = 2
        panNorth.Height = 2
        panSouth.Height = 2

    End Sub

    Private Sub frmGraphicsDevice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' When lblIMP is not orange, every key goes to UsrInteract; when it is orange, only C is
        ' handled, clearing paths through CP.Clean_All.
        If frmControlPanel.lblIMP.BackColor <> Color.Orange Then
            UsrInteract.KeyManipulator(e)

            Select Case e.KeyCode
                Case Keys.W
                    ' Holding W starts object movement and drops both timer intervals to 1 ms;
                    ' nothing here restores tmrGraphInv's interval after the key is released.
                    tmrObjMove.Start()
                    booWdown = True
                    tmrGraphInv.Interval = 1
                    tmrObjMove.Interval = 1
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.C
                    ' lblC stays highlighted while C is held; KeyUp restores its idle colors.
                    frmControlPanel.lblC.BackColor = Color.Orange
                    frmControlPanel.lblC.ForeColor = Color.White
                    CP.Clean_All()
            End Select
        End If

        ' Keeps keyboard focus on this form so later key events still reach these handlers.
        Me.Focus()

    End Sub

    Private Sub frmGraphicsDevice_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If frmControlPanel.lblIMP.BackColor <> Color.Orange Then
            UsrInteract.ColorChange()
            ' Any key release stops object movement unless lblAutoMove is orange.
            If frmControlPanel.lblAutoMove.BackColor <> Color.Orange Then tmrObjMove.Stop()
            If e.KeyCode = Keys.W Then
                ' An exception in either loop is swallowed, so a failure on one entry leaves later
                ' entries unchanged and can skip the audio loop entirely.
                Try
                    For intX As Integer = 0 To UBound(OBD)
                        OBD(intX).intDirection = 0
                    Next
                    For intX As Integer = 0 To UBound(OBD)
                        OBD(intX).DisableAudio()
                    Next
                Catch ex As Exception

                End Try
            End If
        Else
            ' In editing mode any key release resets lblC to its idle colors, not only the release
            ' of C.
            frmControlPanel.lblC.BackColor = Color.FromArgb(64, 64, 64)
            frmControlPanel.lblC.ForeColor = Color.FromArgb(192, 192, 255)
        End If

    End Sub

    'Panels
    Private Sub PanMouseEnter(ByVal panPanel As Panel)
        strDirection = panPanel.Name
        panPanel.BackColor = Color.Orange
        ' The world keeps scrolling on every tick until PanMouseLeave stops the timer.
        tmrWorldMove.Start()
    End Sub


    Private Sub PanMouseLeave(ByVal panPanel As Panel)
        tmrWorldMove.Stop()
        panPanel.BackColor = Color.Black
    End Sub

    Private Sub panNorth_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panNorth.MouseEnter
        PanMouseEnter(panNorth)
    End Sub

    Private Sub panNorth_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panNorth.MouseLeave
        PanMouseLeave(panNorth)
    End Sub

    Private Sub panSouth_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panSouth.MouseEnter
        PanMouseEnter(panSouth)
    End Sub

    Private Sub panSouth_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panSouth.MouseLeave
        PanMouseLeave(panSouth)
    End Sub

    Private Sub panEast_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panEast.MouseEnter
        PanMouseEnter(panEast)
    End Sub

    Private Sub panEast_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panEast.MouseLeave
        PanMouseLeave(panEast)
    End Sub

    Private Sub panWest_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panWest.MouseEnter
        PanMouseEnter(panWest)
    End Sub

    Private Sub panWest_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panWest.MouseLeave
        PanMouseLeave(panWest)
    End Sub

    'Image
    Private Sub imgBackground_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBackground.MouseClick
        If frmControlPanel.lblIMP.BackColor <> Color.Orange Then
            Dim intObjectIDResult As Integer

            Try
                ' The ID comes from panPointer's position, not from the click point: Left is the
                ' column, and intStartNum(Top) gives the row's start index. For example, Left 5
                ' with intStartNum(Top) = 200 reads index 205. An out-of-range index is swallowed
                ' by the Catch.
                intObjectIDResult = intWorldArr(panPointer.Left + intStartNum(panPointer.Top))
                If booSelectBySize = False Then
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        ' Buttons map to codes 0 (left), 2 (middle) and 1 (right); a double-click
                        ' uses 3.
                        UsrInteract.MouseClickManipulator(0, intObjectIDResult)

                        If intObjectIDResult = -1 Then
                            MsgBox("Object ID = " & intObjectIDResult & " Impassable Area Identificator", MsgBoxStyle.Information, "Rust Engine")
                        End If
                    ElseIf e.Button = Windows.Forms.MouseButtons.Middle Then
                        UsrInteract.MouseClickManipulator(2, intObjectIDResult)
                    ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                        ' A right click on an impassable cell (-1) only shows the message, while a
                        ' left click forwards -1 to the manipulator before showing it.
                        If intObjectIDResult = -1 Then
                            MsgBox("Object ID = " & intObjectIDResult & " Impassable Area Identificator", MsgBoxStyle.Information, "Rust Engine")
                        Else
                            UsrInteract.MouseClickManipulator(1, intObjectIDResult)
                        End If
                    End If
                ElseIf booSelectBySize = True Then
                    ' In select-by-size mode only left clicks do anything.
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        UsrInteract.SelectBySize(intObjectIDResult)
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub imgBackground_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBackground.MouseDoubleClick

        Dim intObjectIDResult As Integer

        If frmControlPanel.lblIMP.BackColor <> Color.Orange Then
            Try
                ' As in MouseClick, an index out of range is swallowed and the click does nothing.
                intObjectIDResult = intWorldArr(panPointer.Left + intStartNum(panPointer.Top))
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    UsrInteract.MouseClickManipulator(3, intObjectIDResult)
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub imgBackground_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBackground.MouseDown
        ' MousePosition is in screen coordinates, unlike e.Location.
        ptrMouseDown = MousePosition

        booMouseDown = True

        If frmControlPanel.lblIMP.BackColor = Color.Orange Then
            ' In editing mode, the Create option sets booBrushType False and intFillErase -1; any
            ' other choice sets True and 0.
            If frmControlPanel.rbtCreate.Checked = True Then
                booBrushType = False
                intFillErase = -1
            Else
                booBrushType = True
                intFillErase = 0
            End If
        End If
    End Sub

    Private Sub imgBackground_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgBackground.MouseEnter
        Me.Focus()
    End Sub

    Private Sub imgBackground_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBackground.MouseMove

        If frmControlPanel.lblIMP.BackColor <> Color.Orange Then
            UsrInteract.MouseMoveManipulator()

        Else
            If frmControlPanel.rbtFree.Checked = True Then
                ' Each move extends the freehand path, then WB.Fill runs with the current press
                ' state.
                CP.DrawFreehand(e, panBackground)
                WB.Fill(panBackground, booMouseDown)
            End If
        End If

        ' During a rectangle drag the path overlay is redrawn on every move so it follows the
        ' cursor.
        If booMouseDown = True And frmControlPanel.rbtRect.Checked = True And frmControlPanel.lblIMP.BackColor = Color.Orange Then
            frmPathDisplay.imgPathCarrier.Invalidate()
        End If

    End Sub

    Private Sub imgBackground_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgBackground.MouseUp
        booMouseDown = False
        If frmControlPanel.lblIMP.BackColor = Color.Orange Then
            If frmControlPanel.rbtFree.Checked = False Then
                ' On release in editing mode with Freehand unchecked, the rectangle runs from the
                ' press point to the current position.
                WB.RectFill(ptrMouseDown, panBackground)
            End If
        End If


    End Sub

    Private Sub imgBackground_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles imgBackground.Paint
        e.Graphics.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighSpeed

        EngGraph.DrawObjects(e)

        ' The brush image follows the cursor: screen X minus (panBackground.Left + 13). For
        ' example, cursor X 300 with Left 50 draws at 237, placing the image 13 pixels up and left
        ' of the point relative to panBackground.
        If frmControlPanel.lblIMP.BackColor = Color.Orange Then e.Graphics.DrawImage(bmpWB, MousePosition.X - (panBackground.Left + 13), MousePosition.Y - (panBackground.Top + 13))

    End Sub

    'Timers
    Private Sub tmrWorldMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWorldMove.Tick
        UsrInteract.MoveWorld(strDirection)

    End Sub

    Private Sub tmrGraphInv_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGraphInv.Tick
        ' Repainting happens only on this timer, at whatever interval was last set, such as 1 ms
        ' after W is pressed.
        imgBackground.Invalidate()

    End Sub

    Private Sub tmrObjMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrObjMove.Tick
        UsrInteract.MoveObject()

        ' booWdown is set again on every tick, so it stays True as long as movement runs,
        ' including auto-move.
        booWdown = True
    End Sub

    'Starting Point Panel
    Private Sub panStartingPoint_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panStartingPoint.MouseDown
        booSP_MouseDown = True
    End Sub

    Private Sub panStartingPoint_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panStartingPoint.MouseUp
        booSP_MouseDown = False
    End Sub

    Private Sub panStartingPoint_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panStartingPoint.MouseMove
        If booSP_MouseDown = True Then
            ' The panel's corner follows the cursor, offset by panBackground's location.
            panStartingPoint.Location = Cursor.Position - panBackground.Location
        End If
    End Sub

    'Background panel
    Private Sub panBackground_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles panBackground.Move
        Try
            ' A failure here is swallowed so that the fog rectangle and overlay updates below
            ' still run.
            OBD(intFireflySubscript).FogControl()
        Catch ex As Exception
        End Try

        With FogRect
            ' Negating the panel offset gives the visible area's origin in panel coordinates. For
            ' example, a panel at (-120, -40) gives (120, 40).
            .X = 0 - panBackground.Left
            .Y = 0 - panBackground.Top
        End With

        ' Keeps the path overlay on top of panBackground as it scrolls.
        frmPathDisplay.imgPathCarrier.Location = panBackground.Location
    End Sub

#End Region

End Class
