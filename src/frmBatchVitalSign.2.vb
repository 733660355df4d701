' Resolves a fixed, ordered list of vital-sign and fluid column tags to column indexes on the "조회"
' sheet of sprList.
Partial Public Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            ' The sheet is looked up by name on every access.
            Return sprList.Sheets("조회")
        End Get
    End Property

    Private ReadOnly Property ValueColumnTags As String()
        Get
            Return {"혈압(고)", "혈압(저)", "맥박", "호흡", "체온", "체중", "신장", "BMI", "BST", "SPO2", "InTake", "Urine", "Stools", "TotalFluids", "Blood", "Aspiration", "Drainage", "Vomitus", "비고"}
        End Get
    End Property

    Private Function GetValueColumns() As Integer()
        ' The returned indexes keep the order of ValueColumnTags, one per tag.
        Return ValueColumnTags.Select(Function(tag) Sv.Columns(tag).Index).ToArray()
    End Function
End Class
