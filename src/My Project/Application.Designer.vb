Namespace My
    ''' <summary>
    ''' The program starts at frmMain and ends when it closes; frmGraphicsDevice's Dispose disposes it.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' Mono's TextRenderer leaves a bordered label blank, so text is drawn with GDI+.
        ''' </summary>
        Protected Shared Shadows Function UseCompatibleTextRendering() As Boolean
            Return True
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Rust_Engine.frmMain
        End Sub
    End Class
End Namespace
