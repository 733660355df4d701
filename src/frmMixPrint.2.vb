' Sets up a barcode-printing form whose tab strip picks which kind of order list (수액, 투약, 주사, 첩약,
' 약카드, 표지) is shown in a spread. The constructor prepares the check and image cell types and
' empties the first three sheets. FirstSetting must run after Hanbang and PgName are assigned,
' because it uses them to choose the database directory, the window title and which tabs are
' visible. FirstSetting fills the combos first and calls ListLoad(0) last.
Imports System.Windows.Forms.Screen
Imports FarPoint.Win

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Hanbang As Boolean = False
    Public PgName As String = ""
    Friend DBNAME As String = ""

    ''' <summary>
    ''' Maps tab indexes 0 to 4 to the matching enum value; any other index, including no selection,
    ''' falls back to 표지.
    ''' </summary>
    Private ReadOnly Property TabGubun() As SelectedTab
        Get
            Select Case stabList.SelectedTabIndex
                Case 0
                    Return SelectedTab.수액
                Case 1
                    Return SelectedTab.투약
                Case 2
                    Return SelectedTab.주사
                Case 3
                    Return SelectedTab.첩약
                Case 4
                    Return SelectedTab.약카드
                Case Else
                    Return SelectedTab.표지
            End Select
        End Get
    End Property

    Private ReadOnly Property Symd() As String
        Get
            ' The fixed yyyyMMdd form keeps the string eight digits long, so comparing these
            ' strings as text follows date order.
            Return Format(dtiSymd.Value, "yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property EndDate() As String
        Get
            Return Format(dtiEymd.Value, "yyyyMMdd")
        End Get
    End Property


    Private ReadOnly Property MokGubun() As String
        Get
            Return DevExpressLib.ComboBoxEditL.Extensions.ComboBoxEditExtensions.GetValue(cmbMok)
        End Get
    End Property

    Public Sub New()

        ' Windows Form 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ChkCell = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        imgCell = New FarPoint.Win.Spread.CellType.ImageCellType
        CheckImage = GetMyImage()

        stabList.SelectedTabIndex = 0
        sprList.ActiveSheetIndex = 0
        ' Only sheets 0 to 2 are emptied here.
        For i As Integer = 0 To 2
            sprList.Sheets(i).RowCount = 0
        Next
        SetPrintMaesu()
    End Sub

    Friend Sub FirstSetting()
        SaupComboset()
        JinchalComboset()
        BDComboSet()

        ' The 투약 method flag is the fifth character of this setup value, so "ABCDY" gives "Y"; a
        ' value shorter than five characters yields "" and the flag stays "N".
        ToyakLocal = cspModCommon.modCommon.clientSetupRead("0002", "99")
        ToyakMethod = "N"

        If Trim(ToyakLocal) <> "" Then
            ToyakMethod = Mid(ToyakLocal, 5, 1)
            If Trim(ToyakMethod) = "" Then ToyakMethod = "N"
        End If

        ' The 용법 combo is filled and shown only when tab 1 is selected and the method is "Y".
        ' Otherwise it stays hidden; SetTabItemsVisible checks again on each tab change.
        If stabList.SelectedTabIndex = 1 And ToyakMethod = "Y" Then
            YongbupComboSet()
            lblYongbup.Visible = True
            cmbYongbup.Visible = True
        Else
            lblYongbup.Visible = False
            cmbYongbup.Visible = False
        End If

        ' Users with Bu "11" and a Jinchal other than "00" are locked to their own department in
        ' cmbBD.
        If Trim(CurrentUser.Bu) = "11" And Trim(CurrentUser.Jinchal) <> "00" Then
            With cmbBD
                .Text = CurrentUser.Jinchal & " " & cspModCommon.modCommon.bsBaseNameSeek("1", CurrentUser.Jinchal)
                .Enabled = False
            End With
        End If

        ' cmbBD2 is filled from cmbBD's selected value, so this must follow BDComboSet and the
        ' lock above.
        MCombox_Bsbase_sub(cmbBD2, CStr(cmbBD.SelectedValue))

        spnlGubun.Visible = TabGubun = SelectedTab.투약

        If Hanbang = False Then
            ' Inside this branch Hanbang is False, so pg is always "kt".
            Dim pg As String = If(Hanbang, "hkt", "kt")
            AddComboBoxItmes_Mokcode(cmbMok, "03", "10,20", False, pg)
        End If

        If Hanbang = False Then
            DBNAME = cspModCommon.modCommon.WSREC.JinryoDir
            If Trim(VisitKind) = "1" Then
                Me.Text = $"(입원)바코드출력 [{CurrentUser.ID}-{CurrentUser.Name}({cspModCommon.modCommon.buCodeNameSeek(cspModCommon.modCommon.myCon, CurrentUser.Bu)})]"
            Else
                Me.Text = $"(외래)바코드출력 [{CurrentUser.ID}-{CurrentUser.Name}({cspModCommon.modCommon.buCodeNameSeek(cspModCommon.modCommon.myCon, CurrentUser.Bu)})]"
                cmbBD.Enabled = False
            End If
            pnlTop.Text = "부서별 바코드출력"
            tabi첩약.Visible = False
        Else
            ' When Hanbang is set, only the 첩약 tab stays visible, and its sheet is made the active
            ' one.
            DBNAME = cspModCommon.modCommon.WSREC.MisDir
            stabList.SelectedTab = tabi첩약
            sprList.ActiveSheet = sprList.Sheets("첩약")

            tabi첩약.Visible = True

            tabi수액.Visible = False
            tabi투약.Visible = False
            tabi주사.Visible = False
        End If

        ' The 표지 tab is shown only when PgName is exactly "약국".
        tabi표지.Visible = (PgName = "약국")
        ListLoad(0)
    End Sub

    Private Sub frmMixPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub


End Class
