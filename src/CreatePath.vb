' Records freehand mouse strokes into BrushModule, paints them and resets the world grid.
' DrawFreehand appends a point and its brush flag on each left-button move. On_Paint draws a
' rectangle at every stored point. Clean_All zeros the grid, passes live objects to EngPhys again
' and erases the stroke.
Option Explicit On
Option Strict On

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class CreatePath
    Private EngPhys As New EnginePhysics
    Private ptrLocation As Point
    Public Sub DrawFreehand(ByVal e As System.Windows.Forms.MouseEventArgs, ByVal panBCKGR As Panel)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Converts the cursor to background coordinates, shifted a further 13 pixels up and
            ' left.
            ptrLocation.X = Windows.Forms.Control.MousePosition.X - (panBCKGR.Left + 13)
            ptrLocation.Y = Windows.Forms.Control.MousePosition.Y - (panBCKGR.Top + 13)

            Try
                ' While the arrays are Nothing, UBound throws and the Catch starts them with one
                ' element. booFillErase is sized from the already grown path, so it stays one slot
                ' longer.
                ReDim Preserve BrushModule.ptrDrawPath(UBound(BrushModule.ptrDrawPath) + 1)
                ReDim Preserve BrushModule.booFillErase(UBound(BrushModule.ptrDrawPath) + 1)
                BrushModule.ptrDrawPath(UBound(BrushModule.ptrDrawPath)) = ptrLocation
            Catch ex As Exception
                ReDim BrushModule.ptrDrawPath(0)
                ReDim BrushModule.booFillErase(0)
                BrushModule.ptrDrawPath(0) = ptrLocation
            Finally
                ' Each point keeps the brush type that was current when it was added.
                Select Case BrushModule.booBrushType
                    Case False
                        BrushModule.booFillErase(UBound(BrushModule.ptrDrawPath)) = False
                    Case True
                        BrushModule.booFillErase(UBound(BrushModule.ptrDrawPath)) = True
                End Select
            End Try
        End If
    End Sub
    Public Sub On_Paint(ByVal e As PaintEventArgs)
        Dim intCurrentLocation As Integer
        e.Graphics.SmoothingMode = SmoothingMode.HighSpeed
        If BrushModule.ptrDrawPath Is Nothing Then Exit Sub
        ' Any failure ends drawing for this paint, and the points after it are skipped.
        Try
            For intCurrentLocation = 0 To UBound(BrushModule.ptrDrawPath)
                BrushModule.recMyRect.Location = BrushModule.ptrDrawPath(intCurrentLocation)
                Select Case BrushModule.booFillErase(intCurrentLocation)
                    Case False
                        e.Graphics.FillRectangle(BrushModule.brWhiteBrush, BrushModule.recMyRect)
                    Case True
                        e.Graphics.FillRectangle(BrushModule.brPinkBrush, BrushModule.recMyRect)
                End Select
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub Clean_All()
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(intWorldArr)
            intWorldArr(LoopObject) = 0
        Next
        Try
            ' After zeroing, each live object is passed to EngPhys.CleanOrFill with its own name;
            ' an exception stops the pass silently.
            For LoopObject = 0 To UBound(OBD)
                If OBD(LoopObject).booIsAlive = True Then
                    EngPhys.CleanOrFill(OBD(LoopObject), frmGraphicsDevice.panBackground.Size, OBD(LoopObject).intName)
                End If
            Next
        Catch ex As Exception
        End Try
        ' Back to Nothing, so no square is painted until the next stroke starts both arrays.
        Erase BrushModule.ptrDrawPath
        Erase BrushModule.booFillErase
    End Sub
End Class
