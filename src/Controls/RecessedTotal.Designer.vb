Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecessedTotal
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim AxisStyle1 As xPlanToolkit.Drawing.Style.Chart.AxisStyle = New xPlanToolkit.Drawing.Style.Chart.AxisStyle
        Dim AxisStyle2 As xPlanToolkit.Drawing.Style.Chart.AxisStyle = New xPlanToolkit.Drawing.Style.Chart.AxisStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecessedTotal))
        Me.ChartControl = New xPlanToolkit.Windows.Form.Chart
        Me.btnDone = New DataPLAN_SDK.Controls.Button
        Me.prgList = New xPlanToolkit.Windows.Form.PregressList.ProgressList
        Me.SuspendLayout()
        '
        'ChartControl
        '
        Me.ChartControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChartControl.BackColor = System.Drawing.Color.Transparent
        Me.ChartControl.BackStyle.Gradient = False
        Me.ChartControl.BackStyle.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.ChartControl.BorderStyle.Color = System.Drawing.Color.Black
        Me.ChartControl.BorderStyle.LineStyle = xPlanToolkit.Drawing.Format.Border.BorderLineStyle.Solid
        Me.ChartControl.BorderStyle.Style = xPlanToolkit.Drawing.Format.Border.BorderStyle.None
        Me.ChartControl.BorderStyle.Width = 1.0!
        Me.ChartControl.DrawStyle.Effect_3D = False
        Me.ChartControl.DrawStyle.Gallery = xPlanToolkit.Drawing.Style.Chart.GalleryType.Istogram
        Me.ChartControl.DrawStyle.IstogramStyle.Gradient = True
        Me.ChartControl.DrawStyle.IstogramStyle.LinearGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.ChartControl.DrawStyle.Legend = False
        Me.ChartControl.DrawStyle.LegendWidth = 100.0!
        Me.ChartControl.DrawStyle.MarginStyle.All = -1.0!
        Me.ChartControl.DrawStyle.MarginStyle.Bottom = 0.0!
        Me.ChartControl.DrawStyle.MarginStyle.Left = 0.0!
        Me.ChartControl.DrawStyle.MarginStyle.Right = 30.0!
        Me.ChartControl.DrawStyle.MarginStyle.Top = 0.0!
        Me.ChartControl.DrawStyle.PieStyle.Border = False
        Me.ChartControl.DrawStyle.PieStyle.Depth = 16.0!
        Me.ChartControl.ForeColor = System.Drawing.Color.Gray
        Me.ChartControl.GridStyle.AxisXStyle = AxisStyle1
        Me.ChartControl.GridStyle.AxisYStyle = AxisStyle2
        Me.ChartControl.GridStyle.BottomColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.ChartControl.GridStyle.LineColor = System.Drawing.Color.LightGray
        Me.ChartControl.GridStyle.TopColor = System.Drawing.Color.Azure
        Me.ChartControl.LabelStyle.AutoColor = False
        Me.ChartControl.LabelStyle.Color = System.Drawing.Color.Navy
        Me.ChartControl.LabelStyle.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic)
        Me.ChartControl.LabelStyle.Format = xPlanToolkit.Drawing.Style.Chart.LabelStyle.LabelFormatType.Numeric
        Me.ChartControl.LabelStyle.Visible = True
        Me.ChartControl.Location = New System.Drawing.Point(3, 81)
        Me.ChartControl.Name = "ChartControl"
        Me.ChartControl.Size = New System.Drawing.Size(561, 342)
        Me.ChartControl.TabIndex = 6
        Me.ChartControl.TitleStyle.Color = System.Drawing.Color.Navy
        Me.ChartControl.TitleStyle.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ChartControl.TitleStyle.Text = ""
        '
        'btnDone
        '
        Me.btnDone.BackgroundImage = CType(resources.GetObject("btnDone.BackgroundImage"), System.Drawing.Image)
        Me.btnDone.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDone.ForeColor = System.Drawing.Color.White
        Me.btnDone.Location = New System.Drawing.Point(29, 3)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(91, 23)
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Avvia analisi"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'prgList
        '
        Me.prgList.BackStyle.Color = System.Drawing.Color.Transparent
        Me.prgList.BackStyle.Style = xPlanToolkit.Drawing.Format.Border.BorderStyle.None
        Me.prgList.CaptionStyle.Color = System.Drawing.Color.Navy
        Me.prgList.CaptionStyle.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic)
        Me.prgList.CaptionStyle.Text = ""
        Me.prgList.CaptionStyle.Visible = False
        Me.prgList.Location = New System.Drawing.Point(126, 3)
        Me.prgList.Name = "prgList"
        Me.prgList.Size = New System.Drawing.Size(228, 81)
        Me.prgList.TabIndex = 0
        '
        'RecessedTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ChartControl)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.prgList)
        Me.Name = "RecessedTotal"
        Me.Size = New System.Drawing.Size(567, 426)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prgList As xPlanToolkit.Windows.Form.PregressList.ProgressList
    Friend WithEvents btnDone As DataPLAN_SDK.Controls.Button
    Friend WithEvents ChartControl As xPlanToolkit.Windows.Form.Chart

End Class
End Namespace
