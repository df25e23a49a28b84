' Stand-in for the outside line control LineControls.Microsoft.Samples.StraightLine, which no
' package registry serves. Written from its callers (the form designers of 003_Client and
' 006_Obritix), not from the original: it has only the members those designers use and draws a
' plain horizontal, vertical or double line in ForeColor.
'
' With RootNamespace LineControls the full names are LineControls.Microsoft.Samples.StraightLine
' and LineControls.Microsoft.Samples.StraightLineTypes.

Namespace Microsoft.Samples

    ''' <summary>Which line a <see cref="StraightLine"/> draws.</summary>
    Public Enum StraightLineTypes
        ''' <summary>One line across the control at half its height.</summary>
        Horizontal = 0
        ''' <summary>One line down the control at half its width.</summary>
        Vertical = 1
        ''' <summary>Two parallel lines, one Thickness apart, across the longer side of the control.</summary>
        DoubleLine = 2
    End Enum

    ''' <summary>A control that draws a straight line in its ForeColor.</summary>
    Public Class StraightLine
        Inherits Control

        Private _antiAlias As Boolean
        Private _lineType As StraightLineTypes = StraightLineTypes.Horizontal
        Private _thickness As Integer = 1

        Public Sub New()
            ' The designers set BackColor = Color.Transparent, which a Control refuses unless it says
            ' it supports it. Repaint on resize; the line takes no focus.
            SetStyle(ControlStyles.SupportsTransparentBackColor Or
                     ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub

        ''' <summary>Draw the line with anti-aliasing.</summary>
        <DefaultValue(False)>
        Public Property AntiAlias As Boolean
            Get
                Return _antiAlias
            End Get
            Set(value As Boolean)
                If _antiAlias <> value Then
                    _antiAlias = value
                    Invalidate()
                End If
            End Set
        End Property

        ''' <summary>Horizontal, vertical or double line.</summary>
        <DefaultValue(GetType(StraightLineTypes), "Horizontal")>
        Public Property LineType As StraightLineTypes
            Get
                Return _lineType
            End Get
            Set(value As StraightLineTypes)
                If _lineType <> value Then
                    _lineType = value
                    Invalidate()
                End If
            End Set
        End Property

        ''' <summary>Width of the line in pixels (at least 1).</summary>
        <DefaultValue(1)>
        Public Property Thickness As Integer
            Get
                Return _thickness
            End Get
            Set(value As Integer)
                If value < 1 Then value = 1
                If _thickness <> value Then
                    _thickness = value
                    Invalidate()
                End If
            End Set
        End Property

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)

            Dim g As Graphics = e.Graphics
            g.SmoothingMode = If(_antiAlias, SmoothingMode.AntiAlias, SmoothingMode.None)

            ' Lines sit on whole pixel coordinates so a thin line stays sharp and the two lines of
            ' a double line stay apart.
            Dim w As Integer = ClientSize.Width
            Dim h As Integer = ClientSize.Height
            Dim t As Integer = _thickness

            Using pen As New Pen(ForeColor, t)
                Select Case _lineType
                    Case StraightLineTypes.Horizontal
                        Dim y As Integer = h \ 2
                        g.DrawLine(pen, 0, y, w, y)

                    Case StraightLineTypes.Vertical
                        Dim x As Integer = w \ 2
                        g.DrawLine(pen, x, 0, x, h)

                    Case StraightLineTypes.DoubleLine
                        ' Two lines with a gap of one thickness between them, centred on the
                        ' middle of the control, along its longer side.
                        If w >= h Then
                            Dim y As Integer = h \ 2
                            g.DrawLine(pen, 0, y - t, w, y - t)
                            g.DrawLine(pen, 0, y + t, w, y + t)
                        Else
                            Dim x As Integer = w \ 2
                            g.DrawLine(pen, x - t, 0, x - t, h)
                            g.DrawLine(pen, x + t, 0, x + t, h)
                        End If
                End Select
            End Using
        End Sub

    End Class

End Namespace
