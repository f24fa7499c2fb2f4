Public Class frmPathDisplay

    '************************************************************************************
    'ghost feature is used by the windows API, starting the window style with -20
    Public Enum GWL
        ExStyle = -20
    End Enum
    'the dwNewLong takes its window style from the WS_EX enumeration
    'this is bit mapped, very important that you copy this properly or you will have 
    'problems when applying this later
    Public Enum WS_EX

        Transparent = &H20
        Layered = &H80000

    End Enum
    'this is the settup for the dllImport, and very important
    <Runtime.InteropServices.DllImport("user32.dll")> _
     Public Overloads Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL, _
           ByVal dwNewLong As WS_EX) As Integer
    End Function
    'the "SetWindowLong" tells the window to adapt the windows to this new feature
    '************************************************************************************

    Dim intStartPosF, intEndPosF As Integer
    Dim ptrUpPoint As Point
    Dim szeRectSize As Size
    Dim recRectangle As Rectangle
    Dim intInitStyle As Integer

    Private Sub frmPathDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0.5
        ' Fuchsia matches the form's back colour, so any fuchsia pixel is fully see-through and
        ' shows the editor underneath.
        Me.TransparencyKey = Me.BackColor
        GhostMe()

        imgPathCarrier.Size = frmGraphicsDevice.imgBackground.Size
        imgPathCarrier.Location = frmGraphicsDevice.panBackground.Location


        ' Each path point is the top-left corner of a 25 by 25 square.
        recMyRect.Width = 25
        recMyRect.Height = 25

        brWhiteBrush = Brushes.White
        brPinkBrush = Brushes.Fuchsia
    End Sub
    Public Sub GhostMe()
        ' Layered plus Transparent lets mouse clicks fall through to the editor below. The new
        ' value replaces the whole extended style, so any other bits wanted must be in
        ' intInitStyle.
        SetWindowLong(Me.Handle, GWL.ExStyle, intInitStyle Or WS_EX.Transparent Or WS_EX.Layered)
    End Sub
    Private Sub imgPathCarrier_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles imgPathCarrier.Paint
        '****************************************************************************************
        On_Paint(e)
        If frmGraphicsDevice.booMouseDown And frmControlPanel.rbtRect.Checked Then
            DrawRectangular(frmGraphicsDevice.ptrMouseDown, frmGraphicsDevice.panBackground, e)
        End If

        '****************************************************************************************
    End Sub

    'Rectangular drawing
    Private Sub DrawRectangular(ByVal ptrRectLoc As Point, ByVal panBCKGR As Panel, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Both corners take off the same panel offset plus 13, so the rectangle's size is
        ' unchanged and only its position moves into picture coordinates.
        ptrRectLoc.X = ptrRectLoc.X - (panBCKGR.Left + 13)
        ptrRectLoc.Y = ptrRectLoc.Y - (panBCKGR.Top + 13)

        ' The far corner is the live cursor position, so the preview moves only when a repaint
        ' happens.
        ptrUpPoint.X = Control.MousePosition.X - (panBCKGR.Left + 13)
        ptrUpPoint.Y = Control.MousePosition.Y - (panBCKGR.Top + 13)

        szeRectSize.Width = ptrUpPoint.X - ptrRectLoc.X
        szeRectSize.Height = ptrUpPoint.Y - ptrRectLoc.Y

        recRectangle.Size = szeRectSize
        recRectangle.Location = ptrRectLoc

        e.Graphics.FillRectangle(brWhiteBrush, recRectangle)
    End Sub

    Private Sub On_Paint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim i As Integer

        'prevent the paint event from activating before the Array has been defined
        If ptrDrawPath Is Nothing Then Exit Sub

        Try
            ' booFillErase is read at the same index as ptrDrawPath and needs at least as many
            ' entries. A shorter array ends the loop in the Catch, and the remaining squares are
            ' not drawn.
            For i = 0 To UBound(ptrDrawPath)
                recMyRect.Location = ptrDrawPath(i)
                If booFillErase(i) = False Then
                    e.Graphics.FillRectangle(brWhiteBrush, recMyRect)
                ElseIf booFillErase(i) = True Then
                    ' Painting fuchsia turns the square transparent, so a True entry erases rather
                    ' than draws.
                    e.Graphics.FillRectangle(brPinkBrush, recMyRect)
                End If

            Next i
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This repeats the Load setup so the overlay keeps matching the background picture after a
    ''' size change.
    ''' </summary>
    Private Sub frmPathDisplay_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            Me.Opacity = 0.5
            Me.TransparencyKey = Me.BackColor
            GhostMe()

            imgPathCarrier.Size = frmGraphicsDevice.imgBackground.Size
            imgPathCarrier.Location = frmGraphicsDevice.panBackground.Location


            recMyRect.Width = 25
            recMyRect.Height = 25

            brWhiteBrush = Brushes.White
            brPinkBrush = Brushes.Fuchsia
        Catch ex As Exception

        End Try
    End Sub

End Class
