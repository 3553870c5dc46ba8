' Draws a horizontal three-light traffic signal as a Windows Forms control, and the Status
' property picks which lamp is lit. Setting Status or BorderWidth repaints only when the value
' actually changes, and a status change raises StatusChanged before the repaint. OnPaint fills the
' gray background and calls DrawLight once per lamp. The Layout handler keeps the control about
' three times as wide as it is tall, so the round lamps fit side by side.
Imports System.Windows.Forms

Public Class ampel
    Inherits Control

    Public Enum TrafficLightStatus
        statusRed = 1
        statusYellow = 2
        statusGreen = 3
    End Enum

    Public Event StatusChanged(ByVal NewStatus As TrafficLightStatus)

    ''' <summary>
    ''' Green is the default here, and ResetStatus and ShouldSerializeStatus both treat green as the
    ''' default too.
    ''' </summary>
    Dim mStatus As TrafficLightStatus = TrafficLightStatus.statusGreen
    Dim msngBorderWidth As Single = 1

    Public Property BorderWidth() As Single
        Get
            Return msngBorderWidth
        End Get
        Set(ByVal Value As Single)
            If msngBorderWidth <> Value Then
                msngBorderWidth = Value
                Invalidate()
            End If
        End Set
    End Property

    Public Property Status() As TrafficLightStatus
        Get
            Return mStatus
        End Get

        Set(ByVal Value As TrafficLightStatus)
            ' This guard means StatusChanged handlers are not notified and no repaint happens when
            ' the current status is assigned again.
            If mStatus <> Value Then
                mStatus = Value
                RaiseEvent StatusChanged(mStatus)
                Invalidate()
            End If
        End Set
    End Property

    Public Sub ResetStatus()
        Status = TrafficLightStatus.statusGreen
    End Sub

    ''' <summary>
    ''' In the Windows Forms designer pattern, Status is written to designer code only when it
    ''' differs from green, and ResetStatus puts green back.
    ''' </summary>
    Public Function ShouldSerializeStatus() As Boolean
        Return mStatus <> TrafficLightStatus.statusGreen
    End Function

    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)

        Dim grfGraphics As Graphics
        Dim gra_rectangle As Rectangle

        MyBase.OnPaint(pe)
        grfGraphics = pe.Graphics

        gra_rectangle.X = 0
        gra_rectangle.Y = 0
        gra_rectangle.Height = Height
        gra_rectangle.Width = Width

        grfGraphics.FillRectangle(Brushes.LightGray, gra_rectangle)

        DrawLight(TrafficLightStatus.statusGreen, grfGraphics)
        DrawLight(TrafficLightStatus.statusYellow, grfGraphics)
        DrawLight(TrafficLightStatus.statusRed, grfGraphics)

    End Sub

    Private Sub DrawLight(ByVal LightToDraw As TrafficLightStatus, ByVal grfGraphics As Graphics)
        Dim gra_brush As Brush
        Dim gra_lichtcolor As Color
        ' Every enum case overwrites the starting left value. The diameter is 96% of the height,
        ' which leaves a small margin. For example, a 300 by 100 control gives a diameter of 96
        ' and left edges of 3, 102 and 201 for red, yellow and green.
        Dim gra_lightleft As Integer = CInt(Size.Width * 0.02)
        Dim gra_lightsize As Integer = CInt(Size.Height * 0.96)

        Select Case LightToDraw
            Case TrafficLightStatus.statusRed
                If LightToDraw = Status Then
                    gra_lichtcolor = Color.OrangeRed
                Else
                    gra_lichtcolor = Color.Maroon
                End If
                gra_lightleft = CInt(Size.Width * 0.01)

            Case TrafficLightStatus.statusYellow
                If LightToDraw = Status Then
                    gra_lichtcolor = Color.Yellow
                Else
                    gra_lichtcolor = Color.Tan
                End If
                gra_lightleft = CInt(Size.Width * 0.34)

            Case TrafficLightStatus.statusGreen
                If LightToDraw = Status Then
                    gra_lichtcolor = Color.LimeGreen
                Else
                    gra_lichtcolor = Color.ForestGreen
                End If
                gra_lightleft = CInt(Size.Width * 0.67)
        End Select

        ' An unlit lamp uses its darker color at alpha 60 of 255, so it shows faintly over the
        ' light gray background.
        If LightToDraw = Status Then
            gra_brush = New SolidBrush(gra_lichtcolor)
        Else
            gra_brush = New SolidBrush(Color.FromArgb(60, gra_lichtcolor))
        End If

        grfGraphics.FillEllipse(gra_brush, gra_lightleft, CInt(0), gra_lightsize, gra_lightsize)
        ' Each call creates its own brush, so the brush is disposed here to release its GDI+
        ' resources.
        gra_brush.Dispose()
    End Sub

    Private Function Distance(ByVal X1 As Integer,
                              ByVal Y1 As Integer,
                              ByVal X2 As Integer,
                              ByVal y2 As Integer) As Integer
        Return CInt(Math.Sqrt(((X1 - X2) ^ 2) + ((Y1 - y2) ^ 2)))

    End Function

    Private Sub TrafficLight_Resize(ByVal sender As Object,
                                    ByVal e As EventArgs) _
    Handles Me.Resize
        Invalidate()
    End Sub

    Private Sub TrafficLight_Layout(ByVal sender As Object,
                                    ByVal e As LayoutEventArgs) _
    Handles Me.Layout
        ' When the bounds change, the height follows the width, so a width of 300 gives
        ' CInt(99.99) = 100.
        Select Case e.AffectedProperty
            Case "Bounds"
                Height = CInt(Width * 0.3333)
        End Select
    End Sub
End Class
