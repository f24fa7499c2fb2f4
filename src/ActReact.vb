' Finds what lies around a moving body in the flat world grid and applies the body's collision
' rule to each neighbour. ArrScanner walks a rectangle of cells row by row and sends each other
' object's positive cell value to Reactor, which chooses an action by the body's collision type.
' The actions look the neighbour up in OBD by name and kill, freeze or unfreeze it. Freezing keeps
' the speed in intSpeedStorage so an unfreeze can restore it.
Option Explicit On
Option Strict On


Public Class ActReact
    ''' <summary>
    ''' Grid indices of the current row's first and last scanned cell; ArrScanner moves both down
    ''' one row per pass.
    ''' </summary>
    Private intStartPos As Integer
    Private intEndPos As Integer
    Private intName As Integer
    Public Sub ArrScanner(ByVal HeroBody As ObjectBody, ByVal intSpeed As Integer, ByVal szeWrldSize As Size) 'Call For Each Movement Cycle
        ' intStartNum(r) is the index of row r's first cell, so cell (x, y) sits at x +
        ' intStartNum(y). Example: width 100, left 10, right 20, top 5, speed 2 give 10 + 301 - 2
        ' = 309 to 20 + 301 + 2 = 323 for the first row scanned.
        intStartPos = HeroBody.intLeft + intStartNum(HeroBody.intTop - intSpeed)
        intEndPos = HeroBody.intRight + intStartNum(HeroBody.intTop - intSpeed)
        intStartPos -= intSpeed
        intEndPos += intSpeed

        ' Covers height + 2 * speed + 1 rows, starting speed rows above the top. Reactor runs once
        ' per matching cell, so a neighbour covering several cells is acted on several times.
        For UpDown = 0 To HeroBody.intHeight + (intSpeed * 2)
            For ArrSub = intStartPos To intEndPos
                If intWorldArr(ArrSub) <> HeroBody.intName And intWorldArr(ArrSub) > 0 Then
                    intName = intWorldArr(ArrSub)
                    Reactor(HeroBody, intName)
                End If
            Next
            ' Adding the world width moves both ends to the same columns one row lower.
            intStartPos += szeWrldSize.Width
            intEndPos += szeWrldSize.Width
        Next
    End Sub
    Private Sub Reactor(ByVal HeroBody As ObjectBody, ByVal intName As Integer) 'Order Analyzer
        ' Types outside 1 to 8 do nothing; type 2 removes the mover whatever it touched.
        Select Case HeroBody.intCollisionType
            Case 1 'Kill Enemy
                Action_Kill(HeroBody, intName)
            Case 2
                HeroBody.DeactivateMe() 'Suicide
            Case 3 'SuicideKill
                Action_Suicide(HeroBody, intName)
            Case 4 'FreezeEnemy
                Action_FreezeEnemy(HeroBody, intName)
            Case 5 'FreezeMe
                Action_FreezeMe(HeroBody)
            Case 6 'FreezeMeEnemy
                Action_FreezeMeEnemy(HeroBody, intName)
            Case 7 'UnFreeze
                Action_UnFreeze(intName)
            Case 8 'Unfreeze & Spread
                Action_SpreadingUnFreeze(intName)
        End Select
    End Sub
    ''' <summary>
    ''' Returns 1 only for a cell held by another object. Empty cells restore the mover's speed from
    ''' intActReactSpeedStorage, and wall cells slow it to 1. Case intHeroBodyName is tested before
    ''' Is &gt; 0, so the mover's own cells return 0. OBD is indexed by name minus 1.
    ''' </summary>
    Public Function ValueChecker(ByVal intWrldArrSubscript As Integer, ByVal intHeroBodyName As Integer) As Integer
        Select Case intWrldArrSubscript
            Case 0
                OBD(intHeroBodyName - 1).intSpeed = OBD(intHeroBodyName - 1).intActReactSpeedStorage
                Return 0
            Case intHeroBodyName
                Return 0
            Case Is > 0
                Return 1
            Case -1 'Wall
                OBD(intHeroBodyName - 1).intSpeed = 1
                Return 0
            Case -500 To -2 'Border
                Return 0
            ' Values below -500 fall through, and the function returns its default 0.
            Case Else
        End Select
    End Function
    Private Sub Action_Kill(ByVal HeroBody As ObjectBody, ByVal intName As Integer)
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(OBD)
            If OBD(LoopObject).intName = intName Then
                OBD(LoopObject).DeactivateMe()
                Exit Sub
            End If
        Next
    End Sub
    Private Sub Action_Suicide(ByVal HeroBody As ObjectBody, ByVal intName As Integer)
        Action_Kill(HeroBody, intName)
        HeroBody.DeactivateMe()
    End Sub
    Private Sub Action_FreezeEnemy(ByVal HeroBody As ObjectBody, ByVal intName As Integer)
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(OBD)
            ' The speed > 0 test keeps a second hit from overwriting the stored speed with 0.
            If OBD(LoopObject).intName = intName And OBD(LoopObject).intSpeed > 0 Then
                OBD(LoopObject).intSpeedStorage = OBD(LoopObject).intSpeed
                OBD(LoopObject).intSpeed = 0
                OBD(LoopObject).bmpFace = bmpBlue
                Exit Sub
            End If
        Next
    End Sub
    Private Sub Action_FreezeMe(ByVal HeroBody As ObjectBody)
        If HeroBody.intSpeed > 0 Then
            HeroBody.intSpeedStorage = HeroBody.intSpeed
            HeroBody.intSpeed = 0
            HeroBody.bmpFace = bmpBlue
        End If
    End Sub
    Private Sub Action_FreezeMeEnemy(ByVal HeroBody As ObjectBody, ByVal intName As Integer)
        Action_FreezeEnemy(HeroBody, intName)
        Action_FreezeMe(HeroBody)
    End Sub
    Private Sub Action_UnFreeze(ByVal intName As Integer)
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(OBD)
            If OBD(LoopObject).intName = intName And OBD(LoopObject).intSpeed = 0 Then
                OBD(LoopObject).intSpeed = OBD(LoopObject).intSpeedStorage
                OBD(LoopObject).bmpFace = bmpGreen
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works like Action_UnFreeze, but the thawed object also gets collision type 8, so on its own
    ''' scans it unfreezes whatever it touches in turn.
    ''' </summary>
    Private Sub Action_SpreadingUnFreeze(ByVal intName As Integer)
        Dim LoopObject As Integer
        For LoopObject = 0 To UBound(OBD)
            If OBD(LoopObject).intName = intName And OBD(LoopObject).intSpeed = 0 Then
                OBD(LoopObject).intSpeed = OBD(LoopObject).intSpeedStorage
                OBD(LoopObject).intCollisionType = 8 'Unfreeze & Spread
                OBD(LoopObject).bmpFace = bmpGreen
                Exit Sub
            End If
        Next
    End Sub
End Class
