' Sets up and drives a form for recording catheter insertion and removal times. On load it checks
' the catheterlist table in the configured database directory and sets patient labels, default
' dates and combo selections. It then loads the full list and the per-entry list. Each list is
' reached through a property that returns its spread control's active sheet. Init clears the entry
' fields between records and sets isHandlingInput around its own edits to the time boxes.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmCatheterMng
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each sheet property returns the active sheet of its spread control, so callers always work
    ''' on the sheet currently shown.
    ''' </summary>
    Private ReadOnly Property ListSheet As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property
    Private ReadOnly Property AllListSheet As FarPoint.Win.Spread.SheetView
        Get
            Return sprAllList.ActiveSheet
        End Get
    End Property
    Private ReadOnly Property CatheterSheet As FarPoint.Win.Spread.SheetView
        Get
            Return sprTongList.ActiveSheet
        End Get
    End Property
    Private Cmodel As New CatheterModel
    ''' <summary>
    ''' Set True only while Init blanks the time boxes, so those text changes are marked as made by
    ''' code rather than typed.
    ''' </summary>
    Private isHandlingInput As Boolean = False

    Sub New()
        InitializeComponent()

        SpreadSetCursor(Me)

        ' Only a left click on the first header row sorts the full list; it then repaints and
        ' hides cmbSearch.
        AddHandler sprAllList.CellClick, Sub(s As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
                                             If e.ColumnHeader Then
                                                 With AllListSheet
                                                     If e.Button = MouseButtons.Left And e.ColumnHeader AndAlso e.ActualRowLayoutIndex = 0 Then
                                                         SpreadSort(sprAllList, e)
                                                         sprAllList.Refresh()
                                                         cmbSearch.Visible = False
                                                     End If
                                                 End With
                                             End If
                                         End Sub
        Ictl = New CtlRepository
    End Sub

    Private Sub frmCatheterMng_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me)
        ' Environment_Setting fills dates and combo defaults before the two list loads run.
        Environment_Setting()
        TableExist(myCon, "", WSREC.DBDir, "catheterlist", True)
        ' The tags let the one shared TextChanged handler tell the insert-time box from the
        ' remove-time box.
        Me.txtiTime.Tag = "iTime"
        Me.txtrTime.Tag = "rTime"
        AddHandler txtiTime.TextChanged, AddressOf textBoxTime_TextChanged
        AddHandler txtrTime.TextChanged, AddressOf textBoxTime_TextChanged
        ListAllLoad("1")
        ListLoad()

        ' With no saved rows and no patient chart, the user is warned. The close is posted through
        ' BeginInvoke so it runs after Load finishes. Users whose Bu is "06" keep the form open.
        If AllListSheet.RowCount = 0 AndAlso Chart = "" Then
            Msg("유치도뇨관 삽입을 입력한 기록이 없습니다. 환자를 선택한 후 폼을 열어주세요!!", MessageBoxButtons.OK, 1, "")
            If CurrentUser.Bu <> "06" Then
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the date editor's Today button by setting today's date.
    ''' </summary>
    Private Sub OnDateEditButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim dateEdit As DevExpress.XtraEditors.DateEdit = TryCast(sender, DevExpress.XtraEditors.DateEdit)
        If dateEdit IsNot Nothing Then
            'Today버튼을 클릭하면, 달력에 오늘 날짜를 전달 
            If e.Button.Caption = "Today" Then
                dateEdit.DateTime = Date.Today
            End If
        End If
    End Sub

    ''' <summary>
    ''' With a chart the patient labels are filled; without one they are cleared.
    ''' </summary>
    Private Sub Environment_Setting()
        If Chart <> "" Then
            NewChartSet(Chart)
        Else
            lblChart.Text = ""
            lblSuName.Text = ""
            lblBirth.Text = ""
            lblGender.Text = ""
            lblIbYmd.Text = ""
            lblBsCode.Text = ""
        End If
        chk01.Checked = True
        dti_insertYmd.Value = Date.Now
        dti_removeYmd.Value = Nothing
        txtrTime.Text = Nothing


        ' Patient columns are hidden in the per-entry list because one patient is shown in the
        ' labels.
        ListSheet.Columns("수진자명").Visible = False
        ListSheet.Columns("성별").Visible = False
        ListSheet.Columns("나이").Visible = False
        ListSheet.Columns("병실").Visible = False
        ListSheet.Columns("입원일자").Visible = False

        ComboSet_Station(cmbBs, True)
        ComboSet_Doctor(cmbJinchal, Date.Now.ToString("yyyyMMdd"), True, False, False)

        ' When Jinchal is not "00", the station combo is matched on the second space-separated
        ' token. For example, an item " W3" splits into "" and "W3". A match locks the combo to
        ' that station.
        If CurrentUser.Bu = "11" Then   '재활병원이면 기본값을 사용자 부서로
            If CurrentUser.Jinchal = "00" Then
                cmbBs.SelectedIndex = 0
            Else
                Dim bs As String = bsBaseNameSeek("1", CurrentUser.Jinchal)
                For i As Integer = 0 To cmbBs.Properties.Items.Count - 1
                    Dim tempArr As String() = cmbBs.Properties.Items(i).ToString().Split(" "c) ' 공백으로 분리
                    If tempArr.Length > 1 AndAlso tempArr(1) = bs Then '공백이 맨앞이인덱스 0부터 코드값 1부터이므로
                        cmbBs.SelectedIndex = i
                        cmbBs.Enabled = False
                        Exit For
                    End If
                Next
            End If
        ElseIf CurrentUser.Bu = "06" Then '장기요양
            cmbBs.SelectedIndex = 0
            Dim jId As String = CurrentUser.Jinchal
            For i As Integer = 0 To cmbJinchal.Properties.Items.Count - 1
                Dim tempArr As String() = cmbJinchal.Properties.Items(i).ToString().Split(" "c) ' 공백으로 분리
                If tempArr.Length > 1 AndAlso tempArr(0) = jId Then '장기요양 사번
                    cmbJinchal.SelectedIndex = i
                    Exit For
                End If
            Next
        Else
            cmbBs.SelectedIndex = 0
            cmbJinchal.SelectedIndex = 0
        End If

        ' The search and statistics ranges both default to one month back through now.
        dti_Symd.Value = Date.Now.AddMonths(-1)
        dtiTongSymd.Value = Date.Now.AddMonths(-1)

        dti_Eymd.Value = Date.Now
        dtiTongEymd.Value = Date.Now
        '통계시작
        CatheterSheet.RowCount = 0

    End Sub

    ''' <summary>
    ''' Resets the entry fields for a new record, reloads the list and returns focus to the insert
    ''' date.
    ''' </summary>
    Private Sub Init()
        ListSheet.RowCount = 0
        dti_insertYmd.Value = Date.Now
        dti_removeYmd.Value = Nothing
        lblAuto.Text = ""

        isHandlingInput = True

        txtiTime.Text = ""
        txtrTime.Text = ""
        isHandlingInput = False

        '리스트
        ListLoad()

        '포커스
        dti_insertYmd.Focus()
    End Sub

End Class
