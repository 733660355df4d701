Imports ComPublic.Com
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' Drives a patient-state filter from checkboxes: SetCheckBoxes labels them, GetCharts builds the
''' lookup and the filtered chart list, and ExistingChart is then checked for each row.
''' </summary>
Public Class PatientStateManager
    Private ReadOnly _checkBoxes As List(Of CheckBoxX)
    Private _lookupPs As ILookup(Of String, PatientstateModel) '주의 : 신규 환자도 2002Ps 가 있을 수 있음
    Private _existingChecked As Boolean

    Public Sub New(checkBoxes As List(Of CheckBoxX))
        _checkBoxes = checkBoxes
    End Sub

    Public Sub SetCheckBoxes()
        ' Slot 0 of PStateArr is skipped, so name i labels checkbox i-1; the list must hold at
        ' least PStateArr.Count-1 boxes, and an empty name hides its box.
        For i = 1 To BaseListR.PStateArr.Count - 1
            Dim psName = BaseListR.PStateArr(i)
            Dim ctCb = _checkBoxes(i - 1)

            ctCb.Visible = psName <> ""
            ctCb.Text = psName
        Next
    End Sub

    ''' <summary>
    ''' Also caches the answer for ExistingChart, so call this before ExistingChart.
    ''' </summary>
    Public Function ExistingChecked() As Boolean
        _existingChecked = _checkBoxes.Exists(Function(x) x.Checked)
        Return _existingChecked
    End Function

    Public Function GetCharts(ymd As String) As IEnumerable(Of String)
        Dim ctdLatestPs As List(Of PatientstateModel) = PatientstateModel.GetLatestModels(ymd)
        _lookupPs = ctdLatestPs.ToLookup(Function(x) GetKey(x.chart, x.ibymd))

        ' A checked box i-1 requires character i of value to be 1: with boxes 1 and 3 checked,
        ' value 101 passes and 110 fails, and a value that is too short also fails because Mid
        ' returns an empty string.
        Return ctdLatestPs.FindAll(Function(x)
                                       For i = 1 To _checkBoxes.Count
                                           If _checkBoxes(i - 1).Checked AndAlso Mid(x.value, i, 1) <> "1" Then Return False
                                       Next

                                       Return True
                                   End Function).Select(Function(x) x.chart)
    End Function

    ''' <summary>
    ''' When no box is checked, every chart passes; otherwise GetCharts must run first, and a key
    ''' missing from the lookup gives an empty group, so the result is False.
    ''' </summary>
    Public Function ExistingChart(chart As String, ibymd As String) As Boolean
        If Not _existingChecked Then Return True

        Return _lookupPs(GetKey(chart, ibymd)).Count > 0
    End Function

    Private Function GetKey(chart As String, ibYmd As String) As String
        Return $"{chart},{ibYmd}"
    End Function
End Class
