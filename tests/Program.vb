Imports System.Reflection

''' <summary>
''' Drives the program's own forms as its user does: the forms' default instances, their
''' handlers raised through the controls' own On... methods, and the message queue pumped.
''' </summary>
Module Program
    ReadOnly Property Forms() As Rust_Engine.My.MyProject.MyForms
        Get
            Return Rust_Engine.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' frmMain as the program opens it, then Next and Start.
    ''' </summary>
    Sub StartWorld()
        Forms.frmMain.Show()
        Forms.frmMain.tbbGo.PerformClick()
        Forms.frmMain.tbbGo.PerformClick()
        Pump()
    End Sub

    Sub Raise(ByVal target As Object, ByVal strMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(strMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    Sub Click(ByVal ctl As Control)
        Raise(ctl, "OnClick", EventArgs.Empty)
    End Sub

    Sub Tick(ByVal tmr As Timer, Optional ByVal intTimes As Integer = 1)
        For i As Integer = 1 To intTimes
            Raise(tmr, "OnTick", EventArgs.Empty)
        Next
    End Sub

    Sub Key(ByVal keyData As Keys, Optional ByVal booUp As Boolean = False)
        Raise(Forms.frmGraphicsDevice, If(booUp, "OnKeyUp", "OnKeyDown"), New KeyEventArgs(keyData))
    End Sub

    ''' <summary>
    ''' Puts the pointer on a world cell and lets the world window see it move there.
    ''' </summary>
    Sub PointAt(ByVal intX As Integer, ByVal intY As Integer)
        Cursor.Position = New Point(intX, intY) + New Size(Forms.frmGraphicsDevice.panBackground.Location)
        Raise(Forms.frmGraphicsDevice.imgBackground, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
    End Sub

    Sub MouseClick(ByVal button As MouseButtons, Optional ByVal intClicks As Integer = 1)
        Raise(Forms.frmGraphicsDevice.imgBackground, If(intClicks = 2, "OnMouseDoubleClick", "OnMouseClick"), New MouseEventArgs(button, intClicks, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Puts the starting point at a world position and presses E there.
    ''' </summary>
    Function Spawn(ByVal intX As Integer, ByVal intY As Integer) As ObjectBody
        Forms.frmGraphicsDevice.panStartingPoint.Location = New Point(intX, intY)
        Key(Keys.E)
        Key(Keys.E, True)
        Return OBD.Last(Function(body) body.booIsAlive AndAlso body.ptrLocXY = New Point(intX, intY))
    End Function

    Sub Hold(ByVal lblKey As Label, ByVal tmr As Timer, ByVal intTicks As Integer)
        Raise(lblKey, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Tick(tmr, intTicks)
        Raise(lblKey, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' A right click on the body's grid footprint, as a user opens its settings.
    ''' </summary>
    Function OpenSettings(ByVal body As ObjectBody) As Rust_Engine.frmPrivateSettings
        PointAt(body.intLeft + 2, body.intBottom - 2)
        MouseClick(MouseButtons.Right)
        Return Forms.frmPrivateSettings
    End Function

    ''' <summary>
    ''' Ticks Firefly in the body's settings and applies it.
    ''' </summary>
    Sub MakeFirefly(ByVal body As ObjectBody)
        Dim dlg = OpenSettings(body)
        dlg.chkFirefly.Checked = True
        dlg.btnApply.PerformClick()
        dlg.Close()
    End Sub

    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 30
            If condition() Then Return True
            Pump()
        Next
        Return condition()
    End Function

    Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub
End Module

''' <summary>
''' Each test closes the program as the control panel's X does, so no form is left for the
''' finalizer to dispose after the runner ends.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.frmControlPanel.Dispose()
    End Sub
End Class
