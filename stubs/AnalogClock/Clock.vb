' Stand-in for the third-party AnalogClock.Clock control, which no registry serves: a small
' analogue clock that ticks each second and paints with GDI+ the face or its picture, the 60
' small markers, the symbols round the dial, the three hands and the centre dot.
Imports System.Drawing.Drawing2D

Public Enum HandStyle
    Regular
    Pointed
End Enum

Public Enum CentreStyle
    Regular
    Star8
    Octagon
End Enum

''' <summary>One of the 60 small markers round the dial; RelativeLength is a fraction of the radius.</summary>
Public Class Marker
    Public Width As Single = 1
    Public Color As Color = Color.Gray
    Public RelativeLength As Single = 0.03
End Class

''' <summary>A hand; RelativeLength is a fraction of the radius.</summary>
Public Class Hand
    Public Visible As Boolean = True
    Public Color As Color = Color.Black
    Public Style As HandStyle = HandStyle.Regular
    Public RelativeLength As Single = 0.7
    Public Width As Single = 2
End Class

Public Class Clock
    Inherits Control

    Public Event TimeChanged As EventHandler

    Public Property UtcOffset As TimeSpan
    Public ReadOnly SmallMarkers(59) As Marker
    Public Property FaceImage As Image
    Public Property SymbolText As String = "12,1,2,3,4,5,6,7,8,9,10,11"
    Public Property SymbolColor As Color = Color.Black
    Public ReadOnly HourHand As New Hand With {.Width = 6, .RelativeLength = 0.5}
    Public ReadOnly MinuteHand As New Hand With {.Width = 4, .RelativeLength = 0.75}
    Public ReadOnly SecondHand As New Hand With {.Width = 1, .RelativeLength = 0.85, .Color = Color.Red}
    Public Property CentreColor As Color = Color.Black
    Public Property CentreRadius As Single = 4
    Public Property CentreStyle As CentreStyle = CentreStyle.Regular

    Private WithEvents mTimer As New Timer With {.Interval = 200, .Enabled = True}
    Private mLastSecond As Date

    Public Sub New()
        For i As Integer = 0 To 59
            SmallMarkers(i) = New Marker
        Next
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>The current time, moved by UtcOffset.</summary>
    Public ReadOnly Property Value As Date
        Get
            Return Date.Now.Add(UtcOffset)
        End Get
    End Property

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        Dim now As Date = Value
        Dim second As New Date(now.Year, now.Month, now.Day, now.Hour, now.Minute, now.Second)
        If second = mLastSecond Then Return
        mLastSecond = second
        RaiseEvent TimeChanged(Me, EventArgs.Empty)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim r As Single = Math.Min(ClientSize.Width, ClientSize.Height) / 2.0F - 2
        If r <= 0 Then Return
        Dim c As New PointF(ClientSize.Width / 2.0F, ClientSize.Height / 2.0F)
        If FaceImage IsNot Nothing Then g.DrawImage(FaceImage, c.X - r, c.Y - r, 2 * r, 2 * r)

        For i As Integer = 0 To 59
            Dim m As Marker = SmallMarkers(i)
            Using p As New Pen(m.Color, m.Width)
                g.DrawLine(p, OnDial(c, r, i / 60.0, 1), OnDial(c, r, i / 60.0, 1 - m.RelativeLength))
            End Using
        Next

        Dim symbols() As String = ("" & SymbolText).Split(","c)
        Using b As New SolidBrush(SymbolColor)
            For i As Integer = 0 To symbols.Length - 1
                Dim s As String = symbols(i).Trim()
                Dim size As SizeF = g.MeasureString(s, Font)
                Dim p As PointF = OnDial(c, r, i / symbols.Length, 0.78)
                g.DrawString(s, Font, b, p.X - size.Width / 2, p.Y - size.Height / 2)
            Next
        End Using

        Dim t As Date = Value
        DrawHand(g, HourHand, c, r, ((t.Hour Mod 12) + t.Minute / 60.0) / 12)
        DrawHand(g, MinuteHand, c, r, (t.Minute + t.Second / 60.0) / 60)
        DrawHand(g, SecondHand, c, r, t.Second / 60.0)

        Dim points As Integer = If(CentreStyle = CentreStyle.Star8, 16, 8)
        Using b As New SolidBrush(CentreColor)
            If CentreStyle = CentreStyle.Regular Then
                g.FillEllipse(b, c.X - CentreRadius, c.Y - CentreRadius, 2 * CentreRadius, 2 * CentreRadius)
            Else
                Dim pts(points - 1) As PointF
                For i As Integer = 0 To points - 1
                    Dim k As Single = If(CentreStyle = CentreStyle.Star8 AndAlso i Mod 2 = 1, 0.45F, 1)
                    pts(i) = OnDial(c, CentreRadius * k, i / points, 1)
                Next
                g.FillPolygon(b, pts)
            End If
        End Using
    End Sub

    Private Sub DrawHand(ByVal g As Graphics, ByVal h As Hand, ByVal c As PointF, ByVal r As Single, ByVal turn As Double)
        If Not h.Visible Then Return
        Dim tip As PointF = OnDial(c, r, turn, h.RelativeLength)
        If h.Style = HandStyle.Pointed Then
            Using b As New SolidBrush(h.Color)
                g.FillPolygon(b, {OnDial(c, h.Width, turn + 0.25, 1), tip, OnDial(c, h.Width, turn - 0.25, 1), OnDial(c, r, turn + 0.5, 0.1)})
            End Using
        Else
            Using p As New Pen(h.Color, h.Width)
                g.DrawLine(p, OnDial(c, r, turn + 0.5, 0.1), tip)
            End Using
        End If
    End Sub

    ''' <summary>The point at the fraction part of the radius, turn (0 to 1) clockwise from twelve.</summary>
    Private Shared Function OnDial(ByVal c As PointF, ByVal r As Single, ByVal turn As Double, ByVal part As Double) As PointF
        Dim a As Double = turn * 2 * Math.PI
        Return New PointF(CSng(c.X + Math.Sin(a) * r * part), CSng(c.Y - Math.Cos(a) * r * part))
    End Function
End Class
