' Stand-in for the Windows Media Player ActiveX control (AxWMPLib and WMPLib), which cannot be had
' without COM. It plays nothing: it keeps its URL and play state, raises PlayStateChange as the
' player does (URL or play: Buffering then Playing; pause: Paused; stop: Stopped), raises
' KeyDownEvent for a key pressed on it, and shows its URL and state as text.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsScanReverse = 5
        wmppsBuffering = 6
        wmppsWaiting = 7
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
        wmppsReady = 10
        wmppsReconnecting = 11
        wmppsLast = 12
    End Enum

    Public Class IWMPSettings
        Private ReadOnly modlar As New Collections.Generic.Dictionary(Of String, Boolean)

        ''' <summary>
        ''' Modes are only stored here. The real control applies them to playback, for example
        ''' "loop" and "shuffle".
        ''' </summary>
        Public Sub setMode(ByVal bstrMode As String, ByVal varMode As Boolean)
            modlar(bstrMode) = varMode
        End Sub
    End Class

    Public Class IWMPControls
        Private ReadOnly oynatici As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal oynatici As AxWMPLib.AxWindowsMediaPlayer)
            Me.oynatici = oynatici
        End Sub

        ''' <summary>
        ''' Nothing ever finishes in this stub, so wmppsMediaEnded is never raised, unlike the real
        ''' control when media ends.
        ''' </summary>
        Public Sub play()
            oynatici.Durum(WMPPlayState.wmppsBuffering)
            oynatici.Durum(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            oynatici.Durum(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            oynatici.Durum(WMPPlayState.wmppsStopped)
        End Sub
    End Class

End Namespace

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_KeyDownEvent
        Public nKeyCode As Short

        Public Sub New(ByVal nKeyCode As Short)
            Me.nKeyCode = nKeyCode
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event KeyDownEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyDownEvent)

        Private adres As String = ""
        Private durumu As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined
        Private tamEkran As Boolean
        Private arayuz As String = "full"
        Public ReadOnly settings As New WMPLib.IWMPSettings
        Public ReadOnly Ctlcontrols As WMPLib.IWMPControls

        Public Sub New()
            Ctlcontrols = New WMPLib.IWMPControls(Me)
            BackColor = Color.Black
            ForeColor = Color.White
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Property URL() As String
            Get
                Return adres
            End Get
            Set(ByVal value As String)
                adres = value
                Ctlcontrols.play()
            End Set
        End Property

        Public ReadOnly Property playState() As WMPLib.WMPPlayState
            Get
                Return durumu
            End Get
        End Property

        Public Property fullScreen() As Boolean
            Get
                Return tamEkran
            End Get
            Set(ByVal value As Boolean)
                tamEkran = value
                ' Full screen takes the keyboard, as the real control's does.
                If value Then Focus()
                Invalidate()
            End Set
        End Property

        Public Property uiMode() As String
            Get
                Return arayuz
            End Get
            Set(ByVal value As String)
                arayuz = value
                Invalidate()
            End Set
        End Property

        Friend Sub Durum(ByVal yeni As WMPLib.WMPPlayState)
            durumu = yeni
            Invalidate()
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(yeni))
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' The real event's arguments also carry the shift state. Here only the key code is
            ' passed.
            RaiseEvent KeyDownEvent(Me, New _WMPOCXEvents_KeyDownEvent(CShort(e.KeyValue)))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim yazi As String = adres & Environment.NewLine & durumu.ToString() & Environment.NewLine & "uiMode: " & arayuz & If(tamEkran, " (full screen)", "")
            Using firca As New SolidBrush(ForeColor)
                e.Graphics.DrawString(yazi, Font, firca, New RectangleF(0, 0, Width, Height))
            End Using
        End Sub
    End Class

End Namespace
