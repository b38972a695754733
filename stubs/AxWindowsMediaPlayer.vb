' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), a host program and renderer
' that can't be had here: a plain black control that keeps the player's state and hands playback
' to the WMPLib stand-ins beside it.
Imports System.ComponentModel
Imports WMPLib

Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly playerControls As New IWMPControls
        Private ReadOnly playerSettings As New IWMPSettings
        Private urlValue As String = ""
        Private playlistValue As New IWMPPlaylist("", Nothing)

        Public Sub New()
            BackColor = Color.Black
        End Sub

        Public Property OcxState() As AxHost.State
        Public Property stretchToFit() As Boolean

        Public Property URL() As String
            Get
                Return urlValue
            End Get
            Set(ByVal value As String)
                urlValue = value
                playerControls.Open(value)
            End Set
        End Property

        'Setting a drive's playlist opens the first file of that drive.
        Public Property currentPlaylist() As IWMPPlaylist
            Get
                Return playlistValue
            End Get
            Set(ByVal value As IWMPPlaylist)
                playlistValue = value
                playerControls.Open(value.FirstFile())
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols() As IWMPControls
            Get
                Return playerControls
            End Get
        End Property

        Public ReadOnly Property settings() As IWMPSettings
            Get
                Return playerSettings
            End Get
        End Property

        Public ReadOnly Property currentMedia() As IWMPMedia
            Get
                Return playerControls.currentItem
            End Get
        End Property

        Public ReadOnly Property status() As String
            Get
                Return playerControls.status
            End Get
        End Property

        Public ReadOnly Property cdromCollection() As IWMPCdromCollection
            Get
                Return New IWMPCdromCollection()
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
