' Stand-in for Windows Media Player's COM library (WMPLib), which this machine does not have.
' It keeps only the members the engine calls and their state - the file, loop mode, volume and
' whether it plays - so a run can read them; no sound is made and no device is needed.
Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class WindowsMediaPlayer
        Public ReadOnly settings As New IWMPSettings
        Public ReadOnly controls As New IWMPControls
        Private strURL As String = ""

        ''' <summary>
        ''' Setting a file starts it playing, as the real player does.
        ''' </summary>
        Public Property URL() As String
            Get
                Return strURL
            End Get
            Set(ByVal value As String)
                strURL = value
                controls.play()
            End Set
        End Property

        Public ReadOnly Property playState() As WMPPlayState
            Get
                Return controls.playState
            End Get
        End Property
    End Class

    Public Class WindowsMediaPlayerClass
        Inherits WindowsMediaPlayer
    End Class

    Public Class IWMPSettings
        Private intVolume As Integer = 50
        Private booLoop As Boolean

        ''' <summary>
        ''' The player keeps its volume within 0 to 100.
        ''' </summary>
        Public Property volume() As Integer
            Get
                Return intVolume
            End Get
            Set(ByVal value As Integer)
                intVolume = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        Public Sub setMode(ByVal strMode As String, ByVal booState As Boolean)
            If strMode.ToLower = "loop" Then booLoop = booState
        End Sub

        Public Function getMode(ByVal strMode As String) As Boolean
            If strMode.ToLower = "loop" Then Return booLoop
            Return False
        End Function
    End Class

    Public Class IWMPControls
        Friend playState As WMPPlayState = WMPPlayState.wmppsUndefined

        Public Sub play()
            playState = WMPPlayState.wmppsPlaying
        End Sub

        Public Sub pause()
            If playState = WMPPlayState.wmppsPlaying Then playState = WMPPlayState.wmppsPaused
        End Sub

        Public Sub [stop]()
            playState = WMPPlayState.wmppsStopped
        End Sub
    End Class
End Namespace
