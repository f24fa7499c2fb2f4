''' <summary>
''' Hosts a row of child frame windows as an MDI parent, so a user can assemble the image frames for
''' one direction stack of the OBD entry at intSubscriptHBD and then write them back. On load a
''' timer rebuilds the windows from that stack's stored file paths, and the user can add more images
''' through a file dialog. Each window keeps its image path in Name and its position number in Text.
''' AdjustFrameWinPos lays the windows out left to right from those numbers, and Rearrange shifts
''' the numbers down. Apply requires at least one frame with an image in each, then clears and
''' rebuilds the stacks, restarts OBD's timer and disposes the form; Cancel disposes it without
''' touching OBD.
''' </summary>
Public Class frmFrameHolder
    ''' <summary>
    ''' intFrameWinCount is the number last given to a frame window, so the next window added gets
    ''' one more; it is reset to 1 whenever a window is added to an empty holder. intSubscriptHBD
    ''' picks the OBD entry being edited and is copied into each child's intSubscriptHB.
    ''' </summary>
    Public intFrameWinCount, intSubscriptHBD As Integer 'DECLARATIONS
    ''' <summary>
    ''' Selects which pair of stacks (str paths and bmp bitmaps) is restored, cleared and rebuilt:
    ''' H, N, S, E, W, NW, NE, SW or SE. Any other value matches no Case, so those methods then do
    ''' nothing.
    ''' </summary>
    Public strDirection As String

    Private Sub frmFrameHolder_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        ' Renumbering runs whenever this form's BackColor changes. Rearrange starts at
        ' intCurrentKill, so that index has to be set before the colour is changed.
        Rearrange()
    End Sub

    ''' <summary>
    ''' Closes a gap in the numbering: each window from index intCurrentKill onward has its numeric
    ''' Text lowered by one, the counter drops by one, and positions are recomputed from the new
    ''' numbers. Example: windows numbered 1, 3, 4 at indices 0 to 2 with intCurrentKill = 1 become
    ''' 1, 2, 3, at x positions 0, 173, 346.
    ''' </summary>
    Public Sub Rearrange() 'RENUMBER THE WINDOWS
        ' Any error here is swallowed, so a failure part-way leaves some windows renumbered and
        ' others not.
        Try '-------------------------------------------------------------------
            Dim intCount As Integer
            For intCount = intCurrentKill To UBound(MdiChildren)
                ' Text is a string; the subtraction converts it to a number and back, so "3"
                ' becomes "2".
                MdiChildren(intCount).Text -= 1
            Next
            intFrameWinCount -= 1
            AdjustFrameWinPos()
            ' The label shows one less than the current child count, e.g. "F = 3" while four
            ' children are listed.
            CountNum.Text = "F = " & MdiChildren.Count - 1
        Catch ex As Exception
        End Try
        '-------------------------------------------------------------------
    End Sub

    Private Sub frmFrameHolder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restoring is handed to tmrRestore rather than done inside Load; the tick handler keeps
        ' retrying until a child window exists.
        tmrRestore.Start()
    End Sub

    ''' <summary>
    ''' Rebuilds one window per stored path of the chosen direction stack, in stack order, and loads
    ''' each file as that window's BackgroundImage. The loop relies on MdiChildren(intCount) being
    ''' the window just added by AddFrame. A missing stack (UBound on Nothing) or an unreadable file
    ''' throws, and the empty Catch swallows it: windows added before the failure stay and later
    ''' paths are skipped.
    ''' </summary>
    Private Sub FramesRestore() 'RESTORES PREVIOUS SESSION'S IMG FRAMES
        Try '-------------------------------------------------------------------
            ' Every Case does the same work, each on its own direction's path stack.
            Select Case strDirection
                Case Is = "H"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strHoldStack)
                        AddFrame(OBD(intSubscriptHBD).strHoldStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strHoldStack(intCount))
                    Next
                Case Is = "N"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strNorthStack)
                        AddFrame(OBD(intSubscriptHBD).strNorthStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strNorthStack(intCount))
                    Next
                Case Is = "S"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strSouthStack)
                        AddFrame(OBD(intSubscriptHBD).strSouthStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strSouthStack(intCount))
                    Next
                Case Is = "E"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strEastStack)
                        AddFrame(OBD(intSubscriptHBD).strEastStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strEastStack(intCount))
                    Next
                Case Is = "W"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strWestStack)
                        AddFrame(OBD(intSubscriptHBD).strWestStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strWestStack(intCount))
                    Next
                Case Is = "NW"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strNorthWestStack)
                        AddFrame(OBD(intSubscriptHBD).strNorthWestStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strNorthWestStack(intCount))
                    Next
                Case Is = "NE"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strNorthEastStack)
                        AddFrame(OBD(intSubscriptHBD).strNorthEastStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strNorthEastStack(intCount))
                    Next
                Case Is = "SW"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strSouthWestStack)
                        AddFrame(OBD(intSubscriptHBD).strSouthWestStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strSouthWestStack(intCount))
                    Next
                Case Is = "SE"
                    Dim intCount As Integer
                    For intCount = 0 To UBound(OBD(intSubscriptHBD).strSouthEastStack)
                        AddFrame(OBD(intSubscriptHBD).strSouthEastStack(intCount))
                        MdiChildren(intCount).BackgroundImage = Image.FromFile(OBD(intSubscriptHBD).strSouthEastStack(intCount))
                    Next
            End Select
        Catch ex As Exception
        End Try
        '-------------------------------------------------------------------
    End Sub

    Private Sub frmFrameHolder_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try '-------------------------------------------------------------------
            ' Height is pinned to 285 pixels after every resize, so only the width of the row of
            ' frames can change.
            If Me.Height <> 285 Then
                Me.Height = 285
            End If
        Catch ex As Exception
        End Try
        '-------------------------------------------------------------------
    End Sub

    Private Sub AddImageFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddImageFrame.Click
        Try '-------------------------------------------------------------------
            ' AddFrame shows each window before loading its file, so an unsupported file raises
            ' here after its empty window already exists, and later files in the selection are not
            ' added. The message warns of this, and Apply refuses to commit while any window lacks
            ' a BackgroundImage.
            AddFrame()
        Catch ex As Exception
            MsgBox("You have added one or more unsupported files!" & vbCrLf & "This error could create one or more empty frames at the end of the animation sequence!", MsgBoxStyle.Exclamation, "I\O Read Error Detected!")
        End Try
        '-------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Adds one numbered window for a stored path without loading the image; the caller sets
    ''' BackgroundImage afterwards. Name carries the path that InitializeAnimation later reads from
    ''' disk.
    ''' </summary>
    Public Sub AddFrame(ByVal strName As String) 'ADD FRAME WITH ARG
        Dim frmFrameWin As frmFrameWindow       'DECLARATIONS

        ' An empty holder restarts the numbering at 1 and places the window at the origin instead
        ' of calling AdjustFrameWinPos.
        If MdiChildren.Count = 0 Then       'FIRST TIME CHECK
            Dim frmFrameWin1 As New frmFrameWindow
            frmFrameWin1.Text = 1
            intFrameWinCount = 1
            frmFrameWin1.MdiParent = Me
            frmFrameWin1.Show()
            frmFrameWin1.Location = New Point(0, 0)
            frmFrameWin1.intSubscriptHB = intSubscriptHBD
            frmFrameWin1.Name = strName

        Else '------------------------------------------------------------------
            ' Later windows get the next number, and the whole row is repositioned from those
            ' numbers.
            frmFrameWin = New frmFrameWindow
            intFrameWinCount += 1
            frmFrameWin.Text = intFrameWinCount
            frmFrameWin.MdiParent = Me
            frmFrameWin.Show()
            AdjustFrameWinPos()
            frmFrameWin.intSubscriptHB = intSubscriptHBD
            frmFrameWin.Name = strName

        End If '-----------------------------------------------------------------

        ' Here the label shows the plain child count, unlike Rearrange, which shows one less.
        CountNum.Text = "F = " & MdiChildren.Count
    End Sub

    ''' <summary>
    ''' Lets the user pick several image files and adds one window per file, in the order the dialog
    ''' returns them. Each file is loaded into imgFrame, and that image is reused as the window's
    ''' BackgroundImage. Any exception, such as an unreadable file, goes to the caller after that
    ''' file's window has been shown, and the remaining files are skipped.
    ''' </summary>
    Public Sub AddFrame() 'ADD FRAME SUB
        Dim frmFrameWin As frmFrameWindow, intCount As Integer 'DECLARATIONS
        Dim ofd As New OpenFileDialog 'DECLARATIONS

        With ofd
            .Title = "Open Images"
            .Multiselect = True
        End With

        ' A cancelled dialog adds nothing.
        If ofd.ShowDialog = DialogResult.OK Then
            For intCount = 0 To (ofd.FileNames.Count - 1)
                ' The empty check is repeated for each file, so only the first file of a selection
                ' added to an empty holder takes the first-window branch.
                If MdiChildren.Count = 0 Then       'FIRST TIME CHECK
                    Dim frmFrameWin1 As New frmFrameWindow
                    frmFrameWin1.Text = 1
                    intFrameWinCount = 1
                    frmFrameWin1.MdiParent = Me
                    frmFrameWin1.Show()
                    frmFrameWin1.Location = New Point(0, 0)
                    frmFrameWin1.intSubscriptHB = intSubscriptHBD
                    frmFrameWin1.Name = ofd.FileNames(intCount)
                    frmFrameWin1.imgFrame.Image = Image.FromFile(ofd.FileNames(intCount))
                    frmFrameWin1.BackgroundImage = frmFrameWin1.imgFrame.Image

                Else '--------------------------------------------------------------
                    frmFrameWin = New frmFrameWindow
                    intFrameWinCount += 1
                    frmFrameWin.Text = intFrameWinCount
                    frmFrameWin.MdiParent = Me
                    frmFrameWin.Show()
                    AdjustFrameWinPos()
                    frmFrameWin.intSubscriptHB = intSubscriptHBD
                    frmFrameWin.Name = ofd.FileNames(intCount)
                    frmFrameWin.imgFrame.Image = Image.FromFile(ofd.FileNames(intCount))
                    frmFrameWin.BackgroundImage = frmFrameWin.imgFrame.Image
                End If '-------------------------------------------------------
                ' The count label is refreshed after each file, so it stays current up to any file
                ' that fails.
                CountNum.Text = "F = " & MdiChildren.Count
            Next
        End If
    End Sub

    ''' <summary>
    ''' Places every child in one row from its Text number: x = Text * 173 - 173, that is (number -
    ''' 1) * 173, with y = 0. Example: window "3" is moved to 519 and then to 346. Positions depend
    ''' only on the numbers, not on MdiChildren order, so windows sharing a number overlap.
    ''' </summary>
    Public Sub AdjustFrameWinPos() 'ADJUST WINDOW POS IF POSSIBLE
        Dim intCount As Integer
        For intCount = 0 To UBound(MdiChildren)
            MdiChildren(intCount).Location = New Point(MdiChildren(intCount).Text * 173, 0)
            MdiChildren(intCount).Left = MdiChildren(intCount).Left - 173
        Next
    End Sub

    ''' <summary>
    ''' Commits the frames only if at least one window exists and each has a BackgroundImage. The
    ''' steps run in order: KillFrames clears the direction's stacks, InitializeAnimation refills
    ''' them from the windows' Name paths, and OBD's timer restarts with intGlobalInterval. Dispose
    ''' comes last because InitializeAnimation still reads MdiChildren.
    ''' </summary>
    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click 'COMMIT THE CHANGES
        Dim blnError As Boolean = False 'DECLARATIONS
        Dim intCount As Integer 'DECLARATION
        For intCount = 0 To UBound(MdiChildren) 'CHECK FOR EMPTY FRAMES
            If MdiChildren(intCount).BackgroundImage Is Nothing Then blnError = True
        Next
        ' With no children the loop above does not run (UBound is -1), so only this check rejects
        ' an empty holder; InitializeAnimation would otherwise index MdiChildren(0).
        If MdiChildren.Count = 0 Then blnError = True
        If blnError = False Then 'FRAMES ARE SET AND READY TO BE COMMITED
            KillFrames()
            InitializeAnimation()
            OBD(intSubscriptHBD).EnableTimer(intGlobalInterval)
            Me.Dispose()
        Else
            MsgBox("Rust Engine Can't Complete The Animation Assembly!" & vbCrLf & " There is empty frames in the animation sequence, or there is no frames at all!", MsgBoxStyle.Exclamation, "Empty Frames!")
        End If
    End Sub

    ''' <summary>
    ''' Sets both the bitmap array and the path array of the current direction to Nothing. Errors
    ''' are swallowed, and an unrecognised direction changes nothing.
    ''' </summary>
    Private Sub KillFrames() 'REMOVES FRAMES FROM THE ANIM STACK
        Try '-------------------------------------------------------------------
            Select Case strDirection
                Case Is = "H"
                    OBD(intSubscriptHBD).bmpHoldStack = Nothing
                    OBD(intSubscriptHBD).strHoldStack = Nothing
                Case Is = "N"
                    OBD(intSubscriptHBD).bmpNorthStack = Nothing
                    OBD(intSubscriptHBD).strNorthStack = Nothing
                Case Is = "S"
                    OBD(intSubscriptHBD).bmpSouthStack = Nothing
                    OBD(intSubscriptHBD).strSouthStack = Nothing
                Case Is = "E"
                    OBD(intSubscriptHBD).bmpEastStack = Nothing
                    OBD(intSubscriptHBD).strEastStack = Nothing
                Case Is = "W"
                    OBD(intSubscriptHBD).bmpWestStack = Nothing
                    OBD(intSubscriptHBD).strWestStack = Nothing
                Case Is = "NW"
                    OBD(intSubscriptHBD).bmpNorthWestStack = Nothing
                    OBD(intSubscriptHBD).strNorthWestStack = Nothing
                Case Is = "NE"
                    OBD(intSubscriptHBD).bmpNorthEastStack = Nothing
                    OBD(intSubscriptHBD).strNorthEastStack = Nothing
                Case Is = "SW"
                    OBD(intSubscriptHBD).bmpSouthWestStack = Nothing
                    OBD(intSubscriptHBD).strSouthWestStack = Nothing
                Case Is = "SE"
                    OBD(intSubscriptHBD).bmpSouthEastStack = Nothing
                    OBD(intSubscriptHBD).strSouthEastStack = Nothing
            End Select
        Catch ex As Exception
        End Try
        '-------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Rebuilds the current direction's path and bitmap arrays as two parallel arrays with one
    ''' element per child, in MdiChildren index order rather than by the number shown in Text.
    ''' Element 0 uses a plain ReDim, which discards old contents, and each later index grows both
    ''' arrays by one with ReDim Preserve; three children give indices 0 to 2. Bitmaps are read
    ''' again from each child's Name path, not taken from its BackgroundImage. There is no Try here,
    ''' so a file that fails to load raises to the caller.
    ''' </summary>
    Public Sub InitializeAnimation() 'FRAME INITIALIZER
        Select Case strDirection
            Case Is = "H"                       'HOLD STACK
                ReDim OBD(intSubscriptHBD).strHoldStack(0)
                OBD(intSubscriptHBD).strHoldStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpHoldStack(0)
                OBD(intSubscriptHBD).bmpHoldStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strHoldStack(intCount)
                    OBD(intSubscriptHBD).strHoldStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpHoldStack(intCount)
                    OBD(intSubscriptHBD).bmpHoldStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "N"                       'NORTH STACK
                ReDim OBD(intSubscriptHBD).strNorthStack(0)
                OBD(intSubscriptHBD).strNorthStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpNorthStack(0)
                OBD(intSubscriptHBD).bmpNorthStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strNorthStack(intCount)
                    OBD(intSubscriptHBD).strNorthStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpNorthStack(intCount)
                    OBD(intSubscriptHBD).bmpNorthStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "S"                       'SOUTH STACK
                ReDim OBD(intSubscriptHBD).strSouthStack(0)
                OBD(intSubscriptHBD).strSouthStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpSouthStack(0)
                OBD(intSubscriptHBD).bmpSouthStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strSouthStack(intCount)
                    OBD(intSubscriptHBD).strSouthStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpSouthStack(intCount)
                    OBD(intSubscriptHBD).bmpSouthStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "E"                       'EAST STACK
                ReDim OBD(intSubscriptHBD).strEastStack(0)
                OBD(intSubscriptHBD).strEastStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpEastStack(0)
                OBD(intSubscriptHBD).bmpEastStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strEastStack(intCount)
                    OBD(intSubscriptHBD).strEastStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpEastStack(intCount)
                    OBD(intSubscriptHBD).bmpEastStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "W"                       'WEST STACK
                ReDim OBD(intSubscriptHBD).strWestStack(0)
                OBD(intSubscriptHBD).strWestStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpWestStack(0)
                OBD(intSubscriptHBD).bmpWestStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strWestStack(intCount)
                    OBD(intSubscriptHBD).strWestStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpWestStack(intCount)
                    OBD(intSubscriptHBD).bmpWestStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "NW"                       'NORTH WEST STACK
                ReDim OBD(intSubscriptHBD).strNorthWestStack(0)
                OBD(intSubscriptHBD).strNorthWestStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpNorthWestStack(0)
                OBD(intSubscriptHBD).bmpNorthWestStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strNorthWestStack(intCount)
                    OBD(intSubscriptHBD).strNorthWestStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpNorthWestStack(intCount)
                    OBD(intSubscriptHBD).bmpNorthWestStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "NE"                       'NORTH EAST STACK
                ReDim OBD(intSubscriptHBD).strNorthEastStack(0)
                OBD(intSubscriptHBD).strNorthEastStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpNorthEastStack(0)
                OBD(intSubscriptHBD).bmpNorthEastStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strNorthEastStack(intCount)
                    OBD(intSubscriptHBD).strNorthEastStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpNorthEastStack(intCount)
                    OBD(intSubscriptHBD).bmpNorthEastStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "SW"                       'SOUTH WEST STACK
                ReDim OBD(intSubscriptHBD).strSouthWestStack(0)
                OBD(intSubscriptHBD).strSouthWestStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpSouthWestStack(0)
                OBD(intSubscriptHBD).bmpSouthWestStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strSouthWestStack(intCount)
                    OBD(intSubscriptHBD).strSouthWestStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpSouthWestStack(intCount)
                    OBD(intSubscriptHBD).bmpSouthWestStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
            Case Is = "SE"                       'SOUTH EAST STACK
                ReDim OBD(intSubscriptHBD).strSouthEastStack(0)
                OBD(intSubscriptHBD).strSouthEastStack(0) = MdiChildren(0).Name
                ReDim OBD(intSubscriptHBD).bmpSouthEastStack(0)
                OBD(intSubscriptHBD).bmpSouthEastStack(0) = Bitmap.FromFile(MdiChildren(0).Name)
                Dim intCount As Integer
                For intCount = 1 To UBound(MdiChildren)
                    ReDim Preserve OBD(intSubscriptHBD).strSouthEastStack(intCount)
                    OBD(intSubscriptHBD).strSouthEastStack(intCount) = MdiChildren(intCount).Name
                    ReDim Preserve OBD(intSubscriptHBD).bmpSouthEastStack(intCount)
                    OBD(intSubscriptHBD).bmpSouthEastStack(intCount) = Bitmap.FromFile(MdiChildren(intCount).Name)
                Next
        End Select
    End Sub

    Private Sub CancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelToolStripMenuItem.Click
        ' Closes without calling KillFrames or InitializeAnimation, so OBD's stacks and timer keep
        ' their previous state.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Calls FramesRestore on every tick while the holder has no children, and stops the timer on
    ''' the first tick that finds one. If the stack is empty or cannot be restored, the timer keeps
    ''' firing. If the user adds a frame before a restore succeeds, the next tick stops the timer
    ''' without restoring the stack.
    ''' </summary>
    Private Sub tmrRestore_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRestore.Tick
        If MdiChildren.Count = 0 Then
            FramesRestore()
        Else
            tmrRestore.Stop()
        End If
    End Sub
End Class
