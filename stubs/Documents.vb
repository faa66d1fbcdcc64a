' Stand-in for the outside SDK's document filter and typed document table
' (DataPLAN_SDK.Rules.Common.Contability, DataPLAN_SDK.Data.Common) and for the outside accounting
' library's document list (ContabilityLibrary.Rules.Document), which can't be had. The documents
' are read from an XML file in the table's own ReadXml/WriteXml format, whose path the
' application's configuration names under the appSettings key DocumentsFile.
Namespace DataPLAN_SDK.Rules.Common.Contability
    Public Class SearchFilter
        ' 0 takes every flow.
        Public Property IdFlow As Integer
        ' Both bounds are inclusive; left unset, they bound nothing.
        Public Property DocumentDateFrom As Date = Date.MinValue
        Public Property DocumentDateTo As Date = Date.MaxValue
    End Class
End Namespace

Namespace DataPLAN_SDK.Data.Common
    Public Class ContabilityDocumentDataTable
        Inherits DataTable
        Implements IEnumerable

        Public Sub New()
            MyBase.New("ContabilityDocument")
            Columns.Add("DocumentDate", GetType(Date))
            Columns.Add("IdFlow", GetType(Integer))
            Columns.Add("InTotalIva", GetType(Double))
            Columns.Add("OutTotalIva", GetType(Double))
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(ContabilityDocumentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ContabilityDocumentRow(builder)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Rows.GetEnumerator()
        End Function
    End Class

    Public Class ContabilityDocumentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property DocumentDate As Date
            Get
                Return CDate(Me("DocumentDate"))
            End Get
        End Property

        ' 1 is income, 2 is expense.
        Public ReadOnly Property IdFlow As Integer
            Get
                Return CInt(Me("IdFlow"))
            End Get
        End Property

        Public ReadOnly Property InTotalIva As Double
            Get
                Return CDbl(Me("InTotalIva"))
            End Get
        End Property

        Public ReadOnly Property OutTotalIva As Double
            Get
                Return CDbl(Me("OutTotalIva"))
            End Get
        End Property
    End Class
End Namespace

Namespace ContabilityLibrary.Rules
    Public Class Document
        Public Shared Function ContabilityDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable
            Dim stored As New DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable
            stored.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, System.Configuration.ConfigurationManager.AppSettings("DocumentsFile")))

            Dim documents As New DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable
            For Each row As DataPLAN_SDK.Data.Common.ContabilityDocumentRow In stored
                If row.DocumentDate >= filter.DocumentDateFrom AndAlso row.DocumentDate <= filter.DocumentDateTo AndAlso (filter.IdFlow = 0 OrElse row.IdFlow = filter.IdFlow) Then
                    documents.ImportRow(row)
                End If
            Next
            Return documents
        End Function
    End Class
End Namespace
