' Holds the freehand path shared by CreatePath: points, a parallel brush flag per point, and the
' rectangle and brushes that paint them.
Option Explicit On
Option Strict On

Imports System.Drawing

<Serializable()>
Module BrushModule
    Public ptrDrawPath() As Point
    Public booFillErase() As Boolean
    Public intFillErase As Integer
    Public recMyRect As Rectangle
    Public brWhiteBrush As Brush
    Public brPinkBrush As Brush
    Public booBrushType As Boolean = False
End Module
