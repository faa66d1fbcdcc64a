' Stand-in for the outside UI toolkit's progress list (xPlanToolkit.Windows.Form.PregressList),
' which can't be had: it paints each item's text, status and progress, and repaints when an item
' changes.
Namespace xPlanToolkit.Windows.Form.PregressList
    Public Class ProgressList
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Items = New ProgressListItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As ProgressListItemCollection
        Public ReadOnly Property BackStyle As New xPlanToolkit.Drawing.Format.Background
        Public ReadOnly Property CaptionStyle As New xPlanToolkit.Drawing.Style.Chart.LabelStyle

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For index As Integer = 0 To Items.Items.Count - 1
                Dim item As ProgressListItem = Items.Items(index)
                Dim top As Integer = index * (Font.Height + 8)
                e.Graphics.DrawString(item.Text & " (" & item.Status.ToString() & ")", Font, Brushes.Black, 0, top)
                e.Graphics.DrawRectangle(Pens.Gray, 0, top + Font.Height, Width - 1, 5)
                e.Graphics.FillRectangle(Brushes.Green, 0, top + Font.Height, CSng((Width - 1) * Math.Min(item.Value, item.ProgressMaximum) / Math.Max(item.ProgressMaximum, 1)), 5)
            Next
        End Sub
    End Class

    Public Class ProgressListItemCollection
        Private ReadOnly owner As ProgressList

        Friend Sub New(ByVal owner As ProgressList)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Items As New List(Of ProgressListItem)

        Public Sub Clear()
            Items.Clear()
            owner.Invalidate()
        End Sub

        Public Function GetNewItem(ByVal status As ProgressListItem.ItemStatus) As ProgressListItem
            Return New ProgressListItem(owner) With {.Status = status}
        End Function

        Public Sub AddItem(ByVal item As ProgressListItem, ByVal redraw As Boolean)
            Items.Add(item)
            If redraw Then owner.Invalidate()
        End Sub
    End Class

    Public Class ProgressListItem
        Public Enum ItemStatus
            Waiting
            Running
            Completed
        End Enum

        Private ReadOnly owner As ProgressList
        Private textValue As String
        Private statusValue As ItemStatus
        Private progressValue As Integer
        Private maximumValue As Integer = 100

        Friend Sub New(ByVal owner As ProgressList)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(ByVal value As String)
                textValue = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Status As ItemStatus
            Get
                Return statusValue
            End Get
            Set(ByVal value As ItemStatus)
                statusValue = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return progressValue
            End Get
            Set(ByVal value As Integer)
                progressValue = value
                owner.Invalidate()
            End Set
        End Property

        Public Property ProgressMaximum As Integer
            Get
                Return maximumValue
            End Get
            Set(ByVal value As Integer)
                maximumValue = value
                owner.Invalidate()
            End Set
        End Property
    End Class
End Namespace
