' Stand-in for the WMPLib types of the Windows Media Player control, a host program and renderer
' that can't be had here. Each class keeps the name of the player's interface and holds only the
' members the program calls. Nothing is decoded or drawn: a file's length and picture size come
' from its AVI main header, and a clock stands for the playback.
Imports System.IO
Imports System.Text

Namespace WMPLib

    'A file the player has opened.
    Public Class IWMPMedia
        Private ReadOnly lengthValue As Double
        Private ReadOnly widthValue, heightValue As Integer

        'Reads the 'avih' chunk of a RIFF AVI file: microseconds per frame at its start, total
        'frames 16 bytes on, width and height 32 and 36 bytes on. Any other file has length 0.
        Friend Sub New(ByVal path As String)
            If Not File.Exists(path) Then Return
            Dim head(4095) As Byte
            Using stream As FileStream = File.OpenRead(path)
                ReDim Preserve head(stream.Read(head, 0, head.Length) - 1)
            End Using
            Dim text As String = Encoding.ASCII.GetString(head)
            Dim at As Integer = text.IndexOf("avih") + 8
            If Not text.StartsWith("RIFF") OrElse text.IndexOf("AVI ") <> 8 OrElse at < 8 OrElse at + 40 > head.Length Then Return
            lengthValue = BitConverter.ToUInt32(head, at) * CDbl(BitConverter.ToUInt32(head, at + 16)) / 1000000
            widthValue = BitConverter.ToInt32(head, at + 32)
            heightValue = BitConverter.ToInt32(head, at + 36)
        End Sub

        Public ReadOnly Property duration() As Double
            Get
                Return lengthValue
            End Get
        End Property

        Public ReadOnly Property durationString() As String
            Get
                Return TimeString(lengthValue)
            End Get
        End Property

        Public ReadOnly Property imageSourceWidth() As Integer
            Get
                Return widthValue
            End Get
        End Property

        Public ReadOnly Property imageSourceHeight() As Integer
            Get
                Return heightValue
            End Get
        End Property

        'Whole seconds as "mm:ss", or "hh:mm:ss" from one hour on.
        Friend Shared Function TimeString(ByVal seconds As Double) As String
            Dim time As TimeSpan = TimeSpan.FromSeconds(Math.Floor(seconds))
            Return time.ToString(If(time.TotalHours >= 1, "hh\:mm\:ss", "mm\:ss"))
        End Function
    End Class

    'Play, pause, stop and scan: a clock that runs from the current position at the rate of the
    'last command and stops at 0 and at the media's length.
    Public Class IWMPControls
        Private media As New IWMPMedia(Nothing)
        Private startPosition As Double
        Private rate As Integer
        Private ReadOnly clock As New Diagnostics.Stopwatch
        Friend status As String = "Stopped"

        Friend Sub Open(ByVal path As String)
            media = New IWMPMedia(path)
            [stop]()
        End Sub

        Private Sub Run(ByVal newRate As Integer, ByVal position As Double, ByVal newStatus As String)
            startPosition = position
            rate = newRate
            status = newStatus
            clock.Reset()
            clock.Start()
        End Sub

        Public ReadOnly Property currentItem() As IWMPMedia
            Get
                Return media
            End Get
        End Property

        Public Property currentPosition() As Double
            Get
                Return Math.Max(0, Math.Min(media.duration, startPosition + rate * clock.Elapsed.TotalSeconds))
            End Get
            Set(ByVal value As Double)
                Run(rate, value, status)
            End Set
        End Property

        Public ReadOnly Property currentPositionString() As String
            Get
                Return IWMPMedia.TimeString(currentPosition)
            End Get
        End Property

        Public Sub play()
            Run(1, currentPosition, "Playing")
        End Sub

        Public Sub pause()
            Run(0, currentPosition, "Paused")
        End Sub

        Public Sub [stop]()
            Run(0, 0, "Stopped")
        End Sub

        Public Sub fastForward()
            Run(5, currentPosition, "Scan Forward")
        End Sub

        Public Sub fastReverse()
            Run(-5, currentPosition, "Scan Reverse")
        End Sub
    End Class

    Public Class IWMPSettings
        Public Property mute() As Boolean
        Public Property volume() As Integer
    End Class

    'A drive's playlist: the files of the folder that stands for the drive.
    Public Class IWMPPlaylist
        Public Property name() As String
        Friend ReadOnly folder As String

        Friend Sub New(ByVal name As String, ByVal folder As String)
            Me.name = name
            Me.folder = folder
        End Sub

        Friend Function FirstFile() As String
            If folder Is Nothing OrElse Not Directory.Exists(folder) Then Return Nothing
            Dim files As String() = Directory.GetFiles(folder)
            Array.Sort(files)
            Return If(files.Length = 0, Nothing, files(0))
        End Function
    End Class

    'An optical drive: a folder; "No Disc in Drive" when it holds no file.
    Public Class IWMPCdrom
        Private ReadOnly folder As String
        Private ReadOnly list As IWMPPlaylist

        Friend Sub New(ByVal folder As String)
            Me.folder = folder
            list = New IWMPPlaylist(Path.GetFileName(folder.TrimEnd(Path.DirectorySeparatorChar)), folder)
            If list.FirstFile() Is Nothing Then list.name = "No Disc in Drive"
        End Sub

        Public ReadOnly Property driveSpecifier() As String
            Get
                Return folder
            End Get
        End Property

        Public ReadOnly Property Playlist() As IWMPPlaylist
            Get
                Return list
            End Get
        End Property
    End Class

    'The machine's optical drives: one for each folder named in WMP_CDROM_DRIVES.
    Public Class IWMPCdromCollection
        Private ReadOnly drives As New List(Of IWMPCdrom)

        Friend Sub New()
            Dim folders As String = If(Environment.GetEnvironmentVariable("WMP_CDROM_DRIVES"), "")
            For Each folder As String In folders.Split(New Char() {Path.PathSeparator}, StringSplitOptions.RemoveEmptyEntries)
                drives.Add(New IWMPCdrom(folder))
            Next
        End Sub

        Public ReadOnly Property count() As Integer
            Get
                Return drives.Count
            End Get
        End Property

        Public Function Item(ByVal index As Integer) As IWMPCdrom
            Return drives(index)
        End Function
    End Class

End Namespace
