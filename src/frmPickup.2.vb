' Partial form class that prepares a pickup list screen. The constructor wires the patient-state
' checkboxes and chart textbox events, sets the start and end dates, and gives the spreadsheet a
' hidden "D/C" combo column. FirstSetting fills the ward, doctor, group and reduce-list combos
' from the current user and saved settings. Load runs ListLoad and only then sets FormLoadChk,
' which lets the sub-ward combo refresh when it gets focus.
Option Explicit On
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports GrapeCity.Win.Spread
Imports GrapeCity.Win.Spread.InputMan
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports GrapeCity.Win.PluginInputMan
Imports GrapeCity.Win.PluginInputMan.CellType
Imports ConvenientLib
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend CurrentUser As New cspVarSetup.clsVarSetup.userRecord
    Friend Hanbang As Boolean = False
    Private mySet As New My.MySettings
    Private sizeCtr As New SizeController(Me)
    Private FormLoadChk As Boolean = False

    Public ReadOnly Property DBName As String
        Get
            ' IIf evaluates both directory fields, then keeps MisDir when Hanbang is True and
            ' JinryoDir otherwise, with Saup appended.
            Return IIf(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup
        End Get
    End Property


    Public Sub New(Optional ByVal CalYmd As String = "")
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        _patStateManager = New PatientStateManager(New List(Of DevComponents.DotNetBar.Controls.CheckBoxX)() From {chkPState1, chkPState2, chkPState3, chkPState4, chkPState5, chkPState6, chkPState7, chkPState8, chkPState9, chkPState10})
        _patStateManager.SetCheckBoxes()

        SpreadSetCursor(Me)
        txtChartEvent_Setting(txtChart)

        ' CalYmd is read as digits that Format splits into dashed groups, so 12345678 becomes
        ' "1234-56-78". Without it, both dates start at today.
        If CalYmd <> "" Then
            dtiSymd.Value = Format(Val(CalYmd), "0000-00-00")
            EndDateInput.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dtiSymd.Value = Date.Now
            EndDateInput.Value = Date.Now
        End If

        With spr_Pickup.Sheets(0)
            ' Starts with no rows, so rows appear only after a list is loaded.
            .RowCount = 0
            .Columns("D/C").Visible = False
            Dim aGcCombo As GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxCellType
            ' The leading digit of each item gives its code.
            aGcCombo.ListColumns.Add("▼구분▼")
            aGcCombo.ListColumns(0).Width = 100
            aGcCombo.DropDown.Width = 100
            aGcCombo.Items.Add("0 미처리")
            aGcCombo.Items.Add("1 DC처방")
            aGcCombo.Items.Add("2 착오처방")
            .Columns("D/C").CellType = aGcCombo
        End With

        AddHandler spr_Pickup.ButtonClicked, AddressOf sNode_ButtonClickedEvent

    End Sub

    Friend Sub FirstSetting()
        Dim sTodate = Format(Date.Now, "yyyyMMdd")
        Call ComboSet_Ward(cmbWard, True)
        Call ComboSet_Doctor(cmbJinchal, sTodate, True, False, Hanbang)
        cmbJinchal.SelectedIndex = 0

        ComboSet_Group(cmbGroup)
        comboset_GamRyang(cmbGamRyang)

        modWardRecord.SetSearchToosuk(cmbSearchGubun, lbToosuk)

        ' For Bu "11" the ward is forced to the user's Jinchal code plus its name, and it stays
        ' editable only for code "00".
        If Trim(CurrentUser.Bu) = "11" Then
            cmbWard.Text = CurrentUser.Jinchal & " " & bsBaseNameSeek("1", CurrentUser.Jinchal)
            If CurrentUser.Jinchal <> "00" Then
                cmbWard.Enabled = False
            End If
        Else
            If cmbWard.Items.Count > 0 Then cmbWard.SelectedIndex = 0
        End If

        ' The first two characters of the ward text are its code, which filters the sub-ward list.
        ComboSet_baseSub(cmbWard2, Microsoft.VisualBasic.Left(cmbWard.Text, 2))

        If Hanbang = True Then
            chkType2.Text = "시술"
            chkType3.Visible = False
            chkType4.Visible = False
            chkType5.Visible = False
            chkType6.Visible = False
        End If

        chkOrderDay.Checked = IIf(mySet.BatchPickupOrderDay = "1", True, False)

        ' A negative saved value means no choice, so the combo keeps the index ComboSet left.
        If mySet.Pickup_ReduceList > -1 Then
            cmbGamRyang.SelectedIndex = mySet.Pickup_ReduceList
        End If

        sizeCtr.Load()
    End Sub

    Private Sub cmbWard2_Enter(sender As Object, e As System.EventArgs) Handles cmbWard2.Enter
        ' Skipped until Load finishes, so the combo is not rebuilt while the form is starting.
        If FormLoadChk Then
            ComboSet_baseSub(cmbWard2, Microsoft.VisualBasic.Left(cmbWard.Text, 2))
        End If
    End Sub

    Private Sub frmBatchPickup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ListLoad()

        FormLoadChk = True
    End Sub

    Private Function endDateSeek(ByVal Dt As Date) As String
        Dim str주기 As Integer
        Dim str종료 As String

        ' A leading "Y" in either case turns on a period taken from Setup103. It is capped at 31,
        ' and zero, negative or non-numeric values fall back to 7. The end date is then Dt plus
        ' period minus one, so 7 spans seven days counting Dt. Otherwise the end date is Dt
        ' itself.
        If UCase(Mid(WSREC.WeekChurbang, 1, 1)) = "Y" Then
            str주기 = CInt(Val(WSREC.Setup103))
            If str주기 > 31 Then str주기 = 31
            If str주기 <= 0 Then str주기 = 7
            str종료 = Format(Dt.AddDays(str주기 - 1), "yyyyMMdd")
        Else
            str종료 = Format(Dt, "yyyyMMdd")
        End If

        Return str종료
    End Function
End Class
