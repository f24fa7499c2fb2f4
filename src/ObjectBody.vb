' Holds one animated, sound-emitting body: its position, bounding box, direction-keyed frame
' stacks, looping audio slot and a thread-pool timer that cycles the current frame into bmpFace.
' Setting LocChange is the per-move entry point: it recomputes the box, then updates audio volume,
' and for the firefly, the shared fog density, from a half-screen window around
' frmGraphicsDevice.panSoundMarker. EnableTimer must run before DisableTimer. DeactivateMe stops
' audio and animation, empties the walking stacks and recounts the live entries of the shared OBD
' array.
Imports WMPLib
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading

<Serializable()> Public Class ObjectBody
    Dim UsrInteract As New UserInteract, EngPhys As New EnginePhysics
    Dim tmrThreadedAnTimer As System.Threading.Timer
    Public intTimerInterval As Integer
    Dim intIterate As Integer
    ''' <summary>
    ''' Integer division of the primary screen working area, read once per instance; e.g. a width of
    ''' 1920 gives 960.
    ''' </summary>
    Dim intHalfWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width \ 2
    Dim intHalfHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height \ 2
    Dim ptrPanPlusSndMarker As Point
    Dim ptrPanMinusSndMarker As Point
    Public intObjectType As Integer
    'Time to initialize audio slots
    Public AudioSlot_0 As WindowsMediaPlayer = New WindowsMediaPlayerClass : Public strAudioSlot_0_URL As String = ""
    Public booAudioPlay As Boolean = False
    Public intDirection As Integer
    Public bmpFace As Bitmap                                'Metadata
    Public intObjDrawHeight As Integer
    Public intDrawTop As Integer                            'Parameters
    Public intName As Integer
    Public booIsAlive As Boolean                            'Metadata
    Public ptrLocXY As Point
    Public intLeft As Integer                               'Physics and Behaviour
    Public intTop As Integer
    Public intRight As Integer
    Public intBottom As Integer
    Public szeSize As Size
    Public intWidth As Integer
    Public intHeight As Integer
    Public intSpeed As Integer
    Public intTolerance As Integer
    Public intSpeedStorage As Integer
    Public intActReactSpeedStorage As Integer
    Public intCollisionType As Integer
    'Parameters for firefly
    Public booIsFirefly As Boolean = False
    'These bitstacks are for images of the object
    Public bmpNorthStack(), bmpSouthStack(), bmpEastStack(), bmpWestStack() As Bitmap
    Public bmpNorthWestStack(), bmpNorthEastStack(), bmpSouthWestStack(), bmpSouthEastStack() As Bitmap
    Public bmpHoldStack() As Bitmap
    'These bitstacks are for attack sequence
    Public bmpAttackNorthStack(), bmpAttackSouthStack(), bmpAttackEastStack(), bmpAttackWestStack() As Bitmap
    Public bmpAttackNorthWestStack(), bmpAttackNorthEastStack(), bmpAttackSouthWestStack(), bmpAttackSouthEastStack() As Bitmap
    'These bitstacks are for death sequence
    Public bmpDieNorthStack(), bmpDieSouthStack(), bmpDieEastStack(), bmpDieWestStack() As Bitmap
    Public bmpDieNorthWestStack(), bmpDieNorthEastStack(), bmpDieSouthWestStack(), bmpDieSouthEastStack() As Bitmap
    'These bitstacks are charged with filenames
    'These bitstacks are for images of the object
    Public strNorthStack(), strSouthStack(), strEastStack(), strWestStack() As String
    Public strNorthWestStack(), strNorthEastStack(), strSouthWestStack(), strSouthEastStack() As String
    Public strHoldStack() As String
    'These bitstacks are for attack sequence
    Public strAttackNorthStack(), strAttackSouthStack(), strAttackEastStack(), strAttackWestStack() As String
    Public strAttackNorthWestStack(), strAttackNorthEastStack(), strAttackSouthWestStack(), strAttackSouthEastStack() As String
    'These bitstacks are for death sequence
    Public strDieNorthStack(), strDieSouthStack(), strDieEastStack(), strDieWestStack() As String
    Public strDieNorthWestStack(), strDieNorthEastStack(), strDieSouthWestStack(), strDieSouthEastStack() As String
    Sub EnableTimer(ByVal intInterval As Integer)
        Dim tcbThreadedDelegate As New TimerCallback(AddressOf TimerTick)
        ' A due time of 0 fires the first tick at once; ticks then arrive on thread-pool threads
        ' every intInterval milliseconds.
        tmrThreadedAnTimer = New System.Threading.Timer(tcbThreadedDelegate, Nothing, 0, intInterval)
    End Sub
    Private Sub TimerTick(ByVal State As Object)
        AnimateMe()
    End Sub
    Sub DisableTimer()
        tmrThreadedAnTimer.Dispose()
    End Sub
    Private Sub AnimateMe()
        Try
            ' Direction codes join single digits (1 north, 2 west, 3 south, 4 east), so 12 is
            ' north-west and 34 south-east; 0 uses the hold stack and any other value leaves
            ' bmpFace unchanged. Any exception, such as UBound on an unset stack, is swallowed so
            ' the timer callback does not fail.
            Select Case intDirection
                Case 0
                    PrevAnimator(bmpHoldStack)
                Case 1
                    PrevAnimator(bmpNorthStack)
                Case 2
                    PrevAnimator(bmpWestStack)
                Case 3
                    PrevAnimator(bmpSouthStack)
                Case 4
                    PrevAnimator(bmpEastStack)
                Case 12
                    PrevAnimator(bmpNorthWestStack)
                Case 14
                    PrevAnimator(bmpNorthEastStack)
                Case 23
                    PrevAnimator(bmpSouthWestStack)
                Case 34
                    PrevAnimator(bmpSouthEastStack)
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PrevAnimator(ByVal bmpFrameArr() As Bitmap)
        ' intIterate is shared by all stacks, so after a direction change to a shorter stack the
        ' index may exceed its UBound and only reset here. The tick after the last frame also just
        ' resets, leaving the last frame shown for one more interval.
        If intIterate <= UBound(bmpFrameArr) Then
            bmpFace = bmpFrameArr(intIterate)
            intIterate += 1
        Else
            intIterate = 0
        End If
    End Sub
    WriteOnly Property LocChange() As Point
        Set(ByVal ptrPoint As Point)
            ptrLocXY.X = ptrPoint.X : ptrLocXY.Y = ptrPoint.Y
            intLeft = ptrPoint.X
            intTop = ptrPoint.Y
            intRight = intLeft + intWidth
            intBottom = intTop + intHeight
            ' The drawn image may be taller than the collision box, so its top is measured up from
            ' the box bottom; e.g. top 100, height 40, draw height 60 gives bottom 140 and draw
            ' top 80.
            intDrawTop = intBottom - intObjDrawHeight
            ' Audio and fog are re-evaluated on every move, so volume and fog change one step per
            ' location change rather than per timer tick.
            EnableAudio()
            AudioControl()
            If booIsFirefly = True Then
                FogControl()
            End If
        End Set
    End Property
    Private Sub IncreaseDecreaseAudio(ByVal booIncreaseOrDecrease As Boolean)
        Const booINCREASE As Boolean = True
        'necessary for use in select case
        Select Case booIncreaseOrDecrease
            Case booINCREASE
                AudioSlot_0.controls.play()
                ' Volume rises 1 per in-range move but falls 2 per out-of-range move, so a fade
                ' from 100 takes 50 moves while a rise from 0 takes 100.
                If AudioSlot_0.settings.volume < 100 Then
                    AudioSlot_0.settings.volume += 1
                End If
            Case Else
                If AudioSlot_0.settings.volume > 0 Then
                    AudioSlot_0.settings.volume -= 2
                ElseIf AudioSlot_0.settings.volume <= 0 Then
                    AudioSlot_0.controls.pause()
                End If
        End Select
    End Sub
    Private Sub EnableAudio()
        ' Runs only while booAudioPlay is True and then clears it, so the URL is assigned once
        ' until DisableAudio sets the flag again; the flag starts False.
        If strAudioSlot_0_URL <> "" And booAudioPlay = True Then
            AudioSlot_0.settings.setMode("LOOP", True)
            AudioSlot_0.URL = strAudioSlot_0_URL
            booAudioPlay = False
        End If
    End Sub
    Public Sub DisableAudio()
        AudioSlot_0.controls.stop()
        booAudioPlay = True
    End Sub
    Sub AudioControl()
        If strAudioSlot_0_URL <> "" Then
            ptrPanPlusSndMarker = frmGraphicsDevice.panSoundMarker.Location
            ptrPanMinusSndMarker = frmGraphicsDevice.panSoundMarker.Location
            ptrPanPlusSndMarker.X += intHalfWidth : ptrPanPlusSndMarker.Y += intHalfHeight
            ptrPanMinusSndMarker.X -= intHalfWidth : ptrPanMinusSndMarker.Y -= intHalfHeight
            ' The window is half-open: e.g. marker X 500 with half width 960 accepts X from -460
            ' up to 1459. Inside it volume only rises while booWdown is True; otherwise nothing
            ' changes.
            If (ptrLocXY.X < ptrPanPlusSndMarker.X And ptrLocXY.X >= ptrPanMinusSndMarker.X) And (ptrLocXY.Y < ptrPanPlusSndMarker.Y And ptrLocXY.Y >= ptrPanMinusSndMarker.Y) Then
                If booWdown = True Then
                    IncreaseDecreaseAudio(True)
                End If
            Else
                IncreaseDecreaseAudio(False)
            End If
        End If
    End Sub
    Sub FogControl()
        ptrPanPlusSndMarker = frmGraphicsDevice.panSoundMarker.Location
        ptrPanMinusSndMarker = frmGraphicsDevice.panSoundMarker.Location
        ptrPanPlusSndMarker.X += intHalfWidth : ptrPanPlusSndMarker.Y += intHalfHeight
        ptrPanMinusSndMarker.X -= intHalfWidth : ptrPanMinusSndMarker.Y -= intHalfHeight
        ' Uses the same window as AudioControl but inverted: fog thins while the firefly is near
        ' the marker and thickens once it leaves.
        If (ptrLocXY.X < ptrPanPlusSndMarker.X And ptrLocXY.X >= ptrPanMinusSndMarker.X) And (ptrLocXY.Y < ptrPanPlusSndMarker.Y And ptrLocXY.Y >= ptrPanMinusSndMarker.Y) Then
            FogDensity(False)
        Else
            FogDensity(True)
        End If
    End Sub
    Private Sub FogDensity(ByVal booIncreaseOrDecrease As Boolean)
        Const booINCREASE As Boolean = True
        Select Case booIncreaseOrDecrease
            Case Not booINCREASE
                ' With smooth fog checked, density moves 50 per move and stops at 0 or 255.
                ' Unchecked, it jumps straight to 0 or 255.
                If frmControlPanel.chkSmoothFog.CheckState = CheckState.Checked Then
                    If intFogDensity > 0 Then
                        intFogDensity = intFogDensity - 50
                        If intFogDensity < 0 Then intFogDensity = 0
                    End If
                Else
                    intFogDensity = 0
                End If
            Case booINCREASE
                If frmControlPanel.chkSmoothFog.CheckState = CheckState.Checked Then
                    If intFogDensity < 255 Then
                        intFogDensity = intFogDensity + 50
                        ' With smooth fog, 230 becomes 280 and is clamped to 255; 30 thinning
                        ' becomes -20 and is clamped to 0.
                        If intFogDensity > 255 Then intFogDensity = 255
                    End If
                Else
                    intFogDensity = 255
                End If
        End Select
    End Sub
    WriteOnly Property ObjSizeChange() As Size
        Set(ByVal szeNewSize As Size)
            szeSize.Width = szeNewSize.Width
            szeSize.Height = szeNewSize.Height
            intWidth = szeNewSize.Width
            intHeight = szeNewSize.Height
            ' Right and bottom use the current left and top, but intDrawTop is only recomputed by
            ' the next LocChange.
            intRight = intLeft + intWidth
            intBottom = intTop + intHeight
        End Set
    End Property
    Sub DeactivateMe()
        Dim intCheckOBDCount As Integer = 0
        DisableAudio()
        strAudioSlot_0_URL = ""
        intSpeed = 0
        ' Must be cleared before the count loop below, so this body is counted as dead.
        booIsAlive = False
        bmpFace = Nothing
        ClearMyImgStack()
        intCollisionType = 0
        EngPhys.CleanOrFill(Me, frmGraphicsDevice.panBackground.Size, 0)
        ' The firefly subscript is compared against intName minus one; when this body is the
        ' firefly, the fog is reset.
        If intName - 1 = intFireflySubscript Then
            intFireflySubscript = -1
            booIsFirefly = False
            intFogDensity = 0
        End If
        For intIterator As Integer = 0 To UBound(OBD)
            If OBD(intIterator).booIsAlive = False Then
                intCheckOBDCount += 1
            End If
        Next intIterator
        ' One dead entry is taken back so that UBound minus the count equals the live bodies: e.g.
        ' 5 entries (UBound 4) with 2 dead gives 4 - 1 = 3.
        intCheckOBDCount -= 1
        intBodyCount = UBound(OBD) - intCheckOBDCount
        frmControlPanel.lblBC_VAL.Text = intBodyCount
        Try
            frmControlPanel.lblHBD.Text = "OBD size: " & UBound(OBD)
        Catch ex As Exception
        End Try
        ' DisableTimer throws when EnableTimer never ran, because the timer field is still
        ' Nothing; that exception is ignored here.
        Try
            DisableTimer()
        Catch ex As Exception
        End Try
    End Sub
    Sub ClearMyImgStack()
        ' All nine walking and hold stacks now refer to the same array object; the attack and
        ' death stacks keep their frames.
        bmpNorthStack = bmpMPTARR
        bmpSouthStack = bmpMPTARR
        bmpEastStack = bmpMPTARR
        bmpWestStack = bmpMPTARR
        bmpNorthWestStack = bmpMPTARR
        bmpNorthEastStack = bmpMPTARR
        bmpSouthWestStack = bmpMPTARR
        bmpSouthEastStack = bmpMPTARR
        bmpHoldStack = bmpMPTARR
    End Sub
    Public Sub New()
        ' Starting at zero lets an in-range body fade in one step per move.
        AudioSlot_0.settings.volume = 0
        ' CInt throws if the speed label text is not numeric, so construction depends on the
        ' control panel showing a number.
        intSpeedStorage = CInt(frmControlPanel.lblSpeed.Text)
        intActReactSpeedStorage = CInt(frmControlPanel.lblSpeed.Text)
    End Sub
End Class
