Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecessedForYear
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim AxisStyle1 As xPlanToolkit.Drawing.Style.Chart.AxisStyle = New xPlanToolkit.Drawing.Style.Chart.AxisStyle
        Dim AxisStyle2 As xPlanToolkit.Drawing.Style.Chart.AxisStyle = New xPlanToolkit.Drawing.Style.Chart.AxisStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecessedForYear))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtYear = New xPlanToolkit.Windows.Form.MultiBox
        Me.TrendColor = New xPlanToolkit.Windows.Form.ColorBox
        Me.ChartControl = New xPlanToolkit.Windows.Form.Chart
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbSeries = New System.Windows.Forms.ComboBox
        Me.btnDelete = New DataPLAN_SDK.Controls.Button
        Me.btnAdd = New DataPLAN_SDK.Controls.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Scegliere l'anno:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(166, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "colore:"
        '
        'txtYear
        '
        Me.txtYear.AutoSize = True
        Me.txtYear.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtYear.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtYear.Caption = ""
        Me.txtYear.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtYear.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtYear.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtYear.Format = xPlanToolkit.Drawing.Format.Common.Value.Numeric
        Me.txtYear.ListValueEmpty = "[Seleziona]"
        Me.txtYear.Location = New System.Drawing.Point(106, 4)
        Me.txtYear.Multiline = False
        Me.txtYear.Name = "txtYear"
        Me.txtYear.NumDigitAfterDecimal = CType(0, Short)
        Me.txtYear.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Integer
        Me.txtYear.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtYear.Size = New System.Drawing.Size(54, 20)
        Me.txtYear.TabIndex = 1
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtYear.Value = "0"
        Me.txtYear.ValueOnError = "True"
        '
        'TrendColor
        '
        Me.TrendColor.BackColor = System.Drawing.Color.Red
        Me.TrendColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrendColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrendColor.Location = New System.Drawing.Point(211, 4)
        Me.TrendColor.Name = "TrendColor"
        Me.TrendColor.Size = New System.Drawing.Size(43, 20)
        Me.TrendColor.TabIndex = 4
        Me.TrendColor.Value = System.Drawing.Color.Red
        '
        'ChartControl
        '
        Me.ChartControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartControl.BackColor = System.Drawing.Color.Transparent
        Me.ChartControl.BackStyle.Gradient = False
        Me.ChartControl.BackStyle.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.ChartControl.BorderStyle.Color = System.Drawing.Color.Black
        Me.ChartControl.BorderStyle.LineStyle = xPlanToolkit.Drawing.Format.Border.BorderLineStyle.None
        Me.ChartControl.BorderStyle.Style = xPlanToolkit.Drawing.Format.Border.BorderStyle.[False]
        Me.ChartControl.BorderStyle.Width = 1!
        Me.ChartControl.DrawStyle.Effect_3D = False
        Me.ChartControl.DrawStyle.Gallery = xPlanToolkit.Drawing.Style.Chart.GalleryType.Linear
        Me.ChartControl.DrawStyle.IstogramStyle.Gradient = True
        Me.ChartControl.DrawStyle.IstogramStyle.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.ChartControl.DrawStyle.Legend = True
        Me.ChartControl.DrawStyle.LegendWidth = 100!
        Me.ChartControl.DrawStyle.MarginStyle.All = 0!
        Me.ChartControl.DrawStyle.MarginStyle.Bottom = 0!
        Me.ChartControl.DrawStyle.MarginStyle.Left = 0!
        Me.ChartControl.DrawStyle.MarginStyle.Right = 0!
        Me.ChartControl.DrawStyle.MarginStyle.Top = 0!
        Me.ChartControl.DrawStyle.PieStyle.Border = False
        Me.ChartControl.DrawStyle.PieStyle.Depth = 16!
        Me.ChartControl.ForeColor = System.Drawing.Color.Gray
        Me.ChartControl.GridStyle.AxisXStyle = AxisStyle1
        Me.ChartControl.GridStyle.AxisYStyle = AxisStyle2
        Me.ChartControl.GridStyle.BottomColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.ChartControl.GridStyle.LineColor = System.Drawing.Color.LightGray
        Me.ChartControl.GridStyle.TopColor = System.Drawing.Color.Azure
        Me.ChartControl.LabelStyle.AutoColor = False
        Me.ChartControl.LabelStyle.Color = System.Drawing.Color.Navy
        Me.ChartControl.LabelStyle.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic)
        Me.ChartControl.LabelStyle.Format = xPlanToolkit.Drawing.Style.Chart.LabelStyle.LabelFormatType.[default]
        Me.ChartControl.LabelStyle.Visible = True
        Me.ChartControl.Location = New System.Drawing.Point(0, 29)
        Me.ChartControl.Name = "ChartControl"
        Me.ChartControl.Size = New System.Drawing.Size(567, 397)
        Me.ChartControl.TabIndex = 5
        Me.ChartControl.TitleStyle.Color = System.Drawing.Color.Navy
        Me.ChartControl.TitleStyle.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ChartControl.TitleStyle.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(399, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Serie:"
        '
        'cmbSeries
        '
        Me.cmbSeries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeries.FormattingEnabled = True
        Me.cmbSeries.Location = New System.Drawing.Point(439, 4)
        Me.cmbSeries.Name = "cmbSeries"
        Me.cmbSeries.Size = New System.Drawing.Size(49, 21)
        Me.cmbSeries.TabIndex = 8
        '
        'btnDelete
        '
        Me.btnDelete.BackgroundImage = CType(resources.GetObject("btnDelete.BackgroundImage"), System.Drawing.Image)
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(494, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 23)
        Me.btnDelete.TabIndex = 9
        Me.btnDelete.Text = "Elimina"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = CType(resources.GetObject("btnAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(260, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Inserisci"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'RecessedForYear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.cmbSeries)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.ChartControl)
        Me.Controls.Add(Me.TrendColor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.Label1)
        Me.Name = "RecessedForYear"
        Me.Size = New System.Drawing.Size(567, 426)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtYear As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TrendColor As xPlanToolkit.Windows.Form.ColorBox
    Friend WithEvents ChartControl As xPlanToolkit.Windows.Form.Chart
    Friend WithEvents btnAdd As DataPLAN_SDK.Controls.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSeries As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelete As DataPLAN_SDK.Controls.Button

End Class
End Namespace
