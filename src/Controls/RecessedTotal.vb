' User control that, on request, loads accounting documents, nets their VAT-inclusive totals per
' calendar year and plots the yearly results as one chart series. The constructor prepares an
' empty chart and progress list. The button handler then runs three steps in order (fetch,
' aggregate, draw), and each step is tracked by a progress item that it looks up by position. A
' Hashtable keyed by year carries the running totals from the aggregation step to the drawing
' step. Option Strict is not set, so the arithmetic on the Hashtable values is late-bound.
Option Explicit On
Option Infer Off

Imports xPlanToolkit.Windows.Form

Namespace Controls
Public Class RecessedTotal

#Region "Constructors"

    ''' <summary>
    ''' Docking to Fill lets the control occupy whatever panel hosts it, and the chart and progress
    ''' list start empty so no stale series or steps are shown before the first run.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        Dock = DockStyle.Fill

        ' Pulisce il grafico
        ChartControl.Series.Clear()

        ChartControl.GridStyle.AxisXStyle.Caption = False
        ChartControl.GridStyle.AxisYStyle.Caption = False

        ' Resetta le voci di progressione
        prgList.Items.Clear()
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Work starts only after the user confirms, but the Finally block restores the cursor and
    ''' re-enables the button in every case, including when the user declines or a step throws.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Try
            If MessageBox.Dialog.Show("L'operazione potrebbe richiedere alcuni minuti, procedere?", "Elaborazione statistica...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Information) = Windows.Forms.DialogResult.Yes Then
                Me.ParentForm.Cursor = Cursors.WaitCursor
                btnDone.Enabled = False

                ' Resetta le voci di progressione
                prgList.Items.Clear()

                ' Pulisce il grafico
                ChartControl.Series.Clear()

                ' The three items must be added in this order, because the steps below fetch them
                ' back by index 0, 1 and 2; clearing the list first keeps those indexes valid on
                ' every rerun.
                Dim objItem As PregressList.ProgressListItem

                ' Reperimento documenti da elaborare
                objItem = Me.prgList.Items.GetNewItem(PregressList.ProgressListItem.ItemStatus.Waiting)
                objItem.Text = "Reperimento dati"
                Me.prgList.Items.AddItem(objItem, True)

                ' Elaborazione
                objItem = Me.prgList.Items.GetNewItem(PregressList.ProgressListItem.ItemStatus.Waiting)
                objItem.Text = "Elaborazione dati"
                Me.prgList.Items.AddItem(objItem, True)

                ' Presentazione
                objItem = Me.prgList.Items.GetNewItem(PregressList.ProgressListItem.ItemStatus.Waiting)
                objItem.Text = "Presentazione dati"
                Me.prgList.Items.AddItem(objItem, True)

                ' Reperimento documenti da elaborare ---------------------------------------------------------------------------------------
                objItem = Me.prgList.Items.Items(0)
                objItem.Status = PregressList.ProgressListItem.ItemStatus.Running : objItem.Value = 50
                ' Documents are fetched with the filter's IdFlow set to 0; the first item is set
                ' to 50 before the query and to 100 after it, since the call reports no progress
                ' of its own.
                Dim objSearchFilter As New DataPLAN_SDK.Rules.Common.Contability.SearchFilter
                objSearchFilter.IdFlow = 0
                Dim dtDocument As DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable = ContabilityLibrary.Rules.Document.ContabilityDocumentGetList(objSearchFilter)
                objItem.Value = 100 : objItem.Status = PregressList.ProgressListItem.ItemStatus.Completed

                ' Elaborazione ---------------------------------------------------------------------------------------
                objItem = Me.prgList.Items.Items(1)
                objItem.Status = PregressList.ProgressListItem.ItemStatus.Running

                Dim objHash As New System.Collections.Hashtable
                objItem.ProgressMaximum = dtDocument.Rows.Count
                Dim objDate As DateTime
                ' Flow 1 adds InTotalIva and flow 2 subtracts OutTotalIva. For example, a year
                ' with a flow-1 document of 100 and a flow-2 document of 40 ends at 60. Documents
                ' of any other flow leave the totals unchanged, and a year whose documents all
                ' have other flows gets no key and no point.
                For Each drwDocument As DataPLAN_SDK.Data.Common.ContabilityDocumentRow In dtDocument
                    objDate = drwDocument.DocumentDate
                    If Not objHash.ContainsKey(objDate.Year) Then
                        ' Prima iterazione...
                        Select Case drwDocument.IdFlow
                            Case 1
                                objHash.Add(objDate.Year, drwDocument.InTotalIva)
                            Case 2
                                objHash.Add(objDate.Year, drwDocument.OutTotalIva * -1.0R)
                        End Select
                    Else
                        Select Case drwDocument.IdFlow
                            Case 1
                                objHash(objDate.Year) = objHash(objDate.Year) + drwDocument.InTotalIva
                            Case 2
                                objHash(objDate.Year) = objHash(objDate.Year) - drwDocument.OutTotalIva
                        End Select
                    End If
                    ' The counter advances for every row, skipped ones included, so it reaches
                    ' ProgressMaximum when the loop ends.
                    objItem.Value += 1
                Next
                objItem.Status = PregressList.ProgressListItem.ItemStatus.Completed


                ' Presentazione ---------------------------------------------------------------------------------------
                objItem = Me.prgList.Items.Items(2)
                objItem.Status = PregressList.ProgressListItem.ItemStatus.Running
                objItem.ProgressMaximum = objHash.Count
                Dim objPoint As xPlanToolkit.Common.Controls.Chart.Point

                Dim objSerie As xPlanToolkit.Common.Controls.Chart.PointCollection = ChartControl.Series.AddSerie("Andamento totale")
                objSerie.Color = Drawing.Color.Navy

                ' Points are added between BeginUpDate and EndUpDate so the chart is updated once
                ' for the whole series.
                ChartControl.BeginUpDate()

                ' Inizializza la collection di punti
                ' A Hashtable keeps no key order, so the years are sorted to reach the series in
                ' chronological order.
                Dim objKeys As New System.Collections.ArrayList(objHash.Keys)
                objKeys.Sort()
                For Each objKey As Object In objKeys
                    objPoint = objSerie.GetNewPoint()
                    ' Inizializza il punto
                    objPoint.X = objKey
                    objPoint.Y = objHash(objKey)
                    objPoint.Caption = objKey
                    objSerie.AddPoint(objPoint)
                    objItem.Value += 1
                Next

                ChartControl.EndUpDate()
                objItem.Status = PregressList.ProgressListItem.ItemStatus.Completed
            End If
        Catch ex As Exception
            ' Visualizza il messaggio di errore
            MessageBox.Dialog.Show(ex)
        Finally
            Me.ParentForm.Cursor = Cursors.Default
            btnDone.Enabled = True
        End Try

    End Sub

#End Region

End Class
End Namespace
