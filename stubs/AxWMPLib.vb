' Stand-in for the Windows Media Player ActiveX control (AxWMPLib). No media is decoded or played
' (a device is not rebuilt): the control keeps its URL, its play state, position and settings,
' as the program's media box and player screen use them.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _url As String = ""

        Public ReadOnly Property Ctlcontrols As New WMPControls(Me)
        Public ReadOnly Property settings As New WMPSettings
        Public ReadOnly Property dvd As New WMPDvd
        Public ReadOnly Property playlistCollection As New WMPPlaylistCollection
        Public Property currentMedia As New WMPMedia
        Public Property stretchToFit As Boolean
        Public Property Ctlenabled As Boolean = True
        Public Property OcxState As AxHost.State

        ' 1 = stopped, 3 = playing, as the player reports it.
        Public Property playState As Integer = 1

        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                currentMedia = New WMPMedia With {.sourceURL = _url}
                Ctlcontrols.currentPosition = 0
                playState = If(_url = "", 1, 3)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class WMPControls
        Private ReadOnly owner As AxWindowsMediaPlayer

        Public Sub New(ByVal player As AxWindowsMediaPlayer)
            owner = player
        End Sub

        Public Property currentPosition As Double

        Public Sub play()
            If owner.URL <> "" Then owner.playState = 3
        End Sub

        Public Sub [stop]()
            owner.playState = 1
            currentPosition = 0
        End Sub
    End Class

    Public Class WMPSettings
        Public Property volume As Integer = 50
        Public Property defaultFrame As Object
    End Class

    Public Class WMPDvd
        Public Sub [resume]()
        End Sub
    End Class

    Public Class WMPMedia
        Public Property sourceURL As String = ""
        Public Property duration As Double
    End Class

    Public Class WMPPlaylistCollection
        Public Function getAll() As Object
            Return New List(Of Object)
        End Function
    End Class

End Namespace
