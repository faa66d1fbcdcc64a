' Stand-in for the outside UI toolkit's input boxes, message dialog and colour helper
' (xPlanToolkit.Windows.Form and xPlanToolkit.Drawing.Drawing2D), which can't be had.
Namespace xPlanToolkit.Windows.Form
    ' A text box whose Value is its text while that is a number, else ValueOnError.
    Public Class MultiBox
        Inherits TextBox

        Public Property BackColor_OnEnter As Color
        Public Property BackColor_OnLeave As Color
        Public Property Caption As String
        Public Property ControlBackColor As Color
        Public Property ControlForeColor As Color
        Public Property DateFormat As DateTimePickerFormat
        Public Property DropDownStyle As ComboBoxStyle
        Public Property Format As xPlanToolkit.Drawing.Format.Common.Value
        Public Property ListValueEmpty As String
        Public Property NumDigitAfterDecimal As Short
        Public Property NumericFormat As xPlanToolkit.Drawing.Format.Common.Numeric
        Public Property ValueOnError As Object

        Public Property Value As Object
            Get
                If IsNumeric(Text) Then Return Text
                Return ValueOnError
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property
    End Class

    ' A box that shows Value as its colour; a click lets the user choose another.
    Public Class ColorBox
        Inherits Label

        Public Property Value As Color
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using dialog As New ColorDialog With {.Color = Value}
                If dialog.ShowDialog() = DialogResult.OK Then Value = dialog.Color
            End Using
        End Sub
    End Class
End Namespace

Namespace xPlanToolkit.Windows.Form.MessageBox
    Public Class Dialog
        Public Enum Icon
            Information = MessageBoxIcon.Information
        End Enum

        Public Shared Sub Show(ByVal ex As Exception)
            System.Windows.Forms.MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As Icon) As DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, CType(icon, MessageBoxIcon))
        End Function
    End Class
End Namespace

Namespace xPlanToolkit.Drawing.Drawing2D
    Public Class Color
        Private Shared ReadOnly generator As New Random()

        ' Each call draws a new colour; the stand-in has no use for the argument.
        Public Shared Function GetRandom(ByVal seed As Integer) As System.Drawing.Color
            Return System.Drawing.Color.FromArgb(generator.Next(256), generator.Next(256), generator.Next(256))
        End Function
    End Class
End Namespace
