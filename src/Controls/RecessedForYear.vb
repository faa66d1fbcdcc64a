' A user control that charts, for a chosen year, the monthly net VAT of the accounting documents:
' incoming totals are added and outgoing totals subtracted. The add button loads that year's
' documents, sums them by month into a hashtable, fills empty months with zero and appends one
' chart series named after the year. cmbSeries_Fill rebuilds the combo from the chart's series
' after each change, so combo indexes match series positions, which the delete button relies on.
Imports DataPLAN_SDK.Rules.Common.Contability
Imports DataPLAN_SDK.Data.Common
Imports xPlanToolkit.Windows.Form
Imports xPlanToolkit.Drawing.Drawing2D
Imports xPlanToolkit.Common.Controls.Chart

Namespace Controls
Public Class RecessedForYear

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Dock = DockStyle.Fill

        Me.ChartControl.Series.Clear()
        Me.ChartControl.GridStyle.AxisXStyle.Caption = False
        Me.txtYear.Value = Today().Year
        Me.txtYear.ValueOnError = Today().Year
        ' With no series yet, Elimina starts disabled.
        cmbSeries_Fill()


    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Me.ParentForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The control stays disabled while data loads, and the Finally block restores it and
            ' the cursor even when the query throws.
            Me.Enabled = False

            Dim filter As New SearchFilter
            ' Both strings are parsed with the current culture, so the "31/12/" bound needs a
            ' day-first date format.
            filter.DocumentDateFrom = DateTime.Parse("01/01/" & txtYear.Value)
            filter.DocumentDateTo = DateTime.Parse("31/12/" & txtYear.Value)
            filter.IdFlow = 0
            Dim documents As ContabilityDocumentDataTable = ContabilityLibrary.Rules.Document.ContabilityDocumentGetList(filter)


            Dim hash As New Hashtable
            Dim DocumentDate As Date
            For Each row As ContabilityDocumentRow In documents.Rows
                DocumentDate = row.DocumentDate
                ' The first row of each month takes the Add branch.
                If Not hash.ContainsKey(DocumentDate.Month) Then
                    ' Only flows 1 and 2 are summed. A row of another flow adds no key, so a later
                    ' row of flow 1 or 2 in that month still takes the Add branch. Example: March
                    ' rows of flow 1 with 100 and flow 2 with 40 give March 60.
                    Select Case row.IdFlow
                        Case 1
                            hash.Add(DocumentDate.Month, row.InTotalIva)
                        Case 2
                            hash.Add(DocumentDate.Month, row.OutTotalIva * -1)
                    End Select
                Else
                    Select Case row.IdFlow
                        Case 1
                            hash.Item(DocumentDate.Month) += row.InTotalIva
                        Case 2
                            hash.Item(DocumentDate.Month) -= row.OutTotalIva
                    End Select
                End If
            Next

            ' The series is named by the year, so adding the same year twice gives two series.
            Dim series As PointCollection = ChartControl.Series.AddSerie(txtYear.Value)
            series.Color = TrendColor.Value

            Dim month As Integer
            For month = 1 To 12
                ' Months with no documents get 0, so every series has twelve points.
                If Not hash.ContainsKey(month) Then hash.Add(month, 0)
            Next


            ChartControl.BeginUpDate()

            Dim Chiave As Object
            Dim point As Point
            ' A Hashtable keeps no key order, so the months are sorted to reach the series from
            ' January to December.
            Dim keys As New ArrayList(hash.Keys)
            keys.Sort()
            For Each Chiave In keys
                point = series.GetNewPoint
                point.X = Chiave
                point.Y = hash.Item(Chiave)
                ' Year 1 only serves to build a date, whose month abbreviation in the current
                ' culture becomes the label.
                point.Caption = New Date(1, Chiave, 1).ToString("MMM")
                series.AddPoint(point)
            Next
            ChartControl.EndUpDate()

            cmbSeries_Fill()
            ' Picks a new colour for the next series.
            TrendColor.Value = Color.GetRandom(0)


        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.ParentForm.Cursor = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete is only enabled when a series exists.
        Me.ChartControl.Series.RemoveAt(cmbSeries.SelectedIndex)
        cmbSeries_Fill()
    End Sub

    Public Sub cmbSeries_Fill()
        Try
            cmbSeries.Items.Clear()

            For Each series As PointCollection In ChartControl.Series
                cmbSeries.Items.Add(series.Name)
            Next
            If ChartControl.Series.Count > 0 Then
                cmbSeries.SelectedIndex = 0
                btnDelete.Enabled = True
            Else
                btnDelete.Enabled = False
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

End Class
End Namespace
