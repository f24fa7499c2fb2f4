' Turns keyboard, mouse and control-panel input into changes on the shared body array OBD, the
' world panels of frmGraphicsDevice and the labels of frmControlPanel. Scrolling shifts the
' background panel while the sound marker moves the opposite way, and the fog rectangle is kept in
' step with the background. Bodies are created by reusing the first dead slot in OBD, or else by
' growing OBD by one and filling the new last slot, and each is written into the world grid
' through EnginePhysics.CleanOrFill. Selection is held in the speed: a selected body runs at its
' stored speed with a green face, while a deselected one has speed 0, its speed kept in
' intSpeedStorage and a blue face. The Shift and Ctrl flags are set by KeyManipulator, read by the
' click handlers and SelectBySize, and cleared again by ColorChange.
Imports System.Drawing.Drawing2D


Public Class UserInteract

#Region "Variables"
    Private AdjServ As New AdjustServices
    ''' <summary>
    ''' Used to write new bodies into the world grid and to advance moving bodies each pass.
    ''' </summary>
    Private EngPhys As New EnginePhysics
    Private EngGraph As New EngineGraphics

    ''' <summary>
    ''' Grid value under the pointer from the last MouseMoveManipulator call, where 0 means an empty
    ''' background cell.
    ''' </summary>
    Private intObjID As Integer

#End Region

#Region "Moving Whole World"
    ''' <summary>
    ''' strName is the name of an edge panel, and any other name does nothing. Each direction
    ''' scrolls only while more than 50 pixels of background still lie beyond that edge, so
    ''' scrolling can overshoot by less than one step. For example, with Top at -55 and
    ''' intWorldSpeed 10, Top becomes -45 and the next call stops. FogRect takes the negated offset,
    ''' so Top -200 gives FogRect.Y 200.
    ''' </summary>
    Public Sub MoveWorld(ByVal strName As String)
        Select Case strName
            Case "panNorth"
                If frmGraphicsDevice.panBackground.Top < -50 Then
                    With frmGraphicsDevice.panBackground
                        .Top = .Top + intWorldSpeed
                    End With
                    With frmGraphicsDevice.panSoundMarker
                        .Top = .Top - intWorldSpeed
                    End With
                    FogRect.Y = 0 - frmGraphicsDevice.panBackground.Top
                End If
            Case "panSouth"
                If frmGraphicsDevice.panBackground.Bottom > (frmGraphicsDevice.Height + 50) Then
                    With frmGraphicsDevice.panBackground
                        .Top = .Top - intWorldSpeed
                    End With
                    With frmGraphicsDevice.panSoundMarker
                        .Top = .Top + intWorldSpeed
                    End With
                    FogRect.Y = 0 - frmGraphicsDevice.panBackground.Top
                End If
            Case "panEast"
                If frmGraphicsDevice.panBackground.Right > (frmGraphicsDevice.Width + 50) Then
                    With frmGraphicsDevice.panBackground
                        .Left = .Left - intWorldSpeed
                    End With
                    With frmGraphicsDevice.panSoundMarker
                        .Left = .Left + intWorldSpeed
                    End With
                    FogRect.X = 0 - frmGraphicsDevice.panBackground.Left
                End If
            Case "panWest"
                If frmGraphicsDevice.panBackground.Left < -50 Then
                    With frmGraphicsDevice.panBackground
                        .Left = .Left + intWorldSpeed
                    End With
                    With frmGraphicsDevice.panSoundMarker
                        .Left = .Left - intWorldSpeed
                    End With
                    FogRect.X = 0 - frmGraphicsDevice.panBackground.Left
                End If
        End Select
    End Sub
#End Region

#Region "Object Related Subs"
#Region "Create General Or Custom Object"
    ''' <summary>
    ''' Fills only the first dead slot, then leaves through Exit Sub, so each call makes at most one
    ''' body. If OBD is Nothing after KillAll, UBound throws, the empty Catch swallows it and
    ''' control falls through to the growth path.
    ''' </summary>
    Public Sub CreateObject()
        Dim booObjectCreated As Boolean = False
        Try

            For i As Integer = 0 To UBound(OBD)
                If OBD(i).booIsAlive = False Then
                    booObjectCreated = True
                    OBD(i).booIsAlive = True
                    OBD(i).LocChange = frmGraphicsDevice.panStartingPoint.Location
                    ' Bodies taller than 10 collide with half their height but are drawn at full
                    ' height. For example, a global size of 20x30 gives a collision size of 20x15
                    ' and a draw height of 30, while 8x8 is kept as it is.
                    If szeObjGlobalSize.Height <= 10 Then
                        OBD(i).ObjSizeChange = szeObjGlobalSize
                        OBD(i).intObjDrawHeight = szeObjGlobalSize.Height
                    Else
                        OBD(i).ObjSizeChange = New Size(szeObjGlobalSize.Width, szeObjGlobalSize.Height \ 2)
                        OBD(i).intObjDrawHeight = szeObjGlobalSize.Height
                    End If
                    OBD(i).bmpFace = bmpGreen
                    OBD(i).intSpeed = intObjGlobalSpeed
                    OBD(i).intSpeedStorage = OBD(i).intSpeed
                    ' ValueChecker restores this speed on every empty cell, as New sets it for a new body.
                    OBD(i).intActReactSpeedStorage = OBD(i).intSpeed
                    OBD(i).intCollisionType = 0
                    OBD(i).intTolerance = intObjGlobalTolerance
                    ' Bodies under 10 pixels in both dimensions get a tolerance of 1 whatever the
                    ' global setting.
                    If OBD(i).intHeight < 10 And OBD(i).intWidth < 10 Then
                        OBD(i).intTolerance = 1
                    End If
                    ' A reused slot keeps the intName it already had, so the grid is filled with
                    ' that old name.
                    EngPhys.CleanOrFill(OBD(i), frmGraphicsDevice.panBackground.Size, OBD(i).intName)

                    intBodyCount += 1
                    frmControlPanel.lblBC_VAL.Text = intBodyCount
                    booObjectCreated = True
                    ' Shows the upper bound, which is one less than the number of slots.
                    frmControlPanel.lblHBD.Text = "HBD size: " & UBound(OBD)

                    If frmControlPanel.chkAnimated.CheckState = CheckState.Checked Then

                        OBD(i).bmpNorthStack = bmpNS
                        OBD(i).bmpSouthStack = bmpSS
                        OBD(i).bmpEastStack = bmpES
                        OBD(i).bmpWestStack = bmpWS
                        OBD(i).bmpNorthWestStack = bmpNWS
                        OBD(i).bmpNorthEastStack = bmpNES
                        OBD(i).bmpSouthWestStack = bmpSWS
                        OBD(i).bmpSouthEastStack = bmpSES
                        OBD(i).bmpHoldStack = bmpHS

                        ' Animated bodies get the shared frame stacks and a 50 ms timer.
                        OBD(i).intTimerInterval = 50
                        OBD(i).EnableTimer(OBD(i).intTimerInterval)

                    End If

                    Exit Sub
                End If
            Next
        Catch ex As Exception

        End Try
        ' Reached only when no dead slot was found or the scan threw.
        If booObjectCreated = False Then
            Try
                ' If OBD is Nothing, UBound throws here too, and the Catch below starts a new
                ' one-slot array instead.
                ReDim Preserve OBD(UBound(OBD) + 1)
                SetObjProperties()
            Catch ex As Exception
                ReDim OBD(0)
                SetObjProperties()
            Finally
                ' Runs on both paths, so intDrawPriority always gets one entry per slot after a
                ' growth. Its old contents are discarded.
                ReDim intDrawPriority(UBound(OBD))
            End Try
        End If
    End Sub
#End Region

#Region "Creating A New Object"
    ''' <summary>
    ''' Expects the last slot of OBD to be the empty one just added by CreateObject, and fills it
    ''' with a new body built from the global size, speed and tolerance.
    ''' </summary>
    Private Sub SetObjProperties()
        Dim objNew As New ObjectBody
        With objNew
            .booIsAlive = True
            .LocChange = frmGraphicsDevice.panStartingPoint.Location
            If szeObjGlobalSize.Height <= 10 Then
                .ObjSizeChange = szeObjGlobalSize
                .intObjDrawHeight = szeObjGlobalSize.Height
            Else
                .ObjSizeChange = New Size(szeObjGlobalSize.Width, szeObjGlobalSize.Height \ 2)
                .intObjDrawHeight = szeObjGlobalSize.Height
            End If
            .bmpFace = bmpGreen
            .intSpeed = intObjGlobalSpeed
            .intSpeedStorage = .intSpeed
            .intCollisionType = 0
            .intTolerance = intObjGlobalTolerance
            If .intHeight < 10 And .intWidth < 10 Then
                .intTolerance = 1
            End If
        End With
        OBD(UBound(OBD)) = objNew
        With objNew
            ' Names follow the slot, so slot k is named k+1 and no body made here is named 0, the
            ' value that marks background. For example, after ReDim OBD(0), slot 0 is named 1.
            .intName = UBound(OBD) + 1
            EngPhys.CleanOrFill(objNew, frmGraphicsDevice.panBackground.Size, .intName)
            intBodyCount += 1
            frmControlPanel.lblBC_VAL.Text = intBodyCount
            ' The label update is wrapped so that a failure in it cannot stop the animation and
            ' draw setup below.
            Try
                frmControlPanel.lblHBD.Text = "HBD size: " & UBound(OBD)
            Catch ex As Exception

            End Try
            If frmControlPanel.chkAnimated.CheckState = CheckState.Checked Then

                .bmpNorthStack = bmpNS
                .bmpSouthStack = bmpSS
                .bmpEastStack = bmpES
                .bmpWestStack = bmpWS
                .bmpNorthWestStack = bmpNWS
                .bmpNorthEastStack = bmpNES
                .bmpSouthWestStack = bmpSWS
                .bmpSouthEastStack = bmpSES
                .bmpHoldStack = bmpHS

                .intTimerInterval = 50
                .EnableTimer(.intTimerInterval)

            End If
            ' The drawn top sits intHeight above the body's top.
            .intDrawTop = .intTop - .intHeight
            Exit Sub
        End With
    End Sub
#End Region


#Region "Move Object"
    'Move Object

    Public Sub MoveObject()
        ' Bodies with speed 0, which are the deselected ones, are skipped. Any exception ends the
        ' rest of the pass silently, including when OBD is Nothing.
        Try
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).intSpeed > 0 Then
                    EngPhys.ObjectMove(OBD(i).intSpeed, OBD(i), frmGraphicsDevice.panBackground, OBD(i).intTolerance)

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region


#End Region

#Region "Keyboard - Mouse Manipulations"
#Region "Keyboard Manipulator"

    ''' <summary>
    ''' Each handled key lights its control-panel label orange until ColorChange restores it. W only
    ''' lights its label here.
    ''' </summary>
    Public Sub KeyManipulator(ByVal e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.E
                frmControlPanel.lblE.BackColor = Color.Orange
                frmControlPanel.lblE.ForeColor = Color.White
                ' If creation fails, a critical message is shown and the main form is disposed.
                Try
                    CreateObject()
                Catch ex As Exception
                    MsgBox("Physics Engine Crash Down!" & vbNewLine & "Critical error occured when trying to perform the following operation: " _
                        & "RustEngine//EnginePhysics.FillOrKill Method" & vbNewLine & vbNewLine & _
                        "The consequences of this error are irreversible, engine cannot continue it's work and needs to be shut down!", MsgBoxStyle.Critical, "Rust Engine: EnginePhysics Class")
                    frmMain.Dispose()
                End Try
            Case Keys.W
                frmControlPanel.lblW.BackColor = Color.Orange
                frmControlPanel.lblW.ForeColor = Color.White
            Case Keys.Space
                frmControlPanel.lblSpace.BackColor = Color.Orange
                frmControlPanel.lblSpace.ForeColor = Color.White
                ' Moves the spawn point to the mouse position minus the background offset, the
                ' same conversion MouseMoveManipulator uses, so it tracks scrolling.
                frmGraphicsDevice.panStartingPoint.Location = Control.MousePosition - frmGraphicsDevice.panBackground.Location
            Case Keys.ShiftKey
                ' These flags stay set until ColorChange clears them.
                booShiftDown = True
                frmControlPanel.lblShift.BackColor = Color.Orange
                frmControlPanel.lblShift.ForeColor = Color.White
            Case Keys.ControlKey
                booControlDown = True
                frmControlPanel.lblCtrl.BackColor = Color.Orange
                frmControlPanel.lblCtrl.ForeColor = Color.White
            Case Keys.Delete
                frmControlPanel.lblDel.BackColor = Color.Orange
                frmControlPanel.lblDel.ForeColor = Color.White
                KillAll()

        End Select
    End Sub
#End Region

#Region "Mouse Click Manipulator"

    ''' <summary>
    ''' intID is compared with body names, and 0 stands for background. Any exception in a handler
    ''' is swallowed.
    ''' </summary>
    Public Sub MouseClickManipulator(ByVal intOption As Integer, ByVal intID As Integer)
        Try
            'intOption - 0=Left, 1=Right, 2=Middle, 3=Double
            Select Case intOption
                Case 0
                    ' Shift wins over Ctrl. Ctrl with a left click selects every body, whatever
                    ' intID is.
                    If booShiftDown = False And booControlDown = False Then
                        Click_Left(intID)
                    ElseIf booShiftDown = True Then
                        ShiftSelect(intID)
                    ElseIf booControlDown Then

                        Select_All()
                    End If

                Case 1
                    Click_Right(intID)
                Case 2
                    Click_Middle(intID)
                Case 3
                    Double_Click(intID)
            End Select

        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region "Click_Left"
    ''' <summary>
    ''' Gives an exclusive selection: everything is deselected first, then only the body with this
    ''' name is restarted at its stored speed. Clicking background only deselects.
    ''' </summary>
    Private Sub Click_Left(ByVal intID As Integer)
        If Not intID = 0 Then
            Deselect_All()
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).booIsAlive = True And OBD(i).intName = intID Then
                    OBD(i).intSpeed = OBD(i).intSpeedStorage
                    OBD(i).bmpFace = bmpGreen
                End If
            Next i

        Else
            Deselect_All()
        End If
    End Sub
#End Region
#Region "Click_Right"
    Private Sub Click_Right(ByVal intID As Integer)
        ' Make right click active only if it's not attached to background
        If Not intID = 0 Then : frmPrivateSettings.Show(frmGraphicsDevice)
            frmPrivateSettings.Location = Control.MousePosition
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).intName = intID Then
                    frmPrivateSettings.GroupBox2.Text = "Object# " & OBD(i).intName & " Settings:"
                    frmPrivateSettings.lblWidth.Text = OBD(i).szeSize.Width
                    frmPrivateSettings.lblHeight.Text = OBD(i).intObjDrawHeight
                    frmPrivateSettings.lblSpeed.Text = OBD(i).intSpeed
                    frmPrivateSettings.lblCDT.Text = OBD(i).intTolerance
                    frmPrivateSettings.intDrawHeight = OBD(i).intObjDrawHeight
                    ' The dialog gets the array index, not the body name.
                    frmPrivateSettings.intSubscript = i
                    OBD(i).bmpFace = bmpRed
                    If OBD(i).booIsFirefly = True Then
                        frmPrivateSettings.chkFirefly.CheckState = CheckState.Checked
                    Else
                        frmPrivateSettings.chkFirefly.CheckState = CheckState.Unchecked
                    End If
                    ' Collision types 0 to 8 map to combo text, and any other value leaves the
                    ' previous text showing.
                    Select Case OBD(i).intCollisionType
                        Case 0
                            frmPrivateSettings.ComboBox1.Text = "Stop"
                        Case 1
                            frmPrivateSettings.ComboBox1.Text = "Kill"
                        Case 2
                            frmPrivateSettings.ComboBox1.Text = "Die"
                        Case 3
                            frmPrivateSettings.ComboBox1.Text = "Suicide"
                        Case 4
                            frmPrivateSettings.ComboBox1.Text = "Freeze_Enemy"
                        Case 5
                            frmPrivateSettings.ComboBox1.Text = "Freeze_Me"
                        Case 6
                            frmPrivateSettings.ComboBox1.Text = "Freeze_Me_Enemy"
                        Case 7
                            frmPrivateSettings.ComboBox1.Text = "UnFreeze"
                        Case 8
                            frmPrivateSettings.ComboBox1.Text = "Spreading_UnFreeze"
                    End Select
                End If
            Next i

        End If
    End Sub
#End Region


#Region "Click_Middle"
    ''' <summary>
    ''' Deactivates every body whose name matches, with no check for background.
    ''' </summary>
    Private Sub Click_Middle(ByVal intID As Integer)
        For i As Integer = 0 To UBound(OBD)
            If OBD(i).intName = intID Then
                OBD(i).DeactivateMe()
            End If
        Next i
    End Sub
#End Region
#Region "Double_Click"
    Private Sub Double_Click(ByVal intID As Integer)
        If Not intID = 0 Then
            Select_All()
        End If
    End Sub
#End Region


#Region "Select_All"
    ''' <summary>
    ''' Restarts every live body at its stored speed, including bodies that are already moving.
    ''' </summary>
    Public Sub Select_All()
        Try
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).booIsAlive Then
                    OBD(i).intSpeed = OBD(i).intSpeedStorage
                    OBD(i).bmpFace = bmpGreen
                End If
            Next i
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Deselect_All"
    ''' <summary>
    ''' Only moving bodies are changed. This keeps a repeat deselect from overwriting
    ''' intSpeedStorage with 0, which would leave the body unable to restart.
    ''' </summary>
    Public Sub Deselect_All()
        Try
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).booIsAlive = True And OBD(i).intSpeed > 0 Then
                    OBD(i).intSpeedStorage = OBD(i).intSpeed
                    OBD(i).intSpeed = 0
                    OBD(i).bmpFace = bmpBlue
                    OBD(i).DisableAudio()
                End If
            Next i
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "ShiftSelect"
    ''' <summary>
    ''' Toggles one body: a stopped one is restarted and a moving one is stopped. Unlike
    ''' Deselect_All, stopping here leaves the audio running. Shift-clicking background deselects
    ''' everything.
    ''' </summary>
    Private Sub ShiftSelect(ByVal intID As Integer)
        If Not intID = 0 Then
            For i As Integer = 0 To UBound(OBD)
                If OBD(i).booIsAlive = True And OBD(i).intName = intID And OBD(i).intSpeed = 0 Then
                    OBD(i).intSpeed = OBD(i).intSpeedStorage
                    OBD(i).bmpFace = bmpGreen
                ElseIf OBD(i).booIsAlive = True And OBD(i).intName = intID And OBD(i).intSpeed > 0 Then
                    OBD(i).intSpeedStorage = OBD(i).intSpeed
                    OBD(i).intSpeed = 0
                    OBD(i).bmpFace = bmpBlue
                End If
            Next i
        Else
            Deselect_All()
        End If
    End Sub
#End Region
#Region "ColorChange"
    ''' <summary>
    ''' Clears the Shift, Ctrl and W flags and returns every key label to its idle colours.
    ''' </summary>
    Public Sub ColorChange()
        booControlDown = False
        booShiftDown = False
        frmControlPanel.lblShift.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblShift.ForeColor = Color.FromArgb(192, 192, 255)
        frmControlPanel.lblCtrl.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblCtrl.ForeColor = Color.FromArgb(192, 192, 255)
        frmControlPanel.lblE.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblE.ForeColor = Color.FromArgb(192, 192, 255)
        frmControlPanel.lblSpace.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblSpace.ForeColor = Color.FromArgb(192, 192, 255)
        frmControlPanel.lblDel.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblDel.ForeColor = Color.FromArgb(192, 192, 255)

        booWdown = False

        frmControlPanel.lblW.BackColor = Color.FromArgb(64, 64, 64)
        frmControlPanel.lblW.ForeColor = Color.FromArgb(192, 192, 255)
    End Sub
#End Region


#Region "KillAll"
    ''' <summary>
    ''' Deactivates every body, then Erase sets OBD to Nothing. CreateObject rebuilds it from a
    ''' single slot on the next call.
    ''' </summary>
    Public Sub KillAll()
        Try
            For i As Integer = 0 To UBound(OBD)
                OBD(i).DeactivateMe()
            Next i
            Erase OBD
            intBodyCount = 0
            frmControlPanel.lblBC_VAL.Text = intBodyCount
        Catch ex As Exception

        End Try
        Try
            ' UBound on the erased array throws, so the label normally shows x after a kill.
            frmControlPanel.lblHBD.Text = "HBD size: " & UBound(OBD)
        Catch ex As Exception
            frmControlPanel.lblHBD.Text = "HBD size: x"
        End Try

        frmGraphicsDevice.Focus()
        intFogDensity = 0
    End Sub
#End Region
#Region "MouseMoveManipulator"

    ''' <summary>
    ''' Places the pointer panel in background coordinates, then reads the grid cell at column Left
    ''' plus the row start intStartNum(Top). For example, Left 5 with intStartNum(3) = 3000 reads
    ''' cell 3005. A pointer outside the grid throws, and the error is swallowed, leaving the cursor
    ''' and intObjID unchanged.
    ''' </summary>
    Public Sub MouseMoveManipulator()
        Try
            frmGraphicsDevice.panPointer.Left = Control.MousePosition.X - frmGraphicsDevice.panBackground.Left
            frmGraphicsDevice.panPointer.Top = Control.MousePosition.Y - frmGraphicsDevice.panBackground.Top
            intObjID = intWorldArr(frmGraphicsDevice.panPointer.Left + intStartNum(frmGraphicsDevice.panPointer.Top))
            frmControlPanel.lblIndex.Text = "Cell # " & (frmGraphicsDevice.panPointer.Left + intStartNum(frmGraphicsDevice.panPointer.Top)) & " = " & intObjID
            ' A cross cursor shows over empty cells, and the default cursor over any body.
            Select Case intObjID
                Case 0
                    frmGraphicsDevice.Cursor = Cursors.Cross
                Case Else
                    frmGraphicsDevice.Cursor = Cursors.Default
            End Select
        Catch ex As Exception

        End Try

    End Sub
#End Region

#End Region

#Region "ChangeVal"
    ''' <summary>
    ''' One step per tick of a held +/- label: 1/2 width up/down, 3/4 height, 5/6 speed, 7/8 tolerance.
    ''' No value goes below 1. Only the control panel's labels are the defaults for new bodies; the
    ''' object settings dialog passes its own labels and applies them to its body.
    ''' </summary>
    Public Sub ChangeVal(ByVal intArg As Integer, ByVal lblWidth As Label, ByVal lblHeight As Label, ByVal lblSpeed As Label, ByVal lblCDT As Label)
        ' Label text is converted to a number for the arithmetic and back to text, so "5" becomes
        ' "6". Non-numeric text throws.
        Select Case intArg
            Case 1
                lblWidth.Text += 1
            Case 2
                If lblWidth.Text > 1 Then lblWidth.Text -= 1
            Case 3
                lblHeight.Text += 1
            Case 4
                If lblHeight.Text > 1 Then lblHeight.Text -= 1
            Case 5
                lblSpeed.Text += 1
            Case 6
                If lblSpeed.Text > 1 Then lblSpeed.Text -= 1
            Case 7
                lblCDT.Text += 1
            Case 8
                If lblCDT.Text > 1 Then lblCDT.Text -= 1
        End Select
        ' Identifies the control panel by reference to its width label alone, and then copies all
        ' four values into the globals for new bodies.
        If lblWidth Is frmControlPanel.lblWidth Then
            szeObjGlobalSize = New Size(lblWidth.Text, lblHeight.Text)
            intObjGlobalSpeed = lblSpeed.Text
            intObjGlobalTolerance = lblCDT.Text
        End If
    End Sub
#End Region

#Region "SelectBySize from frmPrivateSettings"
    ''' <summary>
    ''' intID is a body name, and 0 only deselects. Without Shift, every live body with the same
    ''' size as the source is selected and all others are deselected. With Shift, that whole
    ''' same-size group is toggled, based on whether the source is moving.
    ''' </summary>
    Public Sub SelectBySize(ByVal intID As Integer)
        Dim intSourceCell As Integer
        Dim booSelectMode As Boolean = True
        If Not intID = 0 Then

            ' If several slots carry this name the last wins. If none does, intSourceCell stays 0
            ' and slot 0 becomes the source.
            For i As Integer = 0 To UBound(OBD)
                If intID = OBD(i).intName Then
                    intSourceCell = i
                End If
            Next i

            If booShiftDown = False Then
                Deselect_All()
                For i As Integer = 0 To UBound(OBD)
                    ' Size equality compares both width and height, so only exact matches are
                    ' grouped.
                    If OBD(i).szeSize = OBD(intSourceCell).szeSize And OBD(i).booIsAlive = True Then
                        OBD(i).intSpeed = OBD(i).intSpeedStorage
                        OBD(i).bmpFace = bmpGreen
                    End If
                Next i
            ElseIf booShiftDown = booSelectMode Then
                If OBD(intSourceCell).intSpeed > 0 Then
                    For i As Integer = 0 To UBound(OBD)
                        If OBD(i).szeSize = OBD(intSourceCell).szeSize And OBD(i).booIsAlive = True Then
                            OBD(i).intSpeedStorage = OBD(i).intSpeed
                            OBD(i).intSpeed = 0
                            OBD(i).bmpFace = bmpBlue
                        End If
                    Next i
                ElseIf OBD(intSourceCell).intSpeed = 0 Then
                    For i As Integer = 0 To UBound(OBD)
                        If OBD(i).szeSize = OBD(intSourceCell).szeSize And OBD(i).booIsAlive = True Then
                            OBD(i).intSpeed = OBD(i).intSpeedStorage
                            OBD(i).bmpFace = bmpGreen
                        End If
                    Next i

                End If
            End If


        Else
            Deselect_All()
        End If
    End Sub
#End Region

End Class
