' Builds a read-only history of non-blank kardex notes for one chart and fills the sprKardex
' sheet, newest first. Each record takes two rows: a bold blue heading with the date and shift,
' then the note text. firstSetting returns False without filling when nothing matches.
Imports cspModCommon.modCommon

Public Class frmKardexHistory
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmKardexHistory2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Public Function firstSetting(Chart As String, Ibymd As String, Symd As String) As Boolean
        sprKardex.Sheets(0).RowCount = 0

        ' Dates are compared as strings, so the query relies on kar_ibymd and kar_ymd using the
        ' same fixed-width format. Rows with an empty kar_bigo are dropped.
        Dim strSQL As String = " SELECT kar_ymd, kar_shift, kar_bigo FROM kardex "
        strSQL &= " WHERE kar_chart = '" & SqlText(Chart) & "' "
        strSQL &= " AND kar_ibymd >= '" & SqlText(Ibymd) & "' "
        strSQL &= " AND kar_ymd <= '" & SqlText(Symd) & "' "
        strSQL &= " AND kar_bigo <> '' "
        strSQL &= " ORDER BY kar_ymd DESC, kar_shift DESC "

        Dim dt As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing

            Return False
        End If

        Dim nRow As Integer = 0
        With sprKardex.Sheets(0)
            ' The starting count plus one per record gives exactly two rows per record. For
            ' example, 3 records start at 3 and grow to 6.
            .RowCount = dt.Rows.Count
            For Each r As DataRow In dt.Rows
                Dim kardexYMD As String = Trim(r.Item("kar_ymd") & "")
                Dim kardexShift As String = Trim(r.Item("kar_shift") & "")
                Dim kardexBigo As String = Trim(r.Item("kar_bigo") & "")

                .RowCount += 1
                ' Val strips the text to a number and the pattern splits eight digits into 4-2-2
                ' groups.
                .Cells(nRow, .Columns("작성일자").Index).Value = Format(Val(kardexYMD), "0000-00-00")
                .Cells(nRow, .Columns("비고").Index).Value = shiftNameSeek(kardexShift)
                .Cells(nRow, 0, nRow, .ColumnCount - 1).ForeColor = Color.Blue
                .Cells(nRow, 0, nRow, .ColumnCount - 1).Font = New Font("굴림", 9, FontStyle.Bold)
                nRow += 1

                .Cells(nRow, .Columns("비고").Index).Value = kardexBigo
                ' The row height is fitted after the note is set so that long notes are not
                ' clipped.
                .Rows(nRow).Height = .GetPreferredRowHeight(nRow)
                nRow += 1
            Next
        End With
        dt = Nothing

        Return True
    End Function

    Private Function SqlText(value As String) As String
        If value Is Nothing Then Return value
        ' Backslashes and single quotes are doubled so the value stays inside its quoted SQL
        ' literal. Nothing is returned unchanged.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Function shiftNameSeek(nShift As String) As Object
        ' The match ignores case, and an unknown shift code gives an empty heading label.
        Select Case UCase(nShift)
            Case "D"
                Return "Day"
            Case "E"
                Return "Evening"
            Case "N"
                Return "Night"
            Case Else
                Return ""
        End Select
    End Function
End Class
