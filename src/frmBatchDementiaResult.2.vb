' Sets up a batch dementia test result list form and carries out its list, print and Excel
' commands. On load it picks the ward filter from the current user, fills the second ward combo
' from that choice, sizes and places the window, and sets DBNAME from the Hanbang flag. mNew
' reloads the list through ListLoad. mPrint and mExcel each check the user's print permission
' first, then print sheet 0 of spr_List or save the grid as an Excel file. mCancel, mSave and
' mDelete do nothing.
Imports cspModCommon.modCommon
Imports cspModCommon.modConstant
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Partial Public Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmBatchDementiaResult_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        ' Users whose department code is "11" get their own ward preselected, and unless their
        ' ward code is "00" the combo is locked so they can only view that ward.
        If Trim(_currentUser.Bu) = "11" Then '의국이면 권한에따라 조회
            com_bydong.SelectedValue = _currentUser.Jinchal
            If Trim(_currentUser.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If
        Else
            ' Other users start at the first ward entry; if the combo is empty, nothing is
            ' selected.
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If
        ' The second combo is filled from the ward chosen above, so this step must come after the
        ' selection logic.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)


        Me.DesktopLocation = New Point(0)
        Me.Size = New Size(1280, 930)

        ' Hanbang decides which WSREC directory becomes DBNAME for later queries.
        If Hanbang = False Then
            DBNAME = WSREC.JinryoDir
        Else
            DBNAME = WSREC.MisDir
        End If

        OpenFlag = False

    End Sub

    Public Sub mNew() '현황
        ListLoad()
    End Sub
    Public Sub mCancel()

    End Sub

    Public Sub mSave()

    End Sub
    Public Sub mDelete()

    End Sub
    Public Sub mPrint()


        Dim PI As New PrintInfo
        Dim MGH As New PrintMargin
        Dim strFontStyle As String
        Dim strFont As String
        Dim strHeaderLeft As String
        Dim strHeader As String
        Dim strNow As String
        Dim strWard As String
        Dim strMode As String
        Dim strSaup As String

        Dim strChk1 As String = ""
        Dim strChk2 As String = ""

        ' Only users whose aPrint value is "1" may print; everyone else gets a message and nothing
        ' is sent to the printer.
        If Trim(_currentUser.aPrint) <> "1" Then
            MsgBox(_currentUser.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information, "클 릭 소 프 트 (주)")
            Exit Sub
        End If

        strNow = Format(Date.Now, "yyyy-MM-dd")
        strWard = Format(dt_sYmd.Value, "yyyy년 MM월 dd일")
        strMode = "치매검사 결과 리스트"
        strSaup = Trim(com_saup.SelectedValue) & " 사업자"

        ' A blank ward text is printed as "전체" (all) in the header.
        If Trim(com_bydong.Text) = "" Then
            strChk1 = "전체"
        Else
            strChk1 = com_bydong.Text
        End If

        ' The two style strings set the font for the title line and the info line, which are
        ' joined to form the page header.
        strFontStyle = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"      'style
        strFont = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"      'style
        '헤더
        strHeaderLeft = strFontStyle & "/f1" & "/c" & strMode & "/n/n"
        '타이틀 헤더
        strHeader = strFont & "/f2" & "/l" & "출력일자 : " & strNow & "/c" & "진료일 : " & strWard & "  사업자 : " & strSaup + _
                                               "  병동 : " & strChk1 + _
                                               "  처리여부 : " & strChk2 + _
                                               "/r" & "Page: /p" & "///pc/n"

        '해더
        PI.PrintType = PrintType.All
        PI.Orientation = PrintOrientation.Landscape
        PI.ShowRowHeader = PrintHeader.Hide
        PI.UseSmartPrint = True '인쇄 배율 맞추기
        PI.ShowGrid = True
        '표그림자
        PI.ShowShadows = False
        PI.Header = strHeaderLeft + strHeader
        PI.Margin = MGH
        '상하좌우
        MGH.Left = 100
        MGH.Right = 0
        MGH.Top = 300
        MGH.Bottom = 100
        ' The sheet is printed only if the print dialog is confirmed; if it is cancelled,
        ' spr_List's print settings are left unchanged.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            spr_List.Sheets(0).PrintInfo = PI
            spr_List.PrintSheet(0)
        End If

    End Sub
    Public Sub mExcel()

        ' Excel export uses the same print-permission check as mPrint.
        If Trim(_currentUser.aPrint) <> "1" Then
            MsgBox(_currentUser.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information, "클 릭 소 프 트 (주)")
            Exit Sub
        End If

        SaveFileDialog1.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        ' The suggested file name holds only the extension, so the user has to type the name.
        SaveFileDialog1.FileName = ".xls"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strFile As String
            strFile = SaveFileDialog1.FileName
            spr_List.SaveExcel(strFile, CType(8346, FarPoint.Excel.ExcelSaveFlags))
        End If

    End Sub
End Class
