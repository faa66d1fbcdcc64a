' The main window and its two statistics, driven as the host program opens them, on the documents
' in Documents.xml.
Public Class FrmMainTests

    <Fact>
    Public Sub MainWindowShowsTheEntityAndSwitchesViews()
        Using main As Forms.frmMain = OpenMain()
            Assert.Equal("Studio Verdi", main.Text)
            Assert.IsType(Of Controls.RecessedForYear)(Assert.Single(main.pnlControl.Controls.Cast(Of Control)()))

            main.cmbStatistic.SelectedItem = "Andamento totale"
            Assert.IsType(Of Controls.RecessedTotal)(Assert.Single(main.pnlControl.Controls.Cast(Of Control)()))

            main.cmbStatistic.SelectedItem = "Andamento per anno"
            Assert.IsType(Of Controls.RecessedForYear)(Assert.Single(main.pnlControl.Controls.Cast(Of Control)()))
        End Using
    End Sub

    <Fact>
    Public Sub PerYearAddsAMonthlyBalanceSeriesPerYearAndDeletesThem()
        Using main As Forms.frmMain = OpenMain()
            Dim view As Controls.RecessedForYear = CType(main.pnlControl.Controls(0), Controls.RecessedForYear)
            Assert.False(view.btnDelete.Enabled)

            Dim colour As Drawing.Color = view.TrendColor.Value
            view.txtYear.Text = "2025"
            Assert.Empty(Answering(DialogResult.OK, AddressOf view.btnAdd.PerformClick))

            ' The months run from January to December. March holds an expense and a document of
            ' another flow; July balances to 0 before its last document; 1 January and 31 December
            ' are inside the year.
            Dim serie As xPlanToolkit.Common.Controls.Chart.PointCollection = Assert.Single(view.ChartControl.Series)
            Assert.Equal("2025", serie.Name)
            Assert.Equal(colour, serie.Color)
            Assert.NotEqual(colour, view.TrendColor.Value)
            Assert.Equal(Enumerable.Range(1, 12), serie.Select(Function(point) CInt(point.X)))
            Assert.Equal({169.5, 0, -100, 0, 0, 0, 40, 0, 0, 0, 0, 10}, serie.Select(Function(point) point.Y))
            Assert.Equal("gen", serie.First().Caption)
            Assert.Equal("dic", serie.Last().Caption)

            ' An empty year charts the current year, which has no documents.
            view.txtYear.Text = ""
            Assert.Empty(Answering(DialogResult.OK, AddressOf view.btnAdd.PerformClick))
            Dim current As String = Today.Year.ToString()
            Assert.Equal({"2025", current}, view.cmbSeries.Items.Cast(Of String)())
            Assert.All(view.ChartControl.Series(1), Sub(point) Assert.Equal(0, point.Y))
            Assert.Equal(12, view.ChartControl.Series(1).Count)

            view.cmbSeries.SelectedIndex = 0
            view.btnDelete.PerformClick()
            Assert.Equal(current, Assert.Single(view.ChartControl.Series).Name)
            Assert.Equal({current}, view.cmbSeries.Items.Cast(Of String)())

            view.btnDelete.PerformClick()
            Assert.Empty(view.ChartControl.Series)
            Assert.Empty(view.cmbSeries.Items)
            Assert.False(view.btnDelete.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PerYearShowsAnErrorAndStaysUsableWhenTheYearIsNoDate()
        Using main As Forms.frmMain = OpenMain()
            Dim view As Controls.RecessedForYear = CType(main.pnlControl.Controls(0), Controls.RecessedForYear)
            view.txtYear.Text = "99999"
            Assert.Equal({"Errore"}, Answering(DialogResult.OK, AddressOf view.btnAdd.PerformClick))
            Assert.Empty(view.ChartControl.Series)
            Assert.True(view.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TotalChartsTheBalanceOfEachYearOnlyWhenConfirmed()
        Using main As Forms.frmMain = OpenMain()
            main.cmbStatistic.SelectedIndex = 1
            Dim view As Controls.RecessedTotal = CType(main.pnlControl.Controls(0), Controls.RecessedTotal)

            Assert.Equal({"Elaborazione statistica..."}, Answering(DialogResult.Yes, AddressOf view.btnDone.PerformClick))
            ' The years run in order; 2023 holds only a document of another flow, so it has no bar.
            Dim serie As xPlanToolkit.Common.Controls.Chart.PointCollection = Assert.Single(view.ChartControl.Series)
            Assert.Equal("Andamento totale", serie.Name)
            Assert.Equal({"2024", "2025"}, serie.Select(Function(point) point.Caption))
            Assert.Equal({200, 119.5}, serie.Select(Function(point) point.Y))
            Assert.Equal(3, view.prgList.Items.Items.Count)
            Assert.All(view.prgList.Items.Items, Sub(item) Assert.Equal(xPlanToolkit.Windows.Form.PregressList.ProgressListItem.ItemStatus.Completed, item.Status))
            Assert.True(view.btnDone.Enabled)

            Assert.Equal({"Elaborazione statistica..."}, Answering(DialogResult.No, AddressOf view.btnDone.PerformClick))
            Assert.Same(serie, Assert.Single(view.ChartControl.Series))
            Assert.Equal(2, serie.Count)
            Assert.True(view.btnDone.Enabled)
        End Using
    End Sub

    ' Opens the main window as the host program does, in the Italian culture that reads the views'
    ' day-first dates.
    Private Shared Function OpenMain() As Forms.frmMain
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Dim main As New Forms.frmMain()
        main.Show()
        Return main
    End Function

    ' Runs the action while a timer answers each message box it opens, as a user would; returns the
    ' boxes' captions.
    Private Shared Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If box.GetType().Name = "MessageBoxForm" AndAlso box.DialogResult = DialogResult.None Then
                                               captions.Add(box.Text)
                                               box.DialogResult = answer
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return captions
    End Function

End Class
