' Paints the live objects and an optional fog layer onto the graphics surface. DrawObjects picks
' one of three drawing passes from the control panel's two check boxes. DrawSortedPerspective
' first asks AdjustServices for tops sorted in ascending order, so objects lower on screen are
' drawn over those above. The perspective passes use intDrawTop and intObjDrawHeight, and the flat
' pass uses intTop and intHeight.
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class EngineGraphics
    Private AdjServ As New AdjustServices
    Public Sub DrawObjects(ByVal e As PaintEventArgs)
        ' Sorting only takes effect together with perspective; sorted without perspective draws
        ' flat.
        If frmControlPanel.chkSorted.Checked = True And frmControlPanel.chkPerspective.Checked = True Then
            DrawSortedPerspective(e)
        ElseIf frmControlPanel.chkSorted.Checked = False And frmControlPanel.chkPerspective.Checked = False Then
            DrawFlat(e)
        ElseIf frmControlPanel.chkSorted.Checked = False And frmControlPanel.chkPerspective.Checked = True Then
            DrawPerspective(e)
        ElseIf frmControlPanel.chkSorted.Checked = True And frmControlPanel.chkPerspective.Checked = False Then
            DrawFlat(e)
        End If
        ' Fog is drawn only when intFireflySubscript is not -1, as black with intFogDensity as its
        ' alpha.
        If intFireflySubscript <> -1 Then
            Try
                ' Color.FromArgb throws when the alpha is outside 0-255, so this paint has no fog
                ' and the Finally clamps the value for the next one.
                Using brFogBrush As New SolidBrush(Color.FromArgb(CInt(intFogDensity), 0, 0, 0))
                    e.Graphics.FillRectangle(brFogBrush, FogRect)
                End Using
            Catch ex As Exception
            Finally
                Select Case intFogDensity
                    Case Is > 255
                        intFogDensity = 255
                    Case Is < 0
                        intFogDensity = 0
                End Select
            End Try
        End If
    End Sub
    Public Sub DrawSortedPerspective(ByVal e As PaintEventArgs)
        Dim LoopObject, LoopObject2 As Integer
        Try
            AdjServ.SetObjDrawPriority()
            ' For each sorted top, every live object with that top is drawn, so draw order follows
            ' the top edge rather than OBD order.
            For LoopObject = 0 To UBound(OBD)
                For LoopObject2 = 0 To UBound(OBD)
                    If OBD(LoopObject2).intTop = intDrawPriority(LoopObject) And OBD(LoopObject2).booIsAlive = True Then e.Graphics.DrawImage(OBD(LoopObject2).bmpFace, OBD(LoopObject2).intLeft, OBD(LoopObject2).intDrawTop, OBD(LoopObject2).intWidth, OBD(LoopObject2).intObjDrawHeight)
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub DrawPerspective(ByVal e As PaintEventArgs)
        Dim LoopObject2 As Integer
        Try
            ' Objects are drawn in OBD order, and an exception stops the rest of this pass.
            For LoopObject2 = 0 To UBound(OBD)
                If OBD(LoopObject2).booIsAlive = True Then e.Graphics.DrawImage(OBD(LoopObject2).bmpFace, OBD(LoopObject2).intLeft, OBD(LoopObject2).intDrawTop, OBD(LoopObject2).intWidth, OBD(LoopObject2).intObjDrawHeight)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Sub DrawFlat(ByVal e As PaintEventArgs)
        Dim LoopObject2 As Integer
        Try
            ' Same as DrawPerspective, but with the object's plain top and height.
            For LoopObject2 = 0 To UBound(OBD)
                If OBD(LoopObject2).booIsAlive = True Then e.Graphics.DrawImage(OBD(LoopObject2).bmpFace, OBD(LoopObject2).intLeft, OBD(LoopObject2).intTop, OBD(LoopObject2).intWidth, OBD(LoopObject2).intHeight)
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
