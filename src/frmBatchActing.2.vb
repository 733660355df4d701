' Sets up the ward acting form when it loads and fills its time filter. The load handler first
' picks the database and table names from the Hanbang flag, then selects the ward, sets the title
' and decides whether grp_toyak is shown. ComboTimeSet must run after that, because it queries
' MedicalDataTable for the times used on ActingDate.
Imports cspCalculateStructure.clsCalculateStructure
Imports cspControls
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmBatchActing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1280, 930)
        ' ComboTimeSet reads MedicalDataTable, so these names must be assigned before it is called
        ' at the end of this handler.
        If Hanbang = False Then
            DBNAME = WSREC.JinryoDir
            brTbl = "br"
            ktTbl = "kt"
            MedicalDataTable = "md"
            mdlogTbl = "mdlog"
        Else
            DBNAME = WSREC.MisDir
            brTbl = "hbr"
            ktTbl = "hkt"
            MedicalDataTable = "hmd"
            mdlogTbl = "hmdlog"
        End If
        Call SpreadSetCursor(Me)
        MenuBar.SetContextMenuEx(spr_ActingList, btnPopup)
        Call Environment_Setting()
        ' When Bu is "11", the ward is fixed to the user's Jinchal and locked unless Jinchal is
        ' "00". Otherwise the first ward is selected.
        If Trim(CurrentUser.Bu) = "11" Then
            com_bydong.SelectedValue = CurrentUser.Jinchal
            If Trim(CurrentUser.Jinchal) <> "00" Then com_bydong.Enabled = False
        Else
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If
        ' Fills the second combo from the ward chosen above, so it depends on the selection step
        ' before it.
        Call MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        If ToyakRecord = True Then  '가.주사투약기록 조회 화면진입
            If Hanbang = False Then
                Me.Text = "병동별 Acting  [" & CurrentUser.ID & "-" & CurrentUser.Name & "]"
                grp_toyak.Visible = True
            End If
        Else  'B.병동 한방전산 투약기록 조회진입
            If Hanbang = False Then
                Me.Text = "병동별 투약주사기록 [" & CurrentUser.ID & "-" & CurrentUser.Name & "]"
                ' The string comparison means grp_toyak appears only when Setup206 is "Y" and the
                ' trimmed acting date sorts at or after Setup207.
                If UCase(WSREC.Setup206) = "Y" And Trim(Mtrim(ActingDate.Text)) >= Trim(WSREC.Setup207) Then
                    grp_toyak.Visible = True
                Else    'A.주사투약기록 비사용중이라면
                    grp_toyak.Visible = False
                End If
            Else
                ' On the Hanbang path, chk_Type1 is pre-checked unless Setup187 is "Y".
                If UCase(WSREC.Setup187) <> "Y" Then chk_Type1.Checked = True
                Me.Text = "병동별 한방투약기록 [" & CurrentUser.ID & "-" & CurrentUser.Name & "]"
            End If
        End If
        '환자번호 설정에 따른 조절
        com_code.SelectedIndex = -1
        Com_Yongbup.SelectedValue = -1
        If Trim(txt_chart.Text) <> "" Then
            chk_ChartAll.Checked = False
        End If
        Call ComboTimeSet()
        ' FormLoad becomes True only after every step above has finished.
        FormLoad = True
    End Sub
    Private Sub ComboTimeSet()
        Dim sndData As String, nnVal As String, dict As Dictionary(Of String, String)
        Dim tblData As DataTable
        Dim fld As String
        Dim Ymd2 As String
        Ymd2 = Format(ActingDate.Value, "yyyyMMdd")
        dict = New Dictionary(Of String, String)
        ' Each call yields a subquery that returns one time column, aliased md_time, for rows
        ' whose nm equals the acting date.
        Dim funcStr = Function(Y As String) "(SELECT " & Y & " As md_time FROM " & MedicalDataTable & "  WHERE nm ='" & Ymd2 & "')"
        sndData = ""
        Dim i As Integer
        nnVal = "SELECT DISTINCT md_time FROM ("
        ' Joins the subqueries for md_time1 to md_time5 with UNION ALL. The first subquery is
        ' added without the separator because sndData is still empty.
        For i = 1 To 5
            fld = "md_time" & i
            If sndData.Trim = "" Then
                sndData &= funcStr(fld)
            Else
                sndData &= vbLf & " UNION All "
                sndData &= funcStr(fld)
            End If
        Next i
        ' The outer DISTINCT query removes repeated times across the five columns and sorts them.
        sndData = nnVal & sndData
        sndData &= vbLf & " ) a ORDER BY md_time "
        tblData = My_SELECT(myCon, sndData, "")
        ' The blank first entry gives the combo an empty choice.
        dict.Add("", "")
        If Not tblData Is Nothing Then
            If tblData.Rows.Count > 0 Then
                For Each mrow As DataRow In tblData.Rows
                    ' Nulls and repeated keys are skipped. The display text puts a colon after the
                    ' first two characters, so "0930" shows as "09:30".
                    If Not IsDBNull(mrow(0)) AndAlso Not dict.ContainsKey(CStr(mrow(0))) Then
                        dict.Add(mrow(0), Strings.Left(mrow(0), 2) & ":" & Mid(mrow(0), 3))
                    End If
                Next
            End If
        End If
        ' Binding the dictionary shows each formatted Value and returns the raw Key.
        cmbTime.DataSource = New BindingSource(dict, Nothing)
        cmbTime.DisplayMember = "Value"
        cmbTime.ValueMember = "Key"
        cmbTime.DropDownWidth = 400
    End Sub

End Class
