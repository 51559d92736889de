' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer) and its
' play states (WMPLib.WMPPlayState), which can't be had outside Windows. It plays no sound: setting
' URL starts the track, which "plays" for a fixed time counted by a timer of its own and then ends,
' with the play states, status texts and StatusChange event of the real control, so that the
' form's own code moves on. It paints the URL and the status.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private WithEvents playTimer As New System.Windows.Forms.Timer With {.Interval = 1000}
        Private urlValue As String = ""
        Private statusValue As String = ""
        Private playStateValue As WMPLib.WMPPlayState

        Public Event StatusChange As EventHandler

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property URL As String
            Get
                Return urlValue
            End Get
            Set(ByVal value As String)
                urlValue = value
                playTimer.Stop()
                playTimer.Start()
                SetStatus(WMPLib.WMPPlayState.wmppsPlaying, "Wiedergabe")
            End Set
        End Property

        Public ReadOnly Property status As String
            Get
                Return statusValue
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return playStateValue
            End Get
        End Property

        Private Sub SetStatus(ByVal state As WMPLib.WMPPlayState, ByVal text As String)
            playStateValue = state
            statusValue = text
            Invalidate()
            RaiseEvent StatusChange(Me, EventArgs.Empty)
        End Sub

        Private Sub playTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles playTimer.Tick
            playTimer.Stop()
            SetStatus(WMPLib.WMPPlayState.wmppsMediaEnded, "Beendet")
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawString(urlValue & vbNewLine & statusValue, Font, Brushes.Black, 4, 4)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then playTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace WMPLib
    Public Enum WMPPlayState
        wmppsPlaying = 3
        wmppsMediaEnded = 8
    End Enum
End Namespace
