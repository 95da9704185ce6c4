' Stand-in for the Windows Media Player COM library (WMPLib), which these machines lack.
' It holds only the members that StudyTest calls. It plays nothing aloud: starting and stopping a
' file each write one line to standard output. A file that cannot be read, or that does not begin
' as a WAV or MP3 file does, raises MediaError after the call has returned, as the real player does.
Imports System.IO
Imports System.Threading

Namespace WMPLib

    Public Class WindowsMediaPlayer
        Public Event MediaError(ByVal pMediaObject As Object)

        Private ReadOnly context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
        Private _url As String = ""
        Private _playable As Boolean = False
        Private _playing As Boolean = False
        Private ReadOnly _controls As New PlayerControls(Me)

        ''' <summary>
        ''' Loads the file and starts it, as the real player's autoStart does.
        ''' </summary>
        Public WriteOnly Property URL() As String
            Set(ByVal value As String)
                stopMedia()
                _url = value
                _playable = isPlayable(value)
                If _playable Then
                    playMedia()
                Else
                    context.Post(Sub(state) RaiseEvent MediaError(state), value)
                End If
            End Set
        End Property

        Public ReadOnly Property controls() As PlayerControls
            Get
                Return _controls
            End Get
        End Property

        Friend Sub playMedia()
            If _playable AndAlso Not _playing Then
                _playing = True
                Console.WriteLine("playing: " & _url)
            End If
        End Sub

        Friend Sub stopMedia()
            If _playing Then
                _playing = False
                Console.WriteLine("stopped: " & _url)
            End If
        End Sub

        ''' <summary>
        ''' True when the file begins as a WAV (RIFF....WAVE) or an MP3 (ID3 tag or frame sync) file.
        ''' </summary>
        Private Shared Function isPlayable(ByVal path As String) As Boolean
            Dim head(11) As Byte
            Dim count As Integer
            Try
                Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                    count = stream.Read(head, 0, head.Length)
                End Using
            Catch ex As Exception
                Return False
            End Try
            Dim header As String = System.Text.Encoding.ASCII.GetString(head, 0, count)
            If count = 12 AndAlso header.StartsWith("RIFF") AndAlso header.Substring(8, 4) = "WAVE" Then Return True
            If count >= 3 AndAlso header.StartsWith("ID3") Then Return True
            Return count >= 2 AndAlso head(0) = &HFF AndAlso (head(1) And &HE0) = &HE0
        End Function
    End Class

    Public Class WindowsMediaPlayerClass
        Inherits WindowsMediaPlayer
    End Class

    Public Class PlayerControls
        Private ReadOnly owner As WindowsMediaPlayer

        Friend Sub New(ByVal player As WindowsMediaPlayer)
            owner = player
        End Sub

        Public Sub play()
            owner.playMedia()
        End Sub

        Public Sub [stop]()
            owner.stopMedia()
        End Sub
    End Class

End Namespace
