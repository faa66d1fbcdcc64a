' Stand-in for the outside UI toolkit's chart (xPlanToolkit.Windows.Form.Chart) and its series of
' points (xPlanToolkit.Common.Controls.Chart), which can't be had. The chart is a renderer, so it
' only paints plainly: each series in its colour, its points in the order added, as bars or as a
' line, each point labelled with its caption and value, and the series' names as a legend.
Namespace xPlanToolkit.Common.Controls.Chart
    Public Class Point
        Public Property X As Object
        Public Property Y As Double
        Public Property Caption As String
    End Class

    Public Class PointCollection
        Inherits List(Of Point)

        Public Property Name As String
        Public Property Color As System.Drawing.Color

        Public Function GetNewPoint() As Point
            Return New Point
        End Function

        Public Sub AddPoint(ByVal point As Point)
            Add(point)
        End Sub
    End Class
End Namespace

Namespace xPlanToolkit.Windows.Form
    Public Class Chart
        Inherits Control

        Private updating As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Series = New SeriesCollection(Me)
        End Sub

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property BackStyle As New xPlanToolkit.Drawing.Format.Background
        Public ReadOnly Property BorderStyle As New xPlanToolkit.Drawing.Format.Border
        Public ReadOnly Property DrawStyle As New xPlanToolkit.Drawing.Style.Chart.DrawStyle
        Public ReadOnly Property GridStyle As New xPlanToolkit.Drawing.Style.Chart.GridStyle
        Public ReadOnly Property LabelStyle As New xPlanToolkit.Drawing.Style.Chart.LabelStyle
        Public ReadOnly Property TitleStyle As New xPlanToolkit.Drawing.Style.Chart.LabelStyle

        Public Sub BeginUpDate()
            updating = True
        End Sub

        Public Sub EndUpDate()
            updating = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim values As List(Of Double) = Series.SelectMany(Function(serie) serie.Select(Function(point) point.Y)).ToList()
            If updating OrElse values.Count = 0 Then Return

            ' The value axis always holds 0, where bars start.
            Dim highest As Double = Math.Max(0, values.Max()), lowest As Double = Math.Min(0, values.Min())
            If highest = lowest Then highest = 1
            Dim legendWidth As Integer = If(DrawStyle.Legend, CInt(DrawStyle.LegendWidth), 0)
            Dim area As New Rectangle(10, 20, Width - 20 - legendWidth, Height - 45)
            Dim scale As Func(Of Double, Single) = Function(value) CSng(area.Bottom - (value - lowest) / (highest - lowest) * area.Height)
            Dim font As Font = If(LabelStyle.Font, Me.Font)
            Dim centred As New StringFormat With {.Alignment = StringAlignment.Center}
            e.Graphics.DrawLine(New Pen(GridStyle.LineColor), area.Left, scale(0), area.Right, scale(0))

            For index As Integer = 0 To Series.Count - 1
                Dim serie As xPlanToolkit.Common.Controls.Chart.PointCollection = Series(index)
                Dim slot As Single = CSng(area.Width / Math.Max(serie.Count, 1))
                Dim previous As PointF
                For position As Integer = 0 To serie.Count - 1
                    Dim at As New PointF(area.Left + slot * (position + 0.5F), scale(serie(position).Y))
                    If DrawStyle.Gallery = xPlanToolkit.Drawing.Style.Chart.GalleryType.Istogram Then
                        Dim barWidth As Single = slot * 0.8F / Series.Count
                        e.Graphics.FillRectangle(New SolidBrush(serie.Color), area.Left + slot * (position + 0.1F) + barWidth * index, Math.Min(at.Y, scale(0)), barWidth, Math.Abs(at.Y - scale(0)))
                    ElseIf position > 0 Then
                        e.Graphics.DrawLine(New Pen(serie.Color, 2), previous, at)
                    End If
                    previous = at
                    e.Graphics.DrawString(serie(position).Y.ToString(), font, New SolidBrush(LabelStyle.Color), at.X, at.Y - font.Height - 2, centred)
                    e.Graphics.DrawString(serie(position).Caption, font, New SolidBrush(ForeColor), at.X, area.Bottom + 4, centred)
                Next
                If DrawStyle.Legend Then e.Graphics.DrawString(serie.Name, font, New SolidBrush(serie.Color), area.Right + 10, area.Top + index * (font.Height + 4))
            Next
        End Sub

        Public Class SeriesCollection
            Inherits System.Collections.ObjectModel.Collection(Of xPlanToolkit.Common.Controls.Chart.PointCollection)

            Private ReadOnly owner As Chart

            Friend Sub New(ByVal owner As Chart)
                Me.owner = owner
            End Sub

            ' Adds a new series at the end and returns it.
            Public Function AddSerie(ByVal name As String) As xPlanToolkit.Common.Controls.Chart.PointCollection
                Dim serie As New xPlanToolkit.Common.Controls.Chart.PointCollection With {.Name = name}
                Add(serie)
                Return serie
            End Function

            Protected Overrides Sub RemoveItem(ByVal index As Integer)
                MyBase.RemoveItem(index)
                owner.Invalidate()
            End Sub
        End Class
    End Class
End Namespace
