' Writes intFillErase into the flat world array under the mouse, as a fixed brush block in Fill or
' a dragged rectangle in RectFill, then repaints the path display; rows start at intStartNum
' offsets and step by panel width.
Imports System.Drawing.Drawing2D

<Serializable()>
Module WorldArrModule
    Public intWorldArr() As Integer
    Public SavedMousePath As New GraphicsPath
End Module
Public Class WorldBrush
    ''' <summary>
    ''' Inclusive indices of the row span being written, reused by both methods.
    ''' </summary>
    Dim intStartPosF, intEndPosF As Integer
    Dim ptrBrushLocation As Point
    Sub Fill(ByVal panBCKGR As Panel, ByVal booIntMouseDown As Boolean)
        If booIntMouseDown = True Then
            ptrBrushLocation.X = Control.MousePosition.X - (panBCKGR.Left + 13)
            ptrBrushLocation.Y = Control.MousePosition.Y - (panBCKGR.Top + 13)
            intStartPosF = ptrBrushLocation.X + intStartNum(ptrBrushLocation.Y)
            ' Each row is 20 cells, so X=5 with a row start of 1000 fills 1005 through 1024.
            intEndPosF = ptrBrushLocation.X + 19 + intStartNum(ptrBrushLocation.Y)
            For intBrushExpand As Integer = 0 To 20
                For intRowFill As Integer = intStartPosF To intEndPosF Step 1
                    intWorldArr(intRowFill) = intFillErase
                Next
                ' Adding the panel width moves both ends one row down.
                intStartPosF = intStartPosF + panBCKGR.Width
                intEndPosF = intEndPosF + panBCKGR.Width
            Next
        End If
        ' The repaint runs even when the mouse is not down.
        frmPathDisplay.imgPathCarrier.Invalidate()
    End Sub
    Sub RectFill(ByVal ptrRectLoc As Point, ByVal panBCKGR As Panel)

        Dim ptrMouseLoc As Point
        Dim szeRectSize As Size
        ptrRectLoc.X = ptrRectLoc.X - (panBCKGR.Left + 13)
        ptrRectLoc.Y = ptrRectLoc.Y - (panBCKGR.Top + 13)
        ptrMouseLoc.X = Control.MousePosition.X - (panBCKGR.Left + 13)
        ptrMouseLoc.Y = Control.MousePosition.Y - (panBCKGR.Top + 13)
        ' A mouse left of or above the corner gives a negative size, so the loops write nothing.
        szeRectSize.Width = ptrMouseLoc.X - ptrRectLoc.X
        szeRectSize.Height = ptrMouseLoc.Y - ptrRectLoc.Y

        intStartPosF = ptrRectLoc.X + intStartNum(ptrRectLoc.Y)
        intEndPosF = ptrRectLoc.X + szeRectSize.Width + intStartNum(ptrRectLoc.Y)
        For intBrushExpand As Integer = 0 To szeRectSize.Height
            For intRowFill As Integer = intStartPosF To intEndPosF Step 1
                intWorldArr(intRowFill) = intFillErase
            Next
            intStartPosF = intStartPosF + panBCKGR.Width
            intEndPosF = intEndPosF + panBCKGR.Width
        Next
        frmPathDisplay.imgPathCarrier.Invalidate()

    End Sub
End Class
