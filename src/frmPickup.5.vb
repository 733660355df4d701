' Drives the pickup grid on this form. Toolbar buttons write a pickup state into column P of the
' selected rows, and context-menu items set or toggle the DCP column. The order-code combo is
' rebuilt each time it gets focus: checkbox filters and the date range become one UNION query
' across the monthly order tables, and the rows come back as "code  name" items. Layout save and
' reset are handed to sizeCtr. The nested model classes join a record with one of its orders under
' a composite grouping key.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspVarSetup
Imports cspModels.Jinryo
Imports System.ComponentModel.DataAnnotations
Imports cspModCommon.clsCalcModule
Imports System.ComponentModel.DataAnnotations.Schema
Imports cspModComRecord.clsRecord
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModCommon.SysBase
Imports cspModCommon.csForm
Imports ConvenientLib
Imports System.Drawing.Drawing2D
Imports GrapeCity.Win.PluginInputMan
Imports DevComponents.AdvTree
Imports FarPoint.Win
Imports DevComponents.Editors
Imports GrapeCity.Win.PluginInputMan.Design

Partial Public Class frmPickup
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Pickup"
    ''' <summary>
    ''' A row is changed only when its cell in the active column is selected. The value written to P
    ''' is the state code passed in by 픽업_Click.
    ''' </summary>
    Private Sub Set_Pickup(ByVal index As Integer)
        With spr_Pickup.Sheets(0)
            For X As Integer = 0 To .RowCount - 1
                If .IsSelected(X, .ActiveColumnIndex) Then
                    ' The empty Then branch skips rows whose order Jgubun is "di" when 투석오더사용여부 is
                    ' on. Because of AndAlso, the 구분 Tag is cast to Jy only while that flag is
                    ' set.
                    If BaseListR.투석실.투석오더사용여부 AndAlso CType(.Cells(X, .Columns("구분").Index).Tag, Jy).Jgubun = "di" Then
                    Else
                        .Cells(X, .Columns("P").Index).Value = index
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub 픽업_Click(sender As Object, e As EventArgs) Handles 픽업.Click, 픽업취소.Click, Hold.Click
        ' The match is on the late-bound Name of the clicked control: 1 for 픽업, 0 for 픽업취소 and 2
        ' for Hold.
        Select Case sender.name
            Case 픽업.Name
                Set_Pickup(1)
            Case 픽업취소.Name
                Set_Pickup(0)
            Case Hold.Name
                Set_Pickup(2)
        End Select
    End Sub
#End Region


#Region "Select Combo"
    Private Sub spr_Pickup_TextTipFetch(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles spr_Pickup.TextTipFetch
        e.View.TextTipAppearance.Font = New Font("돋움", 10)
        e.View.TextTipAppearance.BackColor = Color.White
        e.View.TextTipAppearance.ForeColor = Color.Black
        With spr_Pickup.Sheets(0)
            ' Only the 기간 column is handled. The tip text comes from the cell Tag, not its value,
            ' so a blank Tag hides the tip.
            If e.Column = .Columns("기간").Index Then
                Dim iStr As String = Trim(CStr(.Cells(e.Row, .Columns("기간").Index).Tag))
                If iStr.Length > 0 Then
                    e.TipText = iStr
                    e.ShowTip = True
                Else
                    e.ShowTip = False
                End If
            End If
        End With
    End Sub
    Private Sub cmbSil_s_Enter(sender As Object, e As EventArgs) Handles cmbSil_e.Enter, cmbSil_s.Enter
        ' The room list is rebuilt on every Enter from the current selections of both ward combos,
        ' so it follows any ward change made since the last visit.
        clsEMRWardRecode.ComboSet_Sil(CType(sender, DevComponents.DotNetBar.Controls.ComboBoxEx), CStr(cspModCommon.csCombo.SelectedValue(cmbWard, 0)), CStr(cspModCommon.csCombo.SelectedValue(cmbWard2, 0)))
    End Sub
#End Region


    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        ' Tag is cleared along with Text so that no hidden value from an earlier lookup stays
        ' behind.
        txtChart.Text = ""
        txtChart.Tag = ""
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        sizeCtr.Save()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        sizeCtr.Clear()
    End Sub

    Private Sub cmbYsCode_Enter(sender As Object, e As EventArgs) Handles cmbYsCode.Enter
        ' Refilling on each Enter picks up the dates and type checkboxes as they are at that
        ' moment.
        ComboSet(cmbYsCode)
    End Sub


    ''' <summary>
    ''' Each checked type adds one bracketed condition, and the conditions are joined with OR. With
    ''' chkType1 and chkType3 checked, the result is "( jy_hcode = '03' AND jy_wecode &lt;&gt; '' )
    ''' OR ( jy_hcode = '08' )". With none checked, it returns "" and no hcode filter is applied.
    ''' </summary>
    Private Function Get_hStr() As String
        Dim ret As String = ""
        Dim aList As New List(Of String)
        With Me
            If .chkType1.Checked = True Then aList.Add("( jy_hcode = '03' AND jy_wecode <> '' )")
            If .chkType2.Checked = True Then aList.Add("( jy_hcode = '04' AND jy_wecode <> '' )")
            If .chkType3.Checked = True Then aList.Add("( jy_hcode = '08' )")
            If .chkType4.Checked = True Then aList.Add("( jy_hcode = '09' )")
            If .chkType5.Checked = True Then aList.Add("( jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' )")
            If .chkType6.Checked = True Then aList.Add("( jy_hcode = '06' )")
        End With
        If aList.Count > 0 Then
            ret = Join(aList.ToArray(), " OR ")
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Builds one subquery per month, from the month of Symd through the month of Eymd. Each month
    ''' reads its own jyYYYYMM table, limited to the day bounds that monthTermSeek works out for
    ''' that month.
    ''' </summary>
    Private Function jyUnionStringMaking(Saup As String, Symd As String, Eymd As String, hStr As String, dbName As String) As String
        Dim ret As String
        Dim iYM As String = Strings.Left(Symd, 6)
        Dim iYY As Integer = Val(Strings.Left(iYM, 4))
        Dim iMM As Integer = Val(Mid(iYM, 5, 2))

        Dim monthSymd As String = ""
        Dim monthEymd As String = ""
        Dim jyTbl As String
        Dim jyStr As String
        Dim rStr As String = ""

        ' The text comparison is valid because both sides are zero-padded yyyyMM. If Symd falls in
        ' a later month than Eymd, the loop never runs and "" is returned.
        Do Until Trim(iYM) > Strings.Left(Eymd, 6)
            monthTermSeek(iYM, Symd, Eymd, monthSymd, monthEymd)
            jyTbl = dbName & ".jy" & iYM
            jyStr = " (
                      SELECT jy_yscode, jy_myung
                      FROM " & jyTbl & "
                      WHERE jy_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Saup & "") & "' 
                      AND jy_weibgu = '1' 
                      AND jy_ymd >= '" & monthSymd & "' 
                      AND jy_ymd <= '" & monthEymd & "' 
                      AND jy_gu <> 'M' 
                      AND jy_yscode <> '' "
            ' hStr is wrapped in parentheses so that its OR terms cannot escape the surrounding
            ' AND conditions.
            If Trim(hStr) <> "" Then jyStr &= " AND ( " & hStr & " ) "
            jyStr &= "  AND jy_dc <> '1' 
                      GROUP BY jy_yscode
                      ORDER by jy_yscode ASC
                    ) "

            ' UNION removes duplicate rows. GROUP BY works only inside one month, so UNION is what
            ' keeps a code ordered in several months to one row in the result.
            rStr = If(Trim(rStr) = "", jyStr, rStr & " UNION " & jyStr)

            ' Steps to the next month. Month 13 wraps to month 1 and the year goes up by one.
            iMM = iMM + 1
            If iMM > 12 Then
                iYY = iYY + 1
                iMM = 1
            End If
            iYM = Format(iYY, "0000") & Format(iMM, "00")
        Loop

        ret = rStr

        Return ret
    End Function

    Private Function Set_jyDataTbl() As DataTable
        Dim ret As DataTable
        Dim sql As String
        Dim aStr As String = Get_hStr()
        Dim sDate As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim eDate As String = Format(EndDateInput.Value, "yyyyMMdd")

        ' Comparing yyyyMMdd strings gives date order.
        If Trim(sDate) > Trim(eDate) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return Nothing
        End If
        ' The database name is the chosen directory prefix plus Saup. It qualifies each monthly
        ' table name and is also passed to My_SELECT.
        Dim db As String = IIf(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup

        sql = jyUnionStringMaking(Saup, sDate, eDate, aStr, db)

        ' Any query failure returns Nothing, which ComboSet treats the same as an empty result.
        Try
            ret = My_SELECT(myCon, sql, db)
        Catch ex As Exception
            Return Nothing
        End Try
        Return ret
    End Function
    Private Sub ComboSet(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
        cmb.Items.Clear()
        ' The blank first item lets the user choose no code.
        cmb.Items.Add("")
        Dim tbl As DataTable = Set_jyDataTbl()
        If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
            For Each r As DataRow In tbl.Rows
                Dim code As String = Trim(r.Item("jy_yscode") & "")
                Dim name As String = Trim(r.Item("jy_myung") & "")
                ' Each item is the trimmed code and name separated by two spaces.
                cmb.Items.Add(code & "  " & name)
            Next
        End If
        If Not tbl Is Nothing Then tbl.Dispose()
        tbl = Nothing
    End Sub

    Private Sub cmbGamRyang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGamRyang.SelectedIndexChanged
        Dim s = New My.MySettings
        ' No selection (-1) is stored as 1. Any other index is stored as it is and saved at once.
        s.Pickup_ReduceList = IIf(cmbGamRyang.SelectedIndex = -1, 1, cmbGamRyang.SelectedIndex)
        s.Save()
    End Sub


    ''' <summary>
    ''' Pairs a record with one of its orders and the optional sub data used for grouping.
    ''' </summary>
    Public Class PickupModel
        Public Property Record As Jr
        Public Property Order As Jy
        Public Property PickSub As PickupSubModel
        Public ReadOnly Property GroupKey As String
            Get
                ' The nine fields are joined with "|", so two models share a key only when chart,
                ' order number, code, dosing fields, Dc and Bs all match. Both Record and Order
                ' must be set, or this throws.
                Return String.Format("{0}|{1}|{2}|{3}|{4}|{5}|{6}|{7}|{8}", Record.Chart, Order.Ordernumber, Order.Yscode, Order.Ilto, Order.Haesu, Order.Chongto, Order.Yongbup, Order.Dc, Order.Bs)
            End Get
        End Property
    End Class

    Public Class PickupSubModel
        ''' <summary>
        ''' The Column attributes map these properties to the it_ibymd and bscode result columns.
        ''' </summary>
        <Schema.Column("it_ibymd")>
        Public Property IbYmd As String
        <Schema.Column("bscode")>
        Public Property BsCode As String
    End Class

#Region "SpreadUse"
    ''' <summary>
    ''' Both menu items run the same toggle, so the item clicked does not decide the outcome. The
    ''' header cell Tag holds the state: a blank Tag becomes "1" and every row gets 1, while "1"
    ''' becomes "" and Val("") fills 0.
    ''' </summary>
    Private Sub 전체선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체선택ToolStripMenuItem.Click, 전체선택취소ToolStripMenuItem.Click
        With spr_Pickup.Sheets(0)
            Dim FillDcpColumn = Sub(value As Integer, refresh As Boolean)
                                    For row As Integer = 0 To .RowCount - 1
                                        .Cells(row, .Columns("DCP").Index).Value = value
                                    Next
                                End Sub
            Dim chk As String = IIf(Trim(CStr(.ColumnHeader.Cells(0, .Columns("DCP").Index).Tag)) = "", "1", "")
            .ColumnHeader.Cells(0, .Columns("DCP").Index).Tag = chk
            FillDcpColumn(Val(chk), False)
        End With
    End Sub
    Private Sub 선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택ToolStripMenuItem.Click
        With spr_Pickup.Sheets(0)
            Dim selected = .GetSelections()
            Dim rowIndexes As New HashSet(Of Integer)
            ' With a block selection, rows from all ranges go into a HashSet so that overlapping
            ' ranges mark each row once. Otherwise only the active row is marked.
            If IsBlockedSpread(spr_Pickup, 0) Then
                For Each iSel As CellRange In selected
                    For i As Integer = iSel.Row To iSel.Row + iSel.RowCount - 1
                        rowIndexes.Add(i)
                    Next
                Next

                For Each iRow As Integer In rowIndexes
                    CellX(spr_Pickup.Sheets(0), iRow, "DCP").Value = 1
                Next
            Else
                CellX(spr_Pickup.Sheets(0), spr_Pickup.Sheets(0).ActiveRowIndex, "DCP").Value = 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Mirrors the select handler but writes 0 to DCP.
    ''' </summary>
    Private Sub 선택취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 선택취소ToolStripMenuItem.Click
        With spr_Pickup.Sheets(0)
            Dim selected = .GetSelections()
            Dim rowIndexes As New HashSet(Of Integer)
            If IsBlockedSpread(spr_Pickup, 0) Then
                For Each iSel As CellRange In selected
                    For i As Integer = iSel.Row To iSel.Row + iSel.RowCount - 1
                        rowIndexes.Add(i)
                    Next
                Next

                For Each iRow As Integer In rowIndexes
                    CellX(spr_Pickup.Sheets(0), iRow, "DCP").Value = 0
                Next
            Else
                CellX(spr_Pickup.Sheets(0), .ActiveRowIndex, "DCP").Value = 0
            End If
        End With
    End Sub
#End Region
End Class
