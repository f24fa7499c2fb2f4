Public Class EnginePhysics
#Region "Variables"

    '=====================================================================================================
    '// Object to make instance of reaction class
    Private Act_React As New ActReact
    '// Variables to check and clean/fill targeted area at up/down/left/right side for a defined AOE(height/width/tickness)
    Private intChkStart, intChkEnd, intCleanStart, intCleanEnd As Integer
    '// Variables to run loops for cleaning/filling targeted AOE
    Private intStartPosCF, intEndPosCF As Integer
#End Region

#Region "PublicSubs"

    '=====================================================================================================
    '// This sub is to fill/clean the world.arr with the intName property of each ObjectBody class instance
    Public Sub CleanOrFill(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intID As Integer)
        ' Cells are stored row by row, one row every szeWrldSize.Width entries, and each row runs
        ' from intLeft to intRight inclusive. Cells holding a negative value are never
        ' overwritten, so they survive both filling and clearing.
        intStartPosCF = HeroBody.intLeft + intStartNum(HeroBody.intTop)
        intEndPosCF = HeroBody.intRight + intStartNum(HeroBody.intTop)
        ' The bounds are inclusive, so a body gets intHeight + 1 rows. With width 200, start 410,
        ' end 415 and height 2, it writes 410-415, 610-615 and 810-815.
        For intCycleCF As Integer = 0 To HeroBody.intHeight
            For i As Integer = intStartPosCF To intEndPosCF
                If intWorldArr(i) >= 0 Then intWorldArr(i) = intID '//Write ID
            Next
            intStartPosCF += szeWrldSize.Width '// Skip next row in array to first pixel of object
            intEndPosCF += szeWrldSize.Width
        Next
    End Sub
    '=====================================================================================================
    '// This sub is to fill/clean the world.arr with the intName property of each ObjectBody class instance
    Public Sub CleanOrFill(ByVal intID As Integer, ByVal szeWrldSize As Size, ByVal intStartPosCF As Integer, ByVal intEndPosCF As Integer, ByVal intCycle As Integer)
        ' This covers intCycle + 1 rows of the inclusive span intStartPosCF..intEndPosCF. Writing
        ' intID 0 clears the band, but negative cells are kept.
        For intCycleCF As Integer = 0 To intCycle
            For i As Integer = intStartPosCF To intEndPosCF
                If intWorldArr(i) >= 0 Then intWorldArr(i) = intID '//Write ID
            Next
            intStartPosCF += szeWrldSize.Width '// Skip next row in array to first pixel of object
            intEndPosCF += szeWrldSize.Width
        Next
    End Sub
    '=====================================================================================================
    '// This to check the worldarr pixels to check for certain object ID  
    Public Function CleanChecker(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intStartPosCC As Integer, ByVal intEndPosCC As Integer, ByVal intCycle As Integer)
        ' This counts the cells where ValueChecker returns nonzero for this body's intName.
        ' Callers treat the path as blocked when the count reaches intTolerance. Because the count
        ' is never negative, a tolerance of 0 or less blocks every move.
        Dim intCountCC As Integer = 0
        For intCycleCC As Integer = 0 To intCycle
            For i As Integer = intStartPosCC To intEndPosCC
                If Act_React.ValueChecker(intWorldArr(i), HeroBody.intName) <> 0 Then intCountCC += 1
            Next
            intStartPosCC += szeWrldSize.Width '// Skip next row in array to first pixel of object
            intEndPosCC += szeWrldSize.Width
        Next
        Return intCountCC
    End Function
#End Region

#Region "PrivateSubs"

    '=====================================================================================================
    Private Sub ObjActReactReceptors(ByVal HeroBody As ObjectBody, ByVal intSpeed As Integer, ByVal szeWrldSize As Size)
        '// This Sub checks if the body def is an 
        '// embadded object and the only enter within its own zone
        If HeroBody.intCollisionType > 0 Then Act_React.ArrScanner(HeroBody, intSpeed, szeWrldSize)
    End Sub
    '=====================================================================================================
    '// This sub is to check world.arr if the Path is free and if not to stop field=ObjectBody.
    '// If the Path is open the sub moves the ObjectBody one position in its field.direction
    Private Sub mUP(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intObjSpeed As Integer, ByVal intTolerance As Integer)
        ' The check band starts intObjSpeed rows above the top and spans intObjSpeed + 1 rows. The
        ' band cleared afterwards starts the same distance above the bottom, so the grid footprint
        ' shifts with the body.
        intChkStart = HeroBody.intLeft + intStartNum(HeroBody.intTop - intObjSpeed) '// Top left corner of the ObjectBody
        intChkEnd = intChkStart + HeroBody.intWidth  ' width of the curret object
        intCleanStart = HeroBody.intLeft + intStartNum(HeroBody.intBottom - intObjSpeed) '//Bottom left corner of the ObjectBody
        intCleanEnd = intCleanStart + HeroBody.intWidth
        If CleanChecker(HeroBody, szeWrldSize, intChkStart, intChkEnd, intObjSpeed) >= intTolerance Then
            ' Reactions run whether the move is blocked or not, and always before the body moves.
            ' They only run for bodies with intCollisionType > 0.
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
        Else
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
            ' Move first, then stamp the new leading band with the body's name, then zero the
            ' trailing band.
            HeroBody.LocChange = New Point(HeroBody.intLeft, HeroBody.intTop - intObjSpeed)
            CleanOrFill(HeroBody.intName, szeWrldSize, intChkStart, intChkEnd, intObjSpeed)
            CleanOrFill(0, szeWrldSize, intCleanStart, intCleanEnd, intObjSpeed)
        End If
    End Sub

    '=====================================================================================================
    Private Sub mLEFT(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intObjSpeed As Integer, ByVal intTolerance As Integer)
        ' The check band is the intObjSpeed + 1 columns ending at intLeft and runs over intHeight
        ' + 1 rows. With left 50, right 60 and speed 2, it checks columns 48-50, clears 58-60, and
        ' the new left is 48.
        intChkStart = HeroBody.intLeft - intObjSpeed
        intChkStart += intStartNum(HeroBody.intTop) '// Top left corner of the ObjectBody
        intChkEnd = intChkStart + intObjSpeed  ' one position in from our op left pixel
        intCleanStart = HeroBody.intRight - intObjSpeed
        intCleanStart += intStartNum(HeroBody.intTop) ' Top right corner of the ObjectBody
        intCleanEnd = intCleanStart + intObjSpeed 'one position in from our top right pixel
        If CleanChecker(HeroBody, szeWrldSize, intChkStart, intChkEnd, HeroBody.intHeight) >= intTolerance Then
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
        Else
            '// If ent exist. in CleanChecker then do nothing; if Not then move
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
            HeroBody.LocChange = New Point(HeroBody.intLeft - intObjSpeed, HeroBody.intTop) ' Move the ObjectBody one position in original field.direction
            CleanOrFill(HeroBody.intName, szeWrldSize, intChkStart, intChkEnd, HeroBody.intHeight)
            CleanOrFill(0, szeWrldSize, intCleanStart, intCleanEnd, HeroBody.intHeight)
        End If
    End Sub

    '=====================================================================================================
    Private Sub mDOWN(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intObjSpeed As Integer, ByVal intTolerance As Integer)
        ' The check band starts at the bottom row and spans intObjSpeed + 1 rows. The band cleared
        ' on a move starts at the top row.
        intChkStart = HeroBody.intLeft + intStartNum(HeroBody.intBottom) '//Bottom left corner of the ObjectBody
        intChkEnd = intChkStart + HeroBody.intWidth  ' width of the curret object
        intCleanStart = HeroBody.intLeft + intStartNum(HeroBody.intTop) '//Top left corner of the ObjectBody
        intCleanEnd = intCleanStart + HeroBody.intWidth
        If CleanChecker(HeroBody, szeWrldSize, intChkStart, intChkEnd, intObjSpeed) >= intTolerance Then
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
        Else
            '// If ent exist. in CleanChecker then do nothing; If not then move
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
            HeroBody.LocChange = New Point(HeroBody.intLeft, HeroBody.intTop + intObjSpeed) ' Move the ObjectBody one position in original field.direction
            CleanOrFill(HeroBody.intName, szeWrldSize, intChkStart, intChkEnd, intObjSpeed)
            CleanOrFill(0, szeWrldSize, intCleanStart, intCleanEnd, intObjSpeed)
        End If
    End Sub

    '=====================================================================================================
    Private Sub mRIGHT(ByVal HeroBody As ObjectBody, ByVal szeWrldSize As Size, ByVal intObjSpeed As Integer, ByVal intTolerance As Integer)
        ' The check band covers columns intRight..intRight + intObjSpeed. The band cleared on a
        ' move covers intLeft..intLeft + intObjSpeed.
        intChkStart = HeroBody.intRight
        intChkStart += intStartNum(HeroBody.intTop) '// Top right corner of the ObjectBody
        intChkEnd = intChkStart + intObjSpeed  ' one position over from frmOject.top right hand corner
        intCleanStart = HeroBody.intLeft + intStartNum(HeroBody.intTop) '// Top left corner of the ObjectBody
        intCleanEnd = intCleanStart + intObjSpeed ' one position over from frmOject.top left hand corner
        If CleanChecker(HeroBody, szeWrldSize, intChkStart, intChkEnd, HeroBody.intHeight) >= intTolerance Then
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
        Else
            '// If ent exist. in CleanChecker then do nothing; if not then move
            ObjActReactReceptors(HeroBody, intObjSpeed, szeWrldSize)
            HeroBody.LocChange = New Point(HeroBody.intLeft + intObjSpeed, HeroBody.intTop) '// Move the ObjectBody one position in original field.direction
            CleanOrFill(HeroBody.intName, szeWrldSize, intChkStart, intChkEnd, HeroBody.intHeight)
            CleanOrFill(0, szeWrldSize, intCleanStart, intCleanEnd, HeroBody.intHeight)
        End If
    End Sub
#End Region

#Region "Public Class Methods"

    '=====================================================================================================
    Public Sub ObjectMove(ByVal intObjSpeed As Integer, ByVal HeroBody As ObjectBody, ByVal panHolder As Panel, ByVal intTolerance As Integer)
        ' Single-digit codes are straight moves. Two-digit codes combine a vertical step (1 up, 3
        ' down) with a horizontal one (2 left, 4 right), and the vertical step always goes first.
        ' A result of 0 matches no case, so the body stays put and keeps its previous
        ' intDirection.
        Select Case SetDirection(HeroBody)
            Case 1
                HeroBody.intDirection = 1
                mUP(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 2
                HeroBody.intDirection = 2
                mLEFT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 3
                HeroBody.intDirection = 3
                mDOWN(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 4
                HeroBody.intDirection = 4
                mRIGHT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 12
                HeroBody.intDirection = 12
                mUP(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
                mLEFT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 14
                HeroBody.intDirection = 14
                mUP(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
                mRIGHT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 23
                HeroBody.intDirection = 23
                mDOWN(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
                mLEFT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
            Case 34
                HeroBody.intDirection = 34
                mDOWN(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
                mRIGHT(HeroBody, panHolder.Size, intObjSpeed, intTolerance)
        End Select
    End Sub
    '=====================================================================================================
    '// Function to find the direction of the pointer relative to the ObjectBody
    Private Function SetDirection(ByVal HeroBody As ObjectBody) As Integer
        ' Straight directions are tested before diagonals, so a pointer inside the body's column
        ' or row span moves it straight. All comparisons are strict and use the pointer's top-left
        ' corner.
        If frmGraphicsDevice.panPointer.Left > HeroBody.intLeft And frmGraphicsDevice.panPointer.Left < HeroBody.intRight And frmGraphicsDevice.panPointer.Top < HeroBody.intTop Then
            Return 1
        ElseIf frmGraphicsDevice.panPointer.Left > HeroBody.intLeft And frmGraphicsDevice.panPointer.Left < HeroBody.intRight And frmGraphicsDevice.panPointer.Top > HeroBody.intBottom Then
            Return 3
        ElseIf frmGraphicsDevice.panPointer.Left < HeroBody.intLeft And frmGraphicsDevice.panPointer.Top > HeroBody.intTop And frmGraphicsDevice.panPointer.Top < HeroBody.intBottom Then
            Return 2
        ElseIf frmGraphicsDevice.panPointer.Left > HeroBody.intRight And frmGraphicsDevice.panPointer.Top > HeroBody.intTop And frmGraphicsDevice.panPointer.Top < HeroBody.intBottom Then
            Return 4
        ElseIf frmGraphicsDevice.panPointer.Left < HeroBody.intLeft And frmGraphicsDevice.panPointer.Top < HeroBody.intTop Then
            HeroBody.intDirection = 12
            Return 12
        ElseIf frmGraphicsDevice.panPointer.Left > HeroBody.intRight And frmGraphicsDevice.panPointer.Top < HeroBody.intTop Then
            Return 14
        ElseIf frmGraphicsDevice.panPointer.Left < HeroBody.intLeft And frmGraphicsDevice.panPointer.Top > HeroBody.intTop Then
            Return 23
        ElseIf frmGraphicsDevice.panPointer.Left > HeroBody.intRight And frmGraphicsDevice.panPointer.Top > HeroBody.intBottom Then
            ' When no branch matches, for example with the pointer inside the body or exactly on
            ' an edge coordinate, the function returns 0.
            Return 34
        End If
    End Function
#End Region

End Class
