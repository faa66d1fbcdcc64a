' Stand-in for the outside UI toolkit's format and style types (xPlanToolkit.Drawing.Format and
' xPlanToolkit.Drawing.Style.Chart), which can't be had: plain settable values, with only the
' members that the designer files set.
Namespace xPlanToolkit.Drawing.Format
    Public Class Border
        Public Enum BorderLineStyle
            None
            Solid
        End Enum

        Public Enum BorderStyle
            None
            [False]
        End Enum

        Public Property Color As System.Drawing.Color
        Public Property LineStyle As BorderLineStyle
        Public Property Style As BorderStyle
        Public Property Width As Single
    End Class

    Public Class Background
        Public Property Color As System.Drawing.Color
        Public Property Style As Border.BorderStyle
        Public Property Gradient As Boolean
        Public Property LinearGradientMode As System.Drawing.Drawing2D.LinearGradientMode
    End Class

    Public Class Common
        Public Enum Value
            Numeric
        End Enum

        Public Enum Numeric
            [Integer]
        End Enum
    End Class
End Namespace

Namespace xPlanToolkit.Drawing.Style.Chart
    Public Enum GalleryType
        Linear
        Istogram
    End Enum

    Public Class AxisStyle
        Public Property Caption As Boolean
    End Class

    Public Class LabelStyle
        Public Enum LabelFormatType
            [default]
            Numeric
        End Enum

        Public Property AutoColor As Boolean
        Public Property Color As System.Drawing.Color
        Public Property Font As System.Drawing.Font
        Public Property Format As LabelFormatType
        Public Property Text As String
        Public Property Visible As Boolean
    End Class

    Public Class MarginStyle
        Public Property All As Single
        Public Property Bottom As Single
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
    End Class

    Public Class PieStyle
        Public Property Border As Boolean
        Public Property Depth As Single
    End Class

    Public Class DrawStyle
        Public Property Effect_3D As Boolean
        Public Property Gallery As GalleryType
        Public Property IstogramStyle As New Format.Background
        Public Property Legend As Boolean
        Public Property LegendWidth As Single
        Public Property MarginStyle As New MarginStyle
        Public Property PieStyle As New PieStyle
    End Class

    Public Class GridStyle
        Public Property AxisXStyle As New AxisStyle
        Public Property AxisYStyle As New AxisStyle
        Public Property BottomColor As System.Drawing.Color
        Public Property LineColor As System.Drawing.Color
        Public Property TopColor As System.Drawing.Color
    End Class
End Namespace
