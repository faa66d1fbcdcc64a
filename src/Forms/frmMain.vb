' Main form that takes its title from a library setting and shows one statistic view at a time in
' a panel, chosen through a combo box. Selecting an entry disposes the current view and adds a new
' instance, so each switch starts from a freshly built control.
Option Strict On
Option Explicit On
Option Infer Off

Imports xPlanToolkit.Windows.Form

Namespace Forms
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Recupera il titolo
        Me.Text = StatisticLibrary.Rules.Setting.Common.EntityDescription

        ' Setting the index raises SelectedIndexChanged when it differs from the current one,
        ' which builds the first view at load.
        cmbStatistic.SelectedIndex = 0
    End Sub

    Private Sub cmbStatistic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStatistic.SelectedIndexChanged
        Try
            ' Resetta il data entry; the removed view is disposed, with its window handles.
            Do While pnlControl.Controls.Count > 0
                ' Disposing a control removes it from its parent's collection, so this loop ends
                ' once the panel is empty.
                pnlControl.Controls(0).Dispose()
            Loop
            pnlControl.Controls.Clear()

            ' Any index other than 0 or 1 leaves the panel empty.
            Select Case cmbStatistic.SelectedIndex
                Case 0
                    pnlControl.Controls.Add(New StatisticLibrary.Controls.RecessedForYear())
                Case 1
                    pnlControl.Controls.Add(New StatisticLibrary.Controls.RecessedTotal())
            End Select
        Catch ex As Exception
            ' Visualizza il messaggio di errore
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    
End Class
End Namespace
