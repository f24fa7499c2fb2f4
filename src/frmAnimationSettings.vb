Public Class frmAnimationSettings 'Animation settings initiates here
    Dim intIterate As Integer 'in the animator function used to iterate the frames
    Dim strDirection As String 'in the animator function used to determine which stack to animate
    Public intHDBSubscript As Integer ' used to set the offset of the flag, so that it is known which subscript of HDB to modify
    Dim recEditor As Rectangle 'the window's bounds from before full screen
    ''' <summary>
    ''' All nine holders are created together with this form and are reused on every click.
    ''' </summary>
    Public frmHold_N, frmHold_S, frmHold_E, frmHold_W, frmHold_NW, frmHold_NE, frmHold_SW, frmHold_SE, frmHold_H As New frmFrameHolder 'animation stack forms preinitialized

    Private Sub frmAnimationSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the window 20 pixels to the right of the control panel, level with its top. Mono
        ' would centre it after Load unless the position is manual.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(frmControlPanel.Right + 20, frmControlPanel.Top) 'mimic the offset of its parent form
        imgPreview.Image = bmpDefaultFrame
        ' Finish in a frame holder gives the body this interval until Apply changes it.
        intGlobalInterval = txtInterval.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ColorDialog1.ShowDialog() 'show the colordialog to set up the background
        ' The dialog result is not checked, so Cancel still applies the dialog's current colour.
        imgPreview.BackColor = ColorDialog1.Color 'set the colors
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Select Case CheckBox1.Checked
            Case False
                imgPreview.BackgroundImage = Nothing
            Case True
                ' The background is copied once, when the box is checked. Later changes on the
                ' graphics device are not picked up until the box is toggled again.
                imgPreview.BackgroundImage = frmGraphicsDevice.imgBackground.BackgroundImage
        End Select
    End Sub

    ''' <summary>
    ''' Diagonal codes join the two cardinal codes: N = 1 and W = 2 give NW = 12, S = 3 and E = 4
    ''' give SE = 34.
    ''' </summary>
    Private Sub ShowAnHolder(ByVal intLoc As Integer) 'used to show the holders - my filename intLoc corresponds with the location in a direction array
        Try
            Select Case intLoc
                Case 0 'center
                    ' Show runs before strDirection and intSubscriptHBD are set, so the holder's
                    ' first Load sees the values from its previous opening, or defaults.
                    frmHold_H.Show(Me)
                    frmHold_H.strDirection = "H"
                    frmHold_H.Text = "Hold Position Frames"
                    frmHold_H.intSubscriptHBD = intHDBSubscript
                Case 1 'north
                    frmHold_N.Show(Me)
                    frmHold_N.strDirection = "N"
                    frmHold_N.Text = "North Frames"
                    frmHold_N.intSubscriptHBD = intHDBSubscript
                Case 2 'west
                    frmHold_W.Show(Me)
                    frmHold_W.strDirection = "W"
                    frmHold_W.Text = "West Frames"
                    frmHold_W.intSubscriptHBD = intHDBSubscript
                Case 3 'south
                    frmHold_S.Show(Me)
                    frmHold_S.strDirection = "S"
                    frmHold_S.Text = "South Frames"
                    frmHold_S.intSubscriptHBD = intHDBSubscript
                Case 4 'east
                    frmHold_E.Show(Me)
                    frmHold_E.strDirection = "E"
                    frmHold_E.Text = "East Frames"
                    frmHold_E.intSubscriptHBD = intHDBSubscript
                Case 12 'north - west
                    frmHold_NW.Show(Me)
                    frmHold_NW.strDirection = "NW"
                    frmHold_NW.Text = "North - West Frames"
                    frmHold_NW.intSubscriptHBD = intHDBSubscript
                Case 14 'north - east
                    frmHold_NE.Show(Me)
                    frmHold_NE.strDirection = "NE"
                    frmHold_NE.Text = "North - East Frames"
                    frmHold_NE.intSubscriptHBD = intHDBSubscript
                Case 23 'south - west
                    frmHold_SW.Show(Me)
                    frmHold_SW.strDirection = "SW"
                    frmHold_SW.Text = "South - West Frames"
                    frmHold_SW.intSubscriptHBD = intHDBSubscript
                Case 34 'south - east
                    frmHold_SE.Show(Me)
                    frmHold_SE.strDirection = "SE"
                    frmHold_SE.Text = "South - East Frames"
                    frmHold_SE.intSubscriptHBD = intHDBSubscript
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbNW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbNW.Click
        ShowAnHolder(12)
    End Sub

    Private Sub tbbN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbN.Click
        ShowAnHolder(1)
    End Sub

    Private Sub tbbNE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbNE.Click
        ShowAnHolder(14)
    End Sub

    Private Sub tbbW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbW.Click
        ShowAnHolder(2)
    End Sub

    Private Sub tbbHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbHP.Click
        ShowAnHolder(0)
    End Sub

    Private Sub tbbE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbE.Click
        ShowAnHolder(4)
    End Sub

    Private Sub tbbSW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbSW.Click
        ShowAnHolder(23)
    End Sub

    Private Sub tbbS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbS.Click
        ShowAnHolder(3)
    End Sub

    Private Sub tbbSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbSE.Click
        ShowAnHolder(34)
    End Sub

    Private Sub tmrAnimator_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAnimator.Tick
        AnimateFrames(strDirection)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only Yes clears. No, or closing the dialog, leaves the stacks untouched. The object
        ' number is shown 1-based, so subscript 0 reads "object # 1".
        Dim intResult As Integer = MsgBox("WARNING! This action will erase all information stored in the animation stacks of" & vbNewLine & "object # " & CStr(intHDBSubscript + 1) & vbNewLine & vbNewLine & "Are you sure you want to continue?", vbYesNo, "Clear All Animation Stacks?") 'will lock user into further modal assuring that the user would not go wrong
        If intResult = vbYes Then
            OBD(intHDBSubscript).ClearMyImgStack() 'call the object who's subscript was set in order to remove the bitmap arrays
            ' Stops the preview and puts back the default frame, so no cleared bitmap stays on
            ' screen.
            Button3.PerformClick() 'reset the animator
            MsgBox("All frames have been successfully removed!", vbInformation, "")
        Else
            'do nothing - basically canceled by pressing no or closing the dialog
        End If
    End Sub

    ''' <summary>
    ''' intIterate is shared by all stacks and is not reset when the direction changes. A shorter
    ''' stack started after a longer one resets on its first tick.
    ''' </summary>
    Private Sub PrevAnimator(ByVal bmpFrameArr() As Bitmap) 'shows as rapid picture succession - hack named as prev animator
        ' The reset tick draws nothing, so a stack of 3 frames (UBound 2) cycles over 4 ticks: 0,
        ' 1, 2, reset. An empty array (UBound -1) resets on every tick. A Nothing array throws
        ' here, and AnimateFrames catches it.
        If intIterate > UBound(bmpFrameArr) Then 'making sure no array less displays cause errors
            intIterate = 0
        Else
            imgPreview.Image = bmpFrameArr(intIterate)
            intIterate += 1
            ' intIterate is already advanced, so the label is 1-based. Frame 0 reads "Frame # 1".
            lblFrameCount.Text = "Frame # " & CStr(intIterate)
        End If
    End Sub

    Public Sub AnimateFrames(ByVal strDirection As String) 'select which image box array must be populated upon surface refresh - from dependency game timer
        ' Covers stacks that are Nothing as well as failures in OBD lookups.
        Try 'catch a possible exception thrown by blank stacks
            Select Case strDirection
                Case "H"
                    PrevAnimator(OBD(intHDBSubscript).bmpHoldStack)
                Case "N"
                    PrevAnimator(OBD(intHDBSubscript).bmpNorthStack)
                Case "S"
                    PrevAnimator(OBD(intHDBSubscript).bmpSouthStack)
                Case "E"
                    PrevAnimator(OBD(intHDBSubscript).bmpEastStack)
                Case "W"
                    PrevAnimator(OBD(intHDBSubscript).bmpWestStack)
                Case "NW"
                    PrevAnimator(OBD(intHDBSubscript).bmpNorthWestStack)
                Case "NE"
                    PrevAnimator(OBD(intHDBSubscript).bmpNorthEastStack)
                Case "SW"
                    PrevAnimator(OBD(intHDBSubscript).bmpSouthWestStack)
                Case "SE"
                    PrevAnimator(OBD(intHDBSubscript).bmpSouthEastStack)
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbNW_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbNW_P.Click
        Try
            strDirection = "NW"
            ' The text is converted implicitly. Non-numeric text, or a value of 0 or less, throws
            ' here and the catch swallows it. strDirection is set first, so a timer that is
            ' already running switches stack but keeps its old interval.
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbN_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbN_P.Click
        Try
            strDirection = "N"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbNE_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbNE_P.Click
        Try
            strDirection = "NE"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbW_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbW_P.Click
        Try
            strDirection = "W"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbHP_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbHP_P.Click
        Try
            strDirection = "H"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbE_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbE_P.Click
        Try
            strDirection = "E"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbSW_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbSW_P.Click
        Try
            strDirection = "SW"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbS_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbS_P.Click
        Try
            strDirection = "S"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbbSE_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbSE_P.Click
        Try
            strDirection = "SE"
            tmrAnimator.Interval = txtInterval.Text
            tmrAnimator.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        tmrAnimator.Stop()
        imgPreview.Image = bmpDefaultFrame
        lblFrameCount.Text = "Frame #"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            If IsNumeric(txtInterval.Text) Then
                ' The number is rounded before it is compared, so "024" and "24.0" pass and "0.3"
                ' is refused as 0.
                If CInt(txtInterval.Text) <= 0 Then
                    MsgBox("Values must be greater than 0!", MsgBoxStyle.Exclamation, "Invalid Argument")
                    ' 24 ms matches the default interval set in the designer.
                    txtInterval.Text = 24
                    tmrAnimator.Interval = txtInterval.Text
                ElseIf txtInterval.Text > 0 Then
                    ' CInt rounds, so "24.6" is stored back as "25" before it is handed on.
                    txtInterval.Text = CInt(txtInterval.Text) 'emulate vb6 type conversion
                    intGlobalInterval = txtInterval.Text
                    ' The object's timer is stopped before its interval changes and is restarted
                    ' with the new value.
                    OBD(intHDBSubscript).DisableTimer() 'disable timer
                    OBD(intHDBSubscript).intTimerInterval = txtInterval.Text
                    OBD(intHDBSubscript).EnableTimer(txtInterval.Text)
                    tmrAnimator.Interval = CInt(txtInterval.Text)
                End If
            Else
                MsgBox("Values must be numeric!" & vbNewLine & " Use integer values greater than 0!", MsgBoxStyle.Exclamation, "Invalid Argument")
                txtInterval.Text = 24
                tmrAnimator.Interval = txtInterval.Text
            End If
        Catch ex As Exception
            ' CInt on text beyond the Integer range, such as "3000000000", lands here. The message
            ' quotes the rejected text before it is reset to 24.
            MsgBox("Variable Reached Overflow or Animation Stacks Are Empty!" & vbNewLine & "Use values smaller than: " & txtInterval.Text & " or add images into animation stacks!", MsgBoxStyle.Exclamation, "Overflow Exception or Empty Stacks Exception Occured!")
            txtInterval.Text = 24
            tmrAnimator.Interval = txtInterval.Text
        End Try
    End Sub

    Private Sub imgPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgPreview.Click
        ' Mono reads a maximised window's state back as Normal, so the border tells the views apart.
        If Me.FormBorderStyle <> FormBorderStyle.None Then
            ' The border is removed before maximizing, so the maximized window is sized without a
            ' frame.
            recEditor = Me.Bounds
            Me.FormBorderStyle = FormBorderStyle.None
            Me.WindowState = FormWindowState.Maximized
            imgPreview.Dock = DockStyle.Fill
            ' Full screen shows frames at their own size. Leaving full screen goes back to Zoom.
            imgPreview.SizeMode = PictureBoxSizeMode.CenterImage
        Else
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
            imgPreview.Dock = DockStyle.None
            ' Mono gives the preview its bounds back without moving its window, and ignores the same
            ' bounds set again, so they are changed first.
            Dim recPreview As Rectangle = imgPreview.Bounds
            imgPreview.Bounds = Rectangle.Empty
            imgPreview.Bounds = recPreview
            imgPreview.SizeMode = PictureBoxSizeMode.Zoom
            ' Mono keeps the window maximised after Normal until it is hidden and shown again.
            Me.Hide()
            Me.Bounds = recEditor
            Me.Show()
        End If
    End Sub
End Class
