' Hosts the ward-record sub-forms inside this form's tab pages and panels, and loads the patient
' chosen in the patient selector. The patient's fields go into the shared Gan record, which the
' header boxes, the date picker handler and the print and batch buttons all read. An
' admission-status check then decides whether editing stays enabled and which tabs are visible.
' The Save, Delete, Cancel and Print buttons pick the child form to act on by comparing the
' selected tab's caption text. Most actions finish with MSearch to refresh the list.
Imports System.ComponentModel.DataAnnotations
Imports cspModCommon
Imports lannoLia.clsEMRWardRecode

Partial Public Class frmEMRWardRecord
	Inherits DevComponents.DotNetBar.OfficeForm
	Implements ComPublic.IPublicMainBy
	Implements ComPublic.IPublicMainSchedule

	Public Sub Environment_Setting() Implements ComPublic.PublicMainScheduleLink.Environment_Setting


		' Optionally links the child back to this form, docks it to fill, and adds it to the form
		' and then to the panel. A control has only one parent, so it ends up inside the panel.
		Dim arg = Sub(uCtrl As UserControl, pnl As Control, PublicMainLink As Boolean)
					  If PublicMainLink Then _
							CObj(uCtrl).Public_Main = Me
					  uCtrl.Dock = DockStyle.Fill
					  Controls.Add(uCtrl)
					  pnl.Controls.Add(uCtrl)
				  End Sub

		arg.Invoke(frmJd_ib, PanelEx5, True)	'환자선택

		arg.Invoke(frmNurseRecord, pnlNurseRecord, True)
		arg.Invoke(Me.frmNsDRG, pnlNsDRG, True)

		' A Form must have TopLevel set to False before it can be added to another control's
		' Controls collection, otherwise the add throws.
		frmMedication.TopLevel = False
		frmMedication.FormBorderStyle = FormBorderStyle.None
		frmMedication.Dock = DockStyle.Fill
		frmMedication.Show()
		TabP_Medication.Controls.Add(frmMedication)

		arg.Invoke(frmVital, TabP_Vital, False)
		' DBNAME is set before the control is embedded, so the control already has its database
		' name when it is linked to this form.
		frmTreatment.DBNAME = WSREC.JinryoDir
		arg.Invoke(frmTreatment, TabP_Treatment, True)
		arg.Invoke(frmTPR, TabP_TPR, True)

		frmHMedication.TopLevel = False
		frmHMedication.FormBorderStyle = FormBorderStyle.None
		frmHMedication.Dock = DockStyle.Fill
		frmHMedication.Show()
		TabP_HMedication.Controls.Add(frmHMedication)

		frmHTreatment.TopLevel = False
		frmHTreatment.FormBorderStyle = FormBorderStyle.None
		frmHTreatment.Dock = DockStyle.Fill
		frmHTreatment.Public_Main = Me
		frmHTreatment.Show()
		TabP_HTreatment.Controls.Add(frmHTreatment)
		arg.Invoke(frmIOSheet, TabP_IOSheet, False)


		frmNuresCode.TopLevel = False
		frmNuresCode.FormBorderStyle = FormBorderStyle.None
		frmNuresCode.Dock = DockStyle.Fill
		frmNuresCode.Public_Main = Me
		frmNuresCode.Show()
		pnlNurseCode.Controls.Add(frmNuresCode)

		' Only the first character is checked, ignoring case, so "yes" and "Y1" both enable the
		' insulin panel.
		If UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y" Then
			arg.Invoke(frmInsulinData, pnl_insulin, False)
		End If
	End Sub

	''' <summary>
	''' True shows only the nursing record, vital, TPR and I/O tabs and hides the medication,
	''' treatment, herbal and insulin tabs. False shows all nine.
	''' </summary>
	Private Sub TabVisibleOfMagam(Gubun As Boolean)
		If Gubun = True Then
			Tab_NurseRecord.Visible = True
			tab_Vital.Visible = True
			tab_TPR.Visible = True
			tab_IOSheet.Visible = True

			tab_Medication.Visible = False
			tab_Treatment.Visible = False
			tab_HMedication.Visible = False
			tab_HTreatment.Visible = False
			stabi_insulin.Visible = False

		Else
			Tab_NurseRecord.Visible = True
			tab_Vital.Visible = True
			tab_TPR.Visible = True
			tab_IOSheet.Visible = True

			tab_Medication.Visible = True
			tab_Treatment.Visible = True
			tab_HMedication.Visible = True
			tab_HTreatment.Visible = True
			stabi_insulin.Visible = True

		End If
	End Sub

	'환자 정보 입력하기,작업자정보.......
	Public Sub Read_IB(ByVal jdR As ComPublic.JdIbRecord) Implements ComPublic.IPublicMainBy.Read_IB
		' Gan is cleared and refilled from the selection record before the status check runs. The
		' check may exit early, and the nurse-record link and header load happen only when editing
		' is allowed.
		Dim PatientData As cspCalculateStructure.clsCalculateStructure.PatientDataForGan
		Dim sPatientCheck As String

		GanClear()
		Gan.Chart = jdR.Chart
		Gan.Yuhyung = jdR.Yuhyung
		Gan.Suname = jdR.suName
		Gan.Jinchal = jdR.Jinchal
		Gan.Ibymd = jdR.Ibymd

		'퇴실일 있으면 입실일 변경..
		Gan.Ibymd = FymdSeek(Gan.Chart, Gan.Ibymd)

		Gan.sex = jdR.sex
		Gan.nai = jdR.nai
		Gan.bsCode = jdR.bsCode
		' The record date comes from the date picker, not from the selection record, so it follows
		' the day currently shown.
		Gan.Ymd = Format(dt_ymd.Value, "yyyyMMdd")
		Gan.Teymd = jdR.Teymd
		Gan.Saup = jdR.Saup
		' The subject lookup needs Jinchal and Ymd, so it must stay after both are assigned.
		Gan.Kwamok = JinchalKwamokSeek(Gan.Jinchal, Gan.Ymd)


		' The reply's first character is a status code, and the text from the third character on
		' is the message. For example, "N:text" shows "text".
		sPatientCheck = PStatusData.GetCheckMsg(mUsrR, SAUP, Gan.Chart, Weibgu, Gan.Ymd, Gan.Ibymd)

		' Any code other than "N" or "U" falls to Case Else, which enables editing with all tabs
		' shown.
		Select Case Strings.Left(sPatientCheck, 1)?.Trim()
			Case "N" '''' 입원이 아니면 입력을 못하게 막는다
				' For department "11" the user keeps save and delete rights and loading continues,
				' but only the reduced tab set is shown.
				If mUsrR.Bu = "11" Then '관리부인 경우 승인권자로서 익실여부를 확인하지않는다
					btn_mSave.Enabled = True
					btn_mDelete.Enabled = True
					ComPublicsBtnEnable(True)
					Msg(Mid(sPatientCheck, 3), MessageBoxButtons.OK, MessageBoxIcon.Question)
					TabVisibleOfMagam(True)
				Else
					btn_mSave.Enabled = False
					btn_mDelete.Enabled = False
					ComPublicsBtnEnable(False)
					Msg(Mid(sPatientCheck, 3), MessageBoxButtons.OK, MessageBoxIcon.Question)
					' Clears the header, cancels the child form behind the selected tab, and
					' refreshes. Exit Sub then skips the nurse-record load and IB_Information, so
					' the header stays blank.
					mCancel()
					If sTab_main.SelectedTab.Text = "간호기록지" Then
						frmNurseRecord.mCancel(True)
					ElseIf sTab_main.SelectedTab.Text = "투약주사기록지" Then
						frmMedication.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "Vital Sign" Then
						frmVital.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "간호및처치" Then
						frmTreatment.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "임상관찰" Then
						frmTPR.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "한방투약기록지" Then
						frmHMedication.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "한방간호및처치" Then
						frmHTreatment.mCancel()
					ElseIf sTab_main.SelectedTab.Text = "I/O Sheet" Then

					End If
					MSearch()
					Exit Sub
				End If

			' Blocks the same way as a non-exempt "N", whatever the department. Tab visibility is
			' not changed, so the tabs keep whatever the previous call set.
			Case "U" '재원여부 ??
				Msg(Mid(sPatientCheck, 3), MessageBoxButtons.OK, MessageBoxIcon.Question)
				btn_mSave.Enabled = False
				btn_mDelete.Enabled = False
				ComPublicsBtnEnable(False)
				mCancel()
				If sTab_main.SelectedTab.Text = "간호기록지" Then
					frmNurseRecord.mCancel(True)
				ElseIf sTab_main.SelectedTab.Text = "투약주사기록지" Then
					frmMedication.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "Vital Sign" Then
					frmVital.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "간호및처치" Then
					frmTreatment.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "임상관찰" Then
					frmTPR.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "한방투약기록지" Then
					frmHMedication.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "한방간호및처치" Then
					frmHTreatment.mCancel()
				ElseIf sTab_main.SelectedTab.Text = "I/O Sheet" Then
				End If
				MSearch()
				Exit Sub

			Case Else
				btn_mSave.Enabled = True
				btn_mDelete.Enabled = True
				ComPublicsBtnEnable(True)
				TabVisibleOfMagam(False)
		End Select



		' Weibgu is fixed to "1" here, while the status check above used the form's own Weibgu
		' value.
		PatientData.Saup = Gan.Saup
		PatientData.Weibgu = "1"
		PatientData.Chart = Gan.Chart
		PatientData.SuName = Gan.Suname
		PatientData.Yuhyung = Gan.Yuhyung
		PatientData.Ymd = Gan.Ymd
		PatientData.Jinchal = Gan.Jinchal
		PatientData.Ibymd = Gan.Ibymd
		NurseRecordLink.Instance.LoadData(PatientData)


		IB_Information()


	End Sub

	''' <summary>
	''' Returns it_fymd from the first row for this chart and admission date whose it_dc is not '1',
	''' or the given Ibymd when there is no such row. Nothing arguments are sent as empty strings,
	''' and a matching row with a null it_fymd yields an empty string.
	''' </summary>
	Friend Shared Function FymdSeek(Chart As String, Ibymd As String) As String
		Dim sSql As String
		Dim tbl As DataTable
		Dim Res As String
		Res = Ibymd
		sSql = " SELECT it_fymd FROM it"
		sSql = sSql & " WHERE it_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Chart, "")) & "' "
		sSql = sSql & " AND it_ibymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Ibymd, "")) & "' "
		sSql = sSql & " AND it_dc <> '1' "
		tbl = My_SELECT(myCon, sSql, WSREC.DBDir)
		If tbl.Rows.Count > 0 Then
			Res = Trim(tbl.Rows(0)!it_fymd & "")
		End If
		tbl.Dispose()
		tbl = Nothing
		Return Res
	End Function

	''' <summary>
	''' Resets every Gan field set from the selection, so values from the previously selected
	''' patient cannot carry over.
	''' </summary>
	Private Sub GanClear()
		Gan.bsCode = ""
		Gan.Chart = ""
		Gan.Ibymd = ""
		Gan.Jinchal = ""
		Gan.Jumin = ""
		Gan.Nai = ""
		Gan.nShift = ""
		Gan.Saup = ""
		Gan.Sex = ""
		Gan.Suname = ""
		Gan.Teymd = ""
		Gan.Ymd = ""
		Gan.Yuhyung = ""
	End Sub

	'환자정보 Load
	Public Sub IB_Information()
		' The header is filled only when a chart is loaded, but wardRecordLoad runs in both cases.
		If Trim(Gan.Chart) <> "" Then
			txt_chart.Text = Gan.Chart
			txt_suName.Text = Gan.Suname
			txt_Yuhyung.Text = Gan.Yuhyung
			txt_Sex.Text = Gan.Sex + " / " + Gan.Nai
			' Splits the code into characters 1–3, 4–7 and 8 onward. For example, "1234567890"
			' becomes "123/4567/890".
			txt_BSCode.Text = Mid(Gan.bsCode, 1, 3) & "/" & Mid(Gan.bsCode, 4, 4) & "/" & Mid(Gan.bsCode, 8)
			com_jinchal.SelectedValue = Gan.Jinchal
			com_Kwamok.SelectedValue = Gan.Kwamok
			' Gan.Ibymd must convert through Dtrim and CDate into a date; a value that does not
			' parse raises an exception here.
			dt_IbYmd.Value = CDate(Dtrim(Gan.Ibymd))
		End If
		wardRecordLoad()
	End Sub

	Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) '입원환자 상태가져오기
		If Me.txt_chart.Text = "" Then
			MsgBox("환자정보가 없습니다.!!", vbOKOnly + vbInformation, "(주) 예 제 회 사")
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' On the nursing tab the inner strip picks between the nursing record and the check record.
	''' The nursing record is re-searched only when mSave(False) returns True, while the other tabs
	''' save and then search unconditionally.
	''' </summary>
	Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
		If sTab_main.SelectedTab.Text = "간호기록지" Then
			Select Case stab_Ns.SelectedTab.Text
				Case "간호기록"
					If frmNurseRecord.mSave(False) Then
						frmNurseRecord.mSearch()
					End If
				Case "점검기록"
					Me.frmNsDRG.mSave()
			End Select
		ElseIf sTab_main.SelectedTab.Text = "투약주사기록지" Then
			frmMedication.mSave()
			frmMedication.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "Vital Sign" Then
			frmVital.mSave(False)
			frmVital.mSearch(True)
		ElseIf sTab_main.SelectedTab.Text = "간호및처치" Then
			frmTreatment.mSave()
			frmTreatment.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "임상관찰" Then
			frmTPR.mSave()
			frmTPR.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "한방투약기록지" Then
			frmHMedication.mSave()
			frmHMedication.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "한방간호및처치" Then
			frmHTreatment.mSave()
			frmHTreatment.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "I/O Sheet" Then
		End If

		' Runs after every branch, so the outer list refreshes even when nothing was saved.
		MSearch()

	End Sub

	''' <summary>
	''' Clears only the header controls; Gan keeps its values.
	''' </summary>
	Private Sub mCancel()
		txt_chart.Text = ""
		txt_Yuhyung.Text = ""
		txt_suName.Text = ""
		txt_Sex.Text = ""
		txt_BSCode.Text = ""
		dt_IbYmd.Text = ""
		com_jinchal.Text = ""
		com_Kwamok.Text = ""
	End Sub

	''' <summary>
	''' The nursing record tab gets no per-tab search after deleting; only the closing MSearch
	''' refreshes.
	''' </summary>
	Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click
		If sTab_main.SelectedTab.Text = "간호기록지" Then
			frmNurseRecord.mDelete()
		ElseIf sTab_main.SelectedTab.Text = "투약주사기록지" Then
			frmMedication.mDelete()
			frmMedication.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "Vital Sign" Then
			frmVital.mDelete()
			frmVital.mSearch(True)
		ElseIf sTab_main.SelectedTab.Text = "간호및처치" Then
			frmTreatment.mDelete()
			frmTreatment.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "임상관찰" Then
			frmTPR.mDelete()
			frmTPR.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "한방투약기록지" Then
			frmHMedication.mDelete()
			frmHMedication.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "한방간호및처치" Then
			frmHTreatment.mDelete()
			frmHTreatment.mSearch()
		ElseIf sTab_main.SelectedTab.Text = "I/O Sheet" Then
		End If
		MSearch()
	End Sub

	Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
		mCancel()
		If sTab_main.SelectedTab.Text = "간호기록지" Then
			frmNurseRecord.mCancel(True)
		ElseIf sTab_main.SelectedTab.Text = "투약주사기록지" Then
			frmMedication.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "Vital Sign" Then
			frmVital.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "간호및처치" Then
			frmTreatment.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "임상관찰" Then
			frmTPR.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "한방투약기록지" Then
			frmHMedication.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "한방간호및처치" Then
			frmHTreatment.mCancel()
		ElseIf sTab_main.SelectedTab.Text = "I/O Sheet" Then
		End If
		MSearch()
	End Sub

	''' <summary>
	''' Requires print permission "P" for this record type and a Yes confirmation before dispatching
	''' to the selected tab's print method.
	''' </summary>
	Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
		Dim voArgs As Object

		'출력
		If Not AuthChk(mUsrR, "병동기록지", "P", True) Then Exit Sub

		If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

		Select Case sTab_main.SelectedTab.Text '보류
			Case "간호기록지"
				frmNurseRecord.mPrint()
			Case "투약주사기록지"
				frmMedication.mPrint()
			Case "Vital Sign"
				frmVital.mPrint()
			Case "간호및처치"
				frmTreatment.mPrint()
			Case "임상관찰"
				frmTPR.mPrint()
			Case "한방투약기록지"
				frmHMedication.mPrint()
			Case "한방간호및처치"
				frmHTreatment.mPrint()
			Case "I/O Sheet"
				frmIOSheet.mPrint()
			Case "인슐린"

				' The insulin print loads a class from an external assembly by name and calls it
				' late-bound with the current chart, record date and admission date.
				voArgs = DllReflection("pelnodexEMRManagement.dll", "clsSprDisp", New String() {Gan.Chart, Gan.Ymd, Gan.Ibymd})

				voArgs.InsulinFormDisplay(Gan.Chart, Gan.Ymd, Gan.Ibymd)


		End Select
	End Sub

	''' <summary>
	''' The code dialog is modal, so Dispose runs only after the user closes it.
	''' </summary>
	Private Sub btn_mCode_Click(sender As Object, e As EventArgs) Handles btn_mCode.Click
		Dim frmNTP As New frmNtpCode
		With frmNTP
			.mUsrR = mUsrR
			.ShowDialog()
		End With
		frmNTP.Dispose()
		Exit Sub
	End Sub

	Private Sub btnNsDRG_Click(sender As Object, e As EventArgs) Handles btnNsDRG.Click
		Dim cls As New lannoLia.clsEMRWardRecode
		cls.NsDRGShow(Gan.Chart, mUsrR, EMRSIGN, EMRSignAuto, EMRSignFile)
	End Sub

	Private Sub btn_mBatch_Click(sender As Object, e As EventArgs) Handles btn_mBatch.Click

	End Sub

	''' <summary>
	''' Environment_Setting is called before ShowDialog, so the form is set up before it is shown.
	''' </summary>
	Private Sub btn_mStatistics_Click(sender As Object, e As EventArgs) Handles btn_mStatistics.Click
		Dim frmTONG As New frmTongNs
		frmTONG.Environment_Setting()
		With frmTONG
			.mUsrR = mUsrR
			.ShowDialog()
		End With
		frmTONG.Dispose()
	End Sub

	Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
		Close()
	End Sub


#Region "FormClose"

	''' <summary>
	''' Looks up the form by its Name among open forms and closes it, so it does not stay open after
	''' this form closes.
	''' </summary>
	Private Sub frmEMRWardRecord_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		Dim openForm As Form = Application.OpenForms("frmNurseRecordLoad")
		If Not openForm Is Nothing Then
			openForm.Close()
		End If
	End Sub
#End Region



	Private Sub btn_mBatch_ns_Click(sender As Object, e As EventArgs) Handles btn_mBatch_ns.Click

		Dim frm As frmBatchNursingRecord = New frmBatchNursingRecord

		frm.mUsrR = mUsrR
		frm.Show()

	End Sub

	''' 주사기록 일괄처방
	Private Sub btn_mBatch_Injuk_Click(sender As Object, e As EventArgs) Handles btn_mBatch_Injuk.Click

		' Runs the batch injection acting with the current Gan.Saup and this form's signature
		' settings.
		Dim mcls_Med As lannoLia.clsEMRWardRecode = New lannoLia.clsEMRWardRecode
		mcls_Med.Acting(mUsrR, Hanbang, Gan.Saup, "", True, EMRSIGN, EMRSignAuto, EMRSignFile, "")
	End Sub

	''' Vital SIGN
	Private Sub btn_mBatch_Vital_Click(sender As Object, e As EventArgs) Handles btn_mBatch_Vital.Click
		Dim frm As frmBatchVitalSign = New frmBatchVitalSign
		frm.mUsrR = mUsrR
		frm.Show()
	End Sub

	Private Sub btn_mBatch_Search_Click(sender As Object, e As EventArgs) Handles btn_mBatch_Search.Click
		'일괄검색
	End Sub

	''' <summary>
	''' Gan.Ymd follows the picker in the same yyyyMMdd format used by Read_IB. Reloading waits for
	''' FormLoad, so setting the value during startup does not query.
	''' </summary>
	Private Sub dt_ymd_ValueChanged(sender As Object, e As EventArgs) Handles dt_ymd.ValueChanged
		Schedule = dt_ymd.Value
		Gan.Ymd = Format(dt_ymd.Value, "yyyyMMdd")

		If FormLoad = True Then
			MSearch() '간호기록지 리스트 조회
			wardRecordLoad()
		End If
	End Sub

	''' <summary>
	''' When the old tab has unsaved edits, the user is asked whether to save. EditExists is cleared
	''' whatever the answer, so declined edits are not asked about again. The captions come from
	''' each tab item's ToString.
	''' </summary>
	Private Sub sTab_main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles sTab_main.SelectedTabChanged
		Dim S As String

		If FormLoad = True Then
			S = Trim(e.OldValue.ToString)
			If S = "간호기록지" Then
				If frmNurseRecord.EditExists AndAlso Msg("저장되지 않은 간호기록이 존재합니다. 저장 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
					frmNurseRecord.mSave(True)
				End If
				frmNurseRecord.EditExists = False
			ElseIf S = "Vital Sign" Then
				If frmVital.EditExists AndAlso Msg("저장되지 않은 Vital Sign이 존재합니다. 저장 하시겠습니까?",
												   MessageBoxButtons.YesNo) = DialogResult.Yes Then
					frmVital.mSave(True)
				End If
				frmVital.EditExists = False
			End If

			S = Trim(e.NewValue.ToString)
			' The nurse-code switch and its label appear only on the nursing record tab.
			If S = "간호기록지" Then
				swbNurseCode.Visible = True
				lblNurseCode.Visible = True
			Else
				swbNurseCode.Visible = False
				lblNurseCode.Visible = False
			End If

			MSearch() '간호기록지 리스트 조회
			wardRecordLoad()
		End If
	End Sub
End Class
