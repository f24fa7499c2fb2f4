Public Class frmPrivateSettings
    Dim UsrInteract As New UserInteract
    Dim EngPhys As New EnginePhysics
    ''' <summary>
    ''' The code tmrChangeVal passes to ChangeVal while a +/- label is held, as on the control panel.
    ''' </summary>
    Dim intArg As Integer
    ''' <summary>
    ''' UserInteract.Click_Right sets these: the body's draw height and its index in OBD.
    ''' </summary>
    Public intDrawHeight, intSubscript As Integer

    Private Sub PlusMinus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseDown, Label8.MouseDown, Label10.MouseDown, Label9.MouseDown, Label16.MouseDown, Label15.MouseDown, Label14.MouseDown, Label13.MouseDown
        ' Each label's Tag holds its ChangeVal code.
        intArg = sender.Tag
        tmrChangeVal.Start()
    End Sub

    Private Sub PlusMinus_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseUp, Label8.MouseUp, Label10.MouseUp, Label9.MouseUp, Label16.MouseUp, Label15.MouseUp, Label14.MouseUp, Label13.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub tmrChangeVal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrChangeVal.Tick
        UsrInteract.ChangeVal(intArg, lblWidth, lblHeight, lblSpeed, lblCDT)
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        ' The r labels put back the control panel's designer values.
        lblWidth.Text = 51
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        lblHeight.Text = 86
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        lblSpeed.Text = 5
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        lblCDT.Text = 1
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        With OBD(intSubscript)
            ' The old footprint is cleared before the size changes and stamped again after it.
            EngPhys.CleanOrFill(OBD(intSubscript), frmGraphicsDevice.panBackground.Size, 0)
            intDrawHeight = lblHeight.Text
            ' As in CreateObject, a height over 10 keeps half as size and draws at full height.
            If intDrawHeight <= 10 Then
                .ObjSizeChange = New Size(lblWidth.Text, intDrawHeight)
            Else
                .ObjSizeChange = New Size(lblWidth.Text, intDrawHeight \ 2)
            End If
            .intObjDrawHeight = intDrawHeight
            .intDrawTop = .intBottom - intDrawHeight
            EngPhys.CleanOrFill(OBD(intSubscript), frmGraphicsDevice.panBackground.Size, .intName)

            ' A stopped body keeps 0 and resumes at the new speed when it is selected.
            If lblSpeed.Text > 0 Then
                .intSpeedStorage = lblSpeed.Text
                .intActReactSpeedStorage = lblSpeed.Text
                If .intSpeed > 0 Then .intSpeed = lblSpeed.Text
            End If
            .intTolerance = lblCDT.Text
            ' The items run in the order of the collision types, Stop = 0 to Spreading_UnFreeze = 8.
            If ComboBox1.SelectedIndex <> -1 Then .intCollisionType = ComboBox1.SelectedIndex

            If chkFirefly.Checked = True Then
                ' There is one firefly at a time, so the one before gives it up.
                If intFireflySubscript <> -1 Then OBD(intFireflySubscript).booIsFirefly = False
                .booIsFirefly = True
                intFireflySubscript = intSubscript
                ' The fog covers the view.
                FogRect.Size = frmGraphicsDevice.ClientSize
            ElseIf .booIsFirefly = True Then
                ' Ends it as DeactivateMe does.
                intFireflySubscript = -1
                .booIsFirefly = False
                intFogDensity = 0
            End If
        End With
    End Sub

    Private Sub btnSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSound.Click
        OpenFL.Title = "Load Audio File For Object# " & OBD(intSubscript).intName
        If OpenFL.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' EnableAudio loads it on the body's next move.
            OBD(intSubscript).strAudioSlot_0_URL = OpenFL.FileName
            OBD(intSubscript).booAudioPlay = True
        End If
    End Sub

    Private Sub btnAnimation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnimation.Click
        frmAnimationSettings.intHDBSubscript = intSubscript
        frmAnimationSettings.Show()
    End Sub

    Private Sub frmPrivateSettings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Click_Right made the body red; it gets back the face of its state. Closing disposes the
        ' dialog, so the next right click starts fresh.
        If OBD(intSubscript).booIsAlive = True Then
            If OBD(intSubscript).intSpeed > 0 Then
                OBD(intSubscript).bmpFace = bmpGreen
            Else
                OBD(intSubscript).bmpFace = bmpBlue
            End If
        End If
    End Sub
End Class
