' A control panel that drives a separate graphics form. It sets the shared defaults for new
' bodies, creates, selects or kills bodies through one UserInteract instance, switches auto
' movement, swaps the background and hero images, and plays looping background audio.
' Press-and-hold arrow labels store a code in intArg and start tmrChangeVal, whose ticks repeat
' UsrInteract.ChangeVal until mouse-up. Several toggles keep their on/off state only in a label's
' BackColor: dark gray &H40 is off and Orange is on. The OBD array and the images bmpGreen and
' bmpBlue are shared state; RefreshGraphics reassigns body faces from them after any image change.
Imports WMPLib

Public Class frmControlPanel
    ''' <summary>
    ''' The single helper behind creating, selecting, killing and changing values; every handler
    ''' that acts on bodies goes through it.
    ''' </summary>
    Dim UsrInteract As New UserInteract
    ''' <summary>
    ''' Code of the arrow label being held: Label7=1, Label8=2, Label10=3, Label9=4, Label16=5,
    ''' Label15=6, Label14=7, Label13=8. tmrChangeVal_Tick reads it.
    ''' </summary>
    Dim intArg As Integer
    ''' <summary>
    ''' One player lives as long as the form, so setting a new URL replaces whatever track is
    ''' playing.
    ''' </summary>
    Dim DXMP As WindowsMediaPlayer = New WindowsMediaPlayer
    Dim dlgOpenFl As New OpenFileDialog

    Public Sub New()
        InitializeComponent()
        ' These three handlers are wired here rather than by Handles, so adding a Handles clause
        ' to them as well would make each run twice.
        AddHandler Me.Load, AddressOf frmControlPanel_Load
        AddHandler Label11.Click, AddressOf Label11_Click
        AddHandler Label12.Click, AddressOf Label12_Click
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Besides hiding the path display, the lblImpShow label is put back to its off colors so
        ' that the next Label27 click opens the display again.
        frmPathDisplay.Visible = False
        lblImpShow.BackColor = Color.FromArgb(&H40, &H40, &H40)
        lblImpShow.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
        frmGraphicsDevice.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Focus goes back to the graphics form so that keyboard input after the click reaches it
        ' rather than this panel.
        UsrInteract.CreateObject()
        frmGraphicsDevice.Focus()
    End Sub

    Private Sub Label7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseDown
        ' Press-and-hold pattern shared by all eight arrow labels: mouse-down picks the code and
        ' starts the timer, and mouse-up stops it. Holding for three ticks calls ChangeVal three
        ' times with the same code.
        intArg = 1
        tmrChangeVal.Start()
    End Sub

    Private Sub Label7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseDown
        intArg = 2
        tmrChangeVal.Start()
    End Sub

    Private Sub Label8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseDown
        intArg = 3
        tmrChangeVal.Start()
    End Sub

    Private Sub Label10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label10.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseDown
        intArg = 4
        tmrChangeVal.Start()
    End Sub

    Private Sub Label9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label9.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseDown
        intArg = 5
        tmrChangeVal.Start()
    End Sub

    Private Sub Label16_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label16.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseDown
        intArg = 6
        tmrChangeVal.Start()
    End Sub

    Private Sub Label15_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label14.MouseDown
        intArg = 7
        tmrChangeVal.Start()
    End Sub

    Private Sub Label14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label14.MouseUp
        tmrChangeVal.Stop()
    End Sub

    Private Sub Label13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label13.MouseDown
        intArg = 8
        tmrChangeVal.Start()
    End Sub

    Private Sub Label13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label13.MouseUp
        tmrChangeVal.Stop()
    End Sub

    ''' <summary>
    ''' New bodies take their size, speed and tolerance from the panel's labels, and -1 means no body
    ''' is the firefly yet. The panel opens with the brush groups cut off, as Label20_Click leaves it.
    ''' </summary>
    Private Sub frmControlPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The label texts are converted to numbers implicitly, so these labels must hold whole
        ' numbers when the form loads.
        szeObjGlobalSize = New Size(lblWidth.Text, lblHeight.Text)
        intObjGlobalSpeed = lblSpeed.Text
        intObjGlobalTolerance = lblCDT.Text
        intFireflySubscript = -1
        Me.Height = 171
    End Sub

    ''' <summary>
    ''' Each reset handler writes the same default to the label and to its global, so the panel
    ''' always shows the value new bodies will use.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' 51 and 86 match the initial designer text of lblWidth and lblHeight.
        lblWidth.Text = 51
        szeObjGlobalSize.Width = 51
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblHeight.Text = 86
        szeObjGlobalSize.Height = 86
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        ' Speed resets to 5, and Label5 below resets tolerance to 1, in the same label-plus-global
        ' way.
        lblSpeed.Text = 5
        intObjGlobalSpeed = 5
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        lblCDT.Text = 1
        intObjGlobalTolerance = 1
    End Sub


    Private Sub tmrChangeVal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrChangeVal.Tick
        ' The four value labels are passed so that ChangeVal can update the displayed number
        ' itself as it changes the value chosen by intArg.
        UsrInteract.ChangeVal(intArg, lblWidth, lblHeight, lblSpeed, lblCDT)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        UsrInteract.KillAll()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        UsrInteract.Select_All()
        frmGraphicsDevice.Focus()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        UsrInteract.Deselect_All()
        frmGraphicsDevice.Focus()
    End Sub

    Private Sub tmrUsrManualCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUsrManualCheck.Tick
        ' Polls for a directory named Kill relative to the working directory. DeleteDirectory
        ' throws while it is absent, and the empty Catch keeps the timer polling. Once the
        ' directory is deleted, the graphics form is maximized and polling stops.
        Try
            My.Computer.FileSystem.DeleteDirectory("Kill", FileIO.DeleteDirectoryOption.DeleteAllContents)
            frmGraphicsDevice.WindowState = FormWindowState.Maximized
            tmrUsrManualCheck.Stop()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub tmrClrChange_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClrChange.Tick
        ' Each tick flips Label17 between orange and dark gray to make it blink. A BackColor
        ' matching neither branch leaves it unchanged, so Label17 must start in one of these two
        ' colors.
        Dim c As Color = Label17.BackColor

        If c = Color.Orange Then
            Label17.BackColor = Color.FromArgb(&H40, &H40, &H40)
            Label17.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
        ElseIf c = Color.FromArgb(&H40, &H40, &H40) Then
            Label17.BackColor = Color.Orange
            Label17.ForeColor = Color.White
        End If
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        ' booSelectBySize is shared state. Turning it on starts the blink and disables lblCtrl.
        ' Turning it off stops the blink, shows the pointer again and re-enables lblCtrl.
        Select Case booSelectBySize
            Case False
                tmrClrChange.Start()
                booSelectBySize = True
                lblCtrl.Enabled = False
            Case True
                ' The off colors are set explicitly because the timer may stop while the label is
                ' orange.
                Label17.BackColor = Color.FromArgb(&H40, &H40, &H40)
                Label17.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
                tmrClrChange.Stop()
                booSelectBySize = False
                Cursor.Show()
                lblCtrl.Enabled = True
        End Select

    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        Dim intA As Integer
        Try
            ' Color equality also compares whether a color is a named one, so Color.Orange never
            ' equals FromArgb with the same values. These toggles work only because each state is
            ' always assigned from the same expression used here.
            Select Case lblAutoMove.BackColor
                Case Color.FromArgb(&H40, &H40, &H40)
                    lblAutoMove.BackColor = Color.Orange
                    lblAutoMove.ForeColor = Color.White
                    frmGraphicsDevice.tmrObjMove.Start()
                Case Color.Orange
                    lblAutoMove.BackColor = Color.FromArgb(&H40, &H40, &H40)
                    lblAutoMove.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
                    frmGraphicsDevice.tmrObjMove.Stop()
                    ' Switching auto move off also clears booWdown and tells every body to stop
                    ' its audio. If OBD is not allocated, UBound throws; the empty Catch then
                    ' swallows it after the colors and timer have already switched.
                    booWdown = False

                    For intA = 0 To UBound(OBD)
                        OBD(intA).booAudioPlay = True
                        OBD(intA).DisableAudio()
                    Next
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        Try
            ' Three dialogs run in order: background, active hero, inactive hero. Cancelling one
            ' keeps the current image for that slot and goes on to the next. Any load failure
            ' shows the message and restores all three defaults.
            OpenFL.Title = "Load Background Image"
            If OpenFL.ShowDialog = Windows.Forms.DialogResult.OK Then
                frmGraphicsDevice.imgBackground.BackgroundImage = Image.FromFile(OpenFL.FileName)
            End If
            OpenFL.Title = "Load Active Hero Image"
            If OpenFL.ShowDialog = Windows.Forms.DialogResult.OK Then
                bmpGreen = Image.FromFile(OpenFL.FileName)
            End If
            OpenFL.Title = "Load Inactive Hero Image"
            If OpenFL.ShowDialog = Windows.Forms.DialogResult.OK Then
                bmpBlue = Image.FromFile(OpenFL.FileName)
            End If
            ' Bodies hold their own face image, so they are refreshed to pick up the new hero
            ' images.
            RefreshGraphics()

        Catch ex As Exception
            MsgBox("The file is corrupted or not in the supported file format!", MsgBoxStyle.Exclamation, "Rust Engine Read I/O Error")
            ResetGraphics()
            RefreshGraphics()
        End Try

    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click
        ResetGraphics()
        RefreshGraphics()

    End Sub
    Private Sub ResetGraphics()
        ' The defaults are read from strDefDir joined with Content/Graphics, so all three files
        ' must exist there.
        frmGraphicsDevice.imgBackground.BackgroundImage = Image.FromFile(strDefDir & "/Content/Graphics/BCKGR.bmp")
        bmpGreen = Image.FromFile(strDefDir & "/Content/Graphics/HB_g.bmp")
        bmpBlue = Image.FromFile(strDefDir & "/Content/Graphics/HB_b.bmp")
    End Sub
    Private Sub RefreshGraphics()
        Dim intA As Integer
        Try
            ' Only living bodies are touched. Speed above zero gets the active image and zero or
            ' below gets the inactive one; for example, speed 3 gives bmpGreen and speed 0 gives
            ' bmpBlue.
            For intA = 0 To UBound(OBD)
                If OBD(intA).booIsAlive = True Then
                    Select Case OBD(intA).intSpeed
                        Case Is > 0
                            OBD(intA).bmpFace = bmpGreen
                        Case Else
                            OBD(intA).bmpFace = bmpBlue
                    End Select
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPerspective_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerspective.CheckedChanged
        ' Unchecking perspective forces sorting off, while checking it leaves chkSorted as it was.
        If chkPerspective.Checked = False Then
            chkSorted.Checked = False
        End If
    End Sub

    Private Sub Label26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label26.Click
        dlgOpenFl.Title = "Load Audio File For Background Sound"
        If dlgOpenFl.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Loop mode is set before the URL so that the newly chosen file repeats.
            DXMP.settings.setMode("LOOP", True)
            DXMP.URL = dlgOpenFl.FileName
        End If
    End Sub

    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click
        DXMP.controls.stop()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Toggles between fully opaque and 0.8, and the button glyph shows which state is active.
        If Me.Opacity < 1 Then
            Me.Opacity = 1
            Button3.Text = "░"
        Else
            Me.Opacity = 0.8
            Button3.Text = "▓"
        End If

    End Sub

    Private Sub frmControlPanel_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Moving the panel re-aligns the path display overlay with the graphics form, the same way
        ' Label27 does when it shows the overlay.
        frmPathDisplay.Size = frmGraphicsDevice.Size
        frmPathDisplay.Location = frmGraphicsDevice.Location
    End Sub

    Private Sub rbtCreate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCreate.CheckedChanged
        If rbtCreate.Checked = True Then
            ' The radio button decides which brush bitmap bmpWB refers to.
            bmpWB = bmpWorldBrush
        Else
            bmpWB = bmpWorldBrush2
        End If
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        Dim intA As Integer
        ' Turning this mode on disables the auto move label and forces auto move off exactly as
        ' Label22 does, then grows the panel from 171 to 213. Turning it off shrinks the panel
        ' back and re-enables Label22.
        If lblIMP.BackColor = Color.FromArgb(&H40, &H40, &H40) Then
            lblIMP.BackColor = Color.Orange
            lblIMP.ForeColor = Color.White
            Label22.Enabled = False
            Try
                lblAutoMove.BackColor = Color.FromArgb(&H40, &H40, &H40)
                lblAutoMove.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
                frmGraphicsDevice.tmrObjMove.Stop()
                booWdown = False

                For intA = 0 To UBound(OBD)
                    OBD(intA).booAudioPlay = True
                    OBD(intA).DisableAudio()
                Next
            Catch ex As Exception

            End Try
            Me.Height = 213

        Else
            lblIMP.BackColor = Color.FromArgb(&H40, &H40, &H40)
            lblIMP.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
            Me.Height = 171
            Label22.Enabled = True
        End If
    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click
        ' Showing the overlay copies the graphics form's size and location, so it covers that form
        ' exactly.
        If lblImpShow.BackColor = Color.FromArgb(&H40, &H40, &H40) Then
            lblImpShow.BackColor = Color.Orange
            lblImpShow.ForeColor = Color.White
            frmPathDisplay.Visible = True
            frmPathDisplay.Size = frmGraphicsDevice.Size
            frmPathDisplay.Location = frmGraphicsDevice.Location
        Else
            frmPathDisplay.Visible = False
            lblImpShow.BackColor = Color.FromArgb(&H40, &H40, &H40)
            lblImpShow.ForeColor = Color.FromArgb(&HC0, &HC0, &HFF)
        End If
    End Sub
End Class
