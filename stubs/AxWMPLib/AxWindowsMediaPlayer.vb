' STAND-IN for Windows Media Player's ActiveX control (AxWMPLib.AxWindowsMediaPlayer).
' The real control is a COM renderer that cannot run here. This plain control plays nothing:
' it keeps what the program gives it and paints the URL and the volume as text, so the screen
' shows what would play. It has only the members that ZALBEDOR calls.
Imports System.ComponentModel

Namespace AxWMPLib

    Public Class _WMPOCXEvents_KeyDownEvent
        Public nKeyCode As Short

        Public Sub New(ByVal keyCode As Short)
            nKeyCode = keyCode
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_KeyDownEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyDownEvent)

    ''' <summary>The player's settings; volume is kept between 0 and 100.</summary>
    Public Class PlayerSettings
        Private _volume As Integer = 50
        Friend owner As Control

        Public Property volume() As Integer
            Get
                Return _volume
            End Get
            Set(ByVal value As Integer)
                _volume = Math.Max(0, Math.Min(100, value))
                If owner IsNot Nothing Then owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _url As String = ""
        Private _fullScreen As Boolean
        Private _settings As New PlayerSettings
        Private _oldBounds As Rectangle
        Private _oldBorder As FormBorderStyle

        Public Event KeyDownEvent As _WMPOCXEvents_KeyDownEventHandler

        Public Sub New()
            _settings.owner = Me
            BackColor = Color.Black
            ForeColor = Color.White
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        ''' <summary>
        ''' Only stored in this stub; in AxHost, OcxState carries the saved state that restores the
        ''' ActiveX control's properties.
        ''' </summary>
        Public Property OcxState() As AxHost.State

        Public ReadOnly Property settings() As PlayerSettings
            Get
                Return _settings
            End Get
        End Property

        Public Property URL() As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' In this stub both are kept and never read, so neither changes what is painted; in the
        ''' real control they stretch the video to the window and enable its right-click menu.
        ''' </summary>
        Public Property stretchToFit() As Boolean
        Public Property enableContextMenu() As Boolean

        ''' <summary>True makes the player's form fill the screen; False puts it back.</summary>
        Public Property fullScreen() As Boolean
            Get
                Return _fullScreen
            End Get
            Set(ByVal value As Boolean)
                Dim f As Form = FindForm()
                If value = _fullScreen Then Return
                _fullScreen = value
                If f Is Nothing Then Return
                If value Then
                    _oldBounds = f.Bounds
                    _oldBorder = f.FormBorderStyle
                    f.FormBorderStyle = FormBorderStyle.None
                    f.Bounds = Screen.FromControl(f).Bounds
                    f.TopMost = True
                    Focus()
                Else
                    f.TopMost = False
                    f.FormBorderStyle = _oldBorder
                    f.Bounds = _oldBounds
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Escape AndAlso _fullScreen Then fullScreen = False
            RaiseEvent KeyDownEvent(Me, New _WMPOCXEvents_KeyDownEvent(CShort(e.KeyCode)))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim text As String = "URL: " & _url & Environment.NewLine & "volume: " & _settings.volume
            Using b As New SolidBrush(ForeColor)
                e.Graphics.DrawString(text, Font, b, New RectangleF(4, Height \ 2, Width - 8, Height \ 2))
            End Using
        End Sub
    End Class
End Namespace
