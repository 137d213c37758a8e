''' <summary>
''' The line control of the sheets, reports and About window: one line in BorderColor and
''' DashStyle, across the middle of the control, horizontal or vertical. It paints in OnPaint only,
''' so DrawToBitmap prints it with the reports.
''' </summary>
<System.ComponentModel.Designer(GetType(LineDesigner))> _
Public Class Line
    Inherits Control

#Region " Variables privées "
    Private _BorderColor As Color = Color.Black
    Private _DashStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
    Private _Orientation As LineOrientation = LineOrientation.Horizontal
    Private _Line3DStyle As Line3DStyle = Global.WinRAS.Line3DStyle.Flat
#End Region

#Region " Accesseur "
    Public Property BorderColor() As Color
        Get
            Return (_BorderColor)
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Property DashStyle() As Drawing2D.DashStyle
        Get
            Return (_DashStyle)
        End Get
        Set(ByVal value As Drawing2D.DashStyle)
            _DashStyle = value
            Me.Invalidate()
        End Set
    End Property

    Public Property Orientation() As LineOrientation
        Get
            Return (_Orientation)
        End Get
        Set(ByVal value As LineOrientation)
            _Orientation = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Only Flat is used: the line is drawn flat.
    ''' </summary>
    Public Property Line3DStyle() As Line3DStyle
        Get
            Return (_Line3DStyle)
        End Get
        Set(ByVal value As Line3DStyle)
            _Line3DStyle = value
        End Set
    End Property
#End Region

    Public Sub New()
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using crayon As New Pen(_BorderColor)
            crayon.DashStyle = _DashStyle
            If _Orientation = LineOrientation.Vertical Then
                e.Graphics.DrawLine(crayon, Me.Width \ 2, 0, Me.Width \ 2, Me.Height)
            Else
                e.Graphics.DrawLine(crayon, 0, Me.Height \ 2, Me.Width, Me.Height \ 2)
            End If
        End Using
    End Sub

End Class

Public Enum LineOrientation
    Horizontal
    Vertical
End Enum

Public Enum Line3DStyle
    Flat
End Enum
