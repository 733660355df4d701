' Records one patient's condition score per date and lists that patient's history in a spreadsheet
' grid. The caller fills the Friend fields (mUsrR, Saup, Chart, Suname, IbYmd, BsCode) and
' optionally CalYmd before showing the form. Load makes sure the painlist table exists and fills
' the labels, and Shown then reads the list. Save, Delete and Cancel each clear the inputs and
' reread the list, while double-clicking a row loads it back into the inputs. The five radio
' buttons map to stored scores 2, 4, 6, 8 and 10, and the grid's score columns are keyed by those
' same strings.
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win.Spread

Public Class frmPainList

    Friend mUsrR As userRecord
    Friend Saup As String
    Friend Chart As String
    Friend Suname As String
    Friend IbYmd As String
    Friend BsCode As String


    ''' <summary>
    ''' Maps index 0–4 to the five radio buttons; any other index throws from the array access.
    ''' </summary>
    Private ReadOnly Property optPain(ByVal Idx As Integer) As RadioButton
        Get
            Dim optPainList As RadioButton() = New RadioButton() {optPain0, optPain1, optPain2, optPain3, optPain4}
            Return optPainList(Idx)
        End Get
    End Property
    Private FormLoadChk As Boolean = False

    ''' <summary>
    ''' When set, must be a yyyyMMdd digit string; it replaces today as the initial date in the
    ''' picker.
    ''' </summary>
    Public CalYmd As String = "" '환자상태값을 손쉽게 계산할 수 있도록 하기 위해 있음 20181106
    Public Sub New()

        ' Windows フォーム デザイナのサポートに必要です。
        Call InitializeComponent()
        ' Data rows start at row 1; row 0 is kept as a fixed first row by PainListRead and is
        ' ignored on double-click.
        Me.sprList.Sheets(0).ColumnHeader.Visible = False
    End Sub


    Private Sub frmPainList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call PainListRead()
    End Sub

    Private Sub frmPainList_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim mSql As String
        '# 0. Table 확인
        Call TableCreate(myCon, "", WSREC.DBDir, "painlist")

        '#1. 첫 화면 Setup 내용

        If Not CalYmd = "" Then
            ' Example: "20181106" becomes Val 20181106, is formatted to "2018-11-06", and then
            ' parses as a date.
            dtiYmd.Value = CDate(Format(Val(CalYmd), "0000-00-00"))
        Else
            dtiYmd.Value = Date.Now
        End If

        Me.lblChart.Text = Chart
        Me.lblSuname.Text = Suname
        Me.lblIbYmd.Text = Format(Val(IbYmd), "####-##-##")
        ' A 9-character code is split 3/4/2, so "ABC1234XY" shows as "ABC/1234/XY"; any other
        ' length shows blank.
        Me.lblBsCode.Text = IIf(BsCode <> "" AndAlso (Len(BsCode) = 9), Microsoft.VisualBasic.Left(BsCode, 3) & "/" & Microsoft.VisualBasic.Mid(BsCode, 4, 4) & "/" & Microsoft.VisualBasic.Mid(BsCode, 8, 2), "")

        FormLoadChk = True
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Clear()
        PainListRead()
    End Sub

    Private Sub Clear()

        For i As Integer = 0 To 4
            optPain(i).Checked = False
        Next

        Me.txtMemo.Text = ""


    End Sub

    Private Function SqlText(ByVal Value As String) As String
        ' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal,
        ' e.g. O'Neil becomes O''Neil; & "" turns Nothing into an empty string.
        Return (Value & "").Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub PainListRead()

        ' Without read permission ("1") a message is shown and the grid keeps its current
        ' contents.
        If Trim(mUsrR.aSelect) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Cuts the grid back to row 0 first, so an empty result leaves no stale rows.
        Me.sprList.Sheets(0).RowCount = 1

        Dim mSql As String
        Dim dt As DataTable

        mSql = " SELECT * FROM painlist "
        mSql = mSql & " WHERE pl_saup = '" & SqlText(Me.Saup) & "' "
        mSql = mSql & " AND pl_chart = '" & SqlText(Me.Chart) & "' "
        ' Compares dates as strings, which orders correctly only because both sides are same-width
        ' yyyyMMdd digit strings.
        mSql = mSql & " AND pl_ymd >= '" & SqlText(Me.IbYmd) & "' "
        mSql = mSql & " ORDER BY pl_ymd DESC "

        dt = My_SELECT(myCon, mSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim Rno As Integer = 1

        With Me.sprList.Sheets(0)
            .RowCount = dt.Rows.Count + 1

            Dim mYmd As String '적용일자
            Dim mPain As String '환자상태
            Dim mMemo As String
            Dim mIdx As Integer '환자상태순번

            For Each dr As DataRow In dt.Rows
                mYmd = Trim(dr("pl_ymd") & "")
                mPain = Trim(dr("pl_pain") & "")
                mMemo = Trim(dr("pl_memo") & "")
                ' mIdx 0 means "no matching score column", so any score other than 2–10 is skipped
                ' and its row is never filled.
                mIdx = 0
                '20181109 수정
                If mPain = "2" OrElse mPain = "4" OrElse mPain = "6" OrElse mPain = "8" OrElse mPain = "10" Then
                    mIdx = .Columns(mPain).Index
                End If
                If mIdx = 0 Then
                    Continue For
                End If


                ' Column 0's tag keeps the raw score so a double-click can restore the radio
                ' choice without reading the mark.
                .Cells(Rno, 0).Tag = mPain
                .Cells(Rno, .Columns("적용일자").Index).Value = Format(Val(mYmd), "0000-00-00")
                .Cells(Rno, .Columns(mPain).Index).Value = ChrW(&H2299)
                .Cells(Rno, .Columns(mPain).Index).ForeColor = Color.Blue
                .Cells(Rno, .Columns(mPain).Index).Font = New Font("돋움", 10, FontStyle.Bold)
                .Cells(Rno, .Columns("메모").Index).Value = mMemo
                Rno = Rno + 1
            Next
            ' Recomputes each row's height so multi-line memos show in full.
            For tno As Integer = 1 To .RowCount - 1
                .Rows(tno).Height = .GetPreferredRowHeight(tno)
            Next


        End With
        dt = Nothing

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If Trim(mUsrR.aInsert) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The leading False makes the checked button's position 1–5, and doubling it gives 2–10;
        ' e.g. optPain2 gives 3 and then 6. With none checked, IndexOf returns -1, giving -2,
        ' which the next check rejects.
        Dim PainIdx As Integer = Array.IndexOf({False, optPain0.Checked, optPain1.Checked, optPain2.Checked, optPain3.Checked, optPain4.Checked}, True) * 2
        If PainIdx <= 0 Then
            Call Msg("환자상태를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim Ymd As String = Format(Me.dtiYmd.Value, "yyyyMMdd")
        Dim Memo As String = Trim(Me.txtMemo.Text)

        ' Keeps one record per patient per date: an existing row for this date is updated,
        ' otherwise a new row is inserted.
        Dim mSql As String = " SELECT * FROM painlist "
        mSql = mSql & " WHERE pl_saup = '" & SqlText(Me.Saup) & "' "
        mSql = mSql & " AND pl_chart = '" & SqlText(Me.Chart) & "' "
        mSql = mSql & " AND pl_ymd = '" & Ymd & "' "
        Dim dt As DataTable = My_SELECT(myCon, mSql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then

            mSql = " REPLACE INTO painlist "
            mSql = mSql & " ( pl_saup, pl_chart, pl_ymd, pl_ibymd, pl_suname, pl_bscode, pl_pain, pl_memo, pl_username, pl_indate, pl_etc1, pl_etc2, pl_etc3 ) "
            mSql = mSql & " VALUES ( "
            mSql = mSql & " '" & SqlText(Me.Saup) & "', '" & SqlText(Me.Chart) & "', '" & Ymd & "', '" & SqlText(Me.IbYmd) & "', '" & SqlText(Me.Suname) & "', '" & SqlText(Me.BsCode) & "', "
            ' pl_indate comes from the server clock as yyyyMMddHHmmss; the three spare columns get
            ' a single space.
            mSql = mSql & " '" & PainIdx & "', '" & SqlText(Memo) & "', '" & SqlText(mUsrR.ID) & "', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ' ', ' ', ' ' )"

            Call My_EXECUTE(myCon, mSql, WSREC.DBDir)
        Else

            ' Only the score and memo change; name, admission date, code, user and entry time keep
            ' their first values.
            mSql = " UPDATE painlist SET "
            mSql = mSql & " pl_pain = '" & PainIdx & "', "
            mSql = mSql & " pl_memo = '" & SqlText(Memo) & "' "
            mSql = mSql & " WHERE pl_saup = '" & SqlText(Me.Saup) & "' "
            mSql = mSql & " AND pl_chart = '" & SqlText(Me.Chart) & "' "
            mSql = mSql & " AND pl_ymd = '" & Ymd & "' "
            Call My_EXECUTE(myCon, mSql, WSREC.DBDir)

        End If

        Call Me.Clear()
        Call Me.PainListRead()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If Trim(mUsrR.aDelete) <> "1" Then
            MsgBox(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' Deletes the record for the date in the picker, not the highlighted grid row.
        Dim Ymd As String = Format(Me.dtiYmd.Value, "yyyyMMdd")
        If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If

        Dim mSql As String = " DELETE FROM painlist "
        mSql = mSql & " WHERE pl_saup = '" & SqlText(Me.Saup) & "' "
        mSql = mSql & " AND pl_chart = '" & SqlText(Me.Chart) & "' "
        mSql = mSql & " AND pl_ymd = '" & Ymd & "' "
        Call My_EXECUTE(myCon, mSql, WSREC.DBDir)


        Call Me.Clear()
        Call Me.PainListRead()
    End Sub

    Private Sub txtMemo_Enter(sender As Object, e As EventArgs) Handles txtMemo.Enter
        ' Switches the memo box to Hangul input.
        Me.txtMemo.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick

        With Me.sprList.Sheets(0)

            ' Ignores double-clicks on row 0 or on an empty list.
            If .RowCount <= 1 OrElse e.Row < 1 Then Exit Sub
            Call Me.Clear()

            ' The grid stores dates as "yyyy-MM-dd", which IsDate accepts.
            Dim Ymd As String = Trim(.Cells(e.Row, .Columns("적용일자").Index).Value)
            Dim Pain As Integer = Val(.Cells(e.Row, 0).Tag)
            Dim Memo As String = Trim(.Cells(e.Row, .Columns("메모").Index).Value)

            If IsDate(Ymd) Then
                Me.dtiYmd.Value = CDate(Ymd)
            End If


            ' Clear ran first, so an unknown score leaves all five buttons unchecked.
            Select Case Trim(Pain)
                Case "2"
                    Me.optPain0.Checked = True
                Case "4"
                    Me.optPain1.Checked = True
                Case "6"
                    Me.optPain2.Checked = True
                Case "8"
                    Me.optPain3.Checked = True
                Case "10"
                    Me.optPain4.Checked = True
            End Select

            Me.txtMemo.Text = Memo


        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Call Me.Close()
    End Sub
End Class
