' Partial code for a ward record form: the constructor builds nursing sub-forms and shift choices,
' and Load sets the record date, doctor, subject, department and ward combos, then runs the
' settings and search steps. When the closing check applies, Load also gates the save and delete
' buttons here and in the embedded sub-forms through ComPublicsBtnEnable. The FormLoad flag marks
' when Load has finished.
Imports cspCalculateStructure.clsCalc1
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModels.Base
Imports cspModels.Rec

Partial Public Class frmEMRWardRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy
    Implements ComPublic.IPublicMainSchedule

    Public WithEvents txt_chart As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents com_Kwamok As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents sTab_main As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents com_nShift As DevComponents.DotNetBar.ComboBoxItem
    Public WithEvents cmbWard As DevComponents.DotNetBar.Controls.ComboBoxEx

    Public PGNAME As String = "병동기록지"
    '20240219 : IPublicMainSchedule 추가
    Public Property ScheduleX As Date Implements ComPublic.IPublicMainSchedule.Schedule
        Get
            Return dt_ymd.Value
        End Get
        Set(value As Date)
        End Set
    End Property
    Public Schedule As Date
    Public EMRSignAuto As String = ""
    ''' <summary>
    ''' Expected as yyyyMMdd digits: "20240301" gives Val 20240301, which is formatted as
    ''' "2024-03-01" and assigned to dt_ymd in Load.
    ''' </summary>
    Public CalYmd As String = "" '20230216 화면처음 호칭시 날짜 셋팅

#Region " -- Value --"
    ''' <summary>
    ''' Each sub-form is created with the host form and filled to its container; frmJd_ib is the
    ''' only one here without Dock set.
    ''' </summary>
    Public frmVital As ComPublic.frmVital = New ComPublic.frmVital With {.Dock = DockStyle.Fill}
    Public frmTPR As ComPublic.frmTPR = New ComPublic.frmTPR With {.Dock = DockStyle.Fill}
    Public frmIOSheet As ComPublic.frmIOSheet = New ComPublic.frmIOSheet With {.Dock = DockStyle.Fill}
    Public frmTreatment As ComPublic.frmTreatment = New ComPublic.frmTreatment With {.Dock = DockStyle.Fill}
    Public frmJd_ib As ComPublic.frmJdIb = New ComPublic.frmJdIb
    Public Property frmMedication As ComPublic.frmMedication = New ComPublic.frmMedication(False)
    Public Property frmHMedication As ComPublic.frmMedication = New ComPublic.frmMedication(False)
    Public Property frmHTreatment As ComPublic.frmHTreatment = New ComPublic.frmHTreatment
    Public Property frmPTresult As ComPublic.frmPTresult = New ComPublic.frmPTresult
    Public Property frmInsulin As ComPublic.frmInsulin = New ComPublic.frmInsulin

    ''' <summary>
    ''' Set False at the start of Load and True only after every Load step has run.
    ''' </summary>
    Private FormLoad As Boolean = False
#End Region

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        Call InitializeComponent()
        ' The first character of GanhoGubun is passed as a number to the nurse record and nurse
        ' code forms and decides whether btnCC shows.
        Dim mGanho As String = Microsoft.VisualBasic.Left(WSREC.GanhoGubun, 1)
        frmNurseRecord = New ComPublic.frmNurseRecords(Val(mGanho)) With {.Dock = DockStyle.Fill}
        frmNuresCode = New ComPublic.frmNurseCode(Val(mGanho), False) With {.Dock = DockStyle.Fill}
        frmNsDRG = New ComPublic.frmNsDRG(com_nShift) With {.Dock = DockStyle.Fill}
        btnCC.Visible = IIf(mGanho = "1", False, True)

        ' The insulin data form and its tab exist only when NewByEntry starts with "Y" in either
        ' case; otherwise frmInsulinData stays unset.
        If UCase(Microsoft.VisualBasic.Left(WSREC.NewByEntry, 1)) = "Y" Then
            frmInsulinData = New ComPublic.frmInsulinData(False) With {.Dock = DockStyle.Fill}
            stabi_insulin.Visible = True
        End If
        '20231129 : 근무시간 Midnight 추가로 인한 콤보박스 변경
        Call nShiftComboset()
        Call ControlsLoad()

    End Sub
    '20231129 : 근무시간 Midnight 추가로 인한 콤보박스 변경
    Private Sub nShiftComboset()
        com_nShift.Items.Add("M Midnight")
        com_nShift.Items.Add("D Day")
        com_nShift.Items.Add("E Evening")
        com_nShift.Items.Add("N Night")
        ' Index 1 selects "D Day", since "M Midnight" sits at index 0.
        com_nShift.SelectedIndex = 1
    End Sub

    Private Sub frmEMRWardRecord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoad = False

        Me.DesktopLocation = New Point(0, 0)
        com_Nurse.Text = mUsrR.Name '간호사
        If CalYmd <> "" Then
            ' An empty CalYmd falls back to today's date.
            dt_ymd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_ymd.Value = Date.Now
        End If

        Schedule = Date.Now
        ' Doctors are loaded for the selected record date, so dt_ymd must already be set.
        MCombox_Doctor(com_jinchal, Format(dt_ymd.Value, "yyyyMMdd"), False, Hanbang, False)
        MCombox_Kwamok(com_Kwamok)
        MCombox_Bsbase(com_bydong)

        ' A user whose Bu is "11" gets their own department preselected, and it is locked unless
        ' Jinchal is "00"; others get the first entry.
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal '부서자동설정 간호사 
            If Trim(mUsrR.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If
        ElseIf com_bydong.Items.Count > 0 Then
            com_bydong.SelectedIndex = 0
        End If
        ' The ward list depends on the chosen department, so it must follow that selection.
        MCombox_Bsbase_sub(cmbWard, com_bydong.SelectedValue)

        Call Environment_Setting()
        Call MSearch()
        '20160824 읽기전용 설정다른것과 동일하게
        '수납마감 처리음 약품출고 수급제한 완료 후 
        If BaseListR.수납마감.사용 = True AndAlso mUsrR.Part = "8" Then
            ' Any non-empty message from the check disables saving and deleting on the form and
            ' its sub-forms.
            If PStatusData.GetCheckMsg(mUsrR, Gan.Saup, Gan.Chart, "1", dt_ymd.Value.ToString("yyyyMMdd"), Gan.Ibymd) <> "" Then
                btn_mSave.Enabled = False
                btn_mDelete.Enabled = False
                Call ComPublicsBtnEnable(False)
            Else
                btn_mSave.Enabled = True
                btn_mDelete.Enabled = True
                Call ComPublicsBtnEnable(True)
            End If
        End If
        Call SpreadSetCursor(Me)
        Me.Text = "병동기록지[" & mUsrR.ID & "-" & mUsrR.Name & "]"
        FormLoad = True
    End Sub

    Private Sub ComPublicsBtnEnable(Gubun As Boolean)
        frmNurseRecord.Panel1.Enabled = Gubun
        frmVital.btnSave.Enabled = Gubun
        frmVital.btnDelete.Enabled = Gubun
        frmTPR.btnSave.Enabled = Gubun
        frmTPR.btnDelete.Enabled = Gubun
        frmIOSheet.btnSave.Enabled = Gubun
        frmIOSheet.btnDelete.Enabled = Gubun
        ' Same test as in the constructor, so frmInsulinData is touched only when it was created.
        If UCase(Microsoft.VisualBasic.Left(WSREC.NewByEntry, 1)) = "Y" Then
            frmInsulinData.pnlTop.Enabled = Gubun
        End If
        frmTreatment.btnSave.Enabled = Gubun
        frmTreatment.btnDelete.Enabled = Gubun
        frmNsDRG.btnSave.Enabled = Gubun
    End Sub

End Class
