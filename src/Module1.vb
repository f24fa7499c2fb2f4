<Serializable()>
Module Module1
    ''' <summary>
    ''' First index of row Y in intWorldArr. A cell's index is X plus this, so every row the brush
    ''' reaches needs an entry.
    ''' </summary>
    Public intStartNum() As Integer
    Public OBD() As ObjectBody ' Initializes the array used for the individual objects that exist
    Public intCurrentKill As Integer
    Public intBodyCount As Integer 'Integer used to define which object is currently being defined
    Public intGlobalInterval As Integer ' Global variable
    Public bmpDefaultFrame, bmpRed, bmpBlue, bmpGreen, bmpWorldBrush, bmpWorldBrush2, bmpWB As Bitmap ' Used for defining the different colors of the objects
    Public bmpNS(), bmpSS(), bmpES(), bmpWS(), bmpNWS(), bmpNES(), bmpSWS(), bmpSES(), bmpHS(), bmpMPTARR() As Bitmap  ' Used for the movement of the different objects in different directions
    Public booSelectBySize As Boolean
    Public intDrawPriority() As Integer ' Allows the items that are first selected to automatically draw over the objects that were selected first
    Public szeGlobalWorldSize As Size ' Globally defines the size of the semi collision detection world
    Public intObjGlobalSpeed, intObjGlobalTolerance As Integer
    Public szeObjGlobalSize As Size

    Public intWorldSpeed As Integer ' Defines the global planet speed
    Public booWdown As Boolean
    Public booShiftDown As Boolean
    Public booControlDown As Boolean
    ''' <summary>
    ''' Declared without a type, so it holds Object.
    ''' </summary>
    Public intFogDensity
    Public FogRect As Rectangle

    Public intFireflySubscript As Integer
    Public intSortedArr() As Integer
End Module
