' Replacement for the maker's library cspModComSpread (cls스프레드칼럼수정, the column order editor), written
' from its callers in lannoLia: the user orders a spread's columns; the order is kept per form and spread.
Imports System.IO
Imports FarPoint.Win.Spread

Namespace cspModComSpread
    Partial Public Module modComSpread
        ''' <summary>
        ''' Keeps a user-chosen column order for each form and spread as a text file of column Tags
        ''' under the application-data folder. FormLoad lists the header texts (the Tag when a
        ''' header is blank), swaps neighbouring entries with the up and down buttons, and writes
        ''' the reordered Tags only on OK. SettingLoad reads that file and moves each matching
        ''' column into place in the listed order, skipping blank or unknown Tags.
        ''' </summary>
        Public Class cls스프레드칼럼수정
            Private Shared Function SettingFile(spr As FpSpread) As String
                Dim f = spr.FindForm()
                Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "lannoLia", "SpreadColumns")
                Directory.CreateDirectory(dir)
                Return Path.Combine(dir, If(f Is Nothing, "", f.Name & ".") & spr.Name & ".txt")
            End Function

            Private Shared Function Tags(sheet As SheetView) As List(Of String)
                Dim list As New List(Of String)
                For c = 0 To sheet.ColumnCount - 1
                    list.Add(CStr(sheet.Columns(c).Tag & ""))
                Next
                Return list
            End Function

            ''' <summary>Shows the columns (by header text) of sheet (Nothing: the first sheet) for reordering;
            ''' OK saves the order.</summary>
            Public Shared Sub FormLoad(spr As FpSpread, sheet As SheetView)
                If sheet Is Nothing Then sheet = spr.Sheets(0)
                Dim tagList = Tags(sheet)
                Using f As New Form With {.Text = "열 위치 변경", .Size = New Size(300, 420), .StartPosition = FormStartPosition.CenterParent,
                                          .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
                    Dim lst As New ListBox With {.Location = New Point(8, 8), .Size = New Size(190, 360)}
                    For c = 0 To sheet.ColumnCount - 1
                        Dim h = sheet.ColumnHeader.Cells(sheet.ColumnHeader.RowCount - 1, c).Text & ""
                        lst.Items.Add(If(h = "", tagList(c), h))
                    Next
                    Dim move = Sub(d As Integer)
                                   Dim i = lst.SelectedIndex, j = i + d
                                   If i < 0 OrElse j < 0 OrElse j >= lst.Items.Count Then Return
                                   Dim t = lst.Items(i) : lst.Items(i) = lst.Items(j) : lst.Items(j) = t
                                   Dim g = tagList(i) : tagList(i) = tagList(j) : tagList(j) = g
                                   lst.SelectedIndex = j
                               End Sub
                    Dim bUp As New Button With {.Text = "위로", .Location = New Point(205, 8), .Width = 75}
                    Dim bDown As New Button With {.Text = "아래로", .Location = New Point(205, 40), .Width = 75}
                    Dim bOk As New Button With {.Text = "확인", .Location = New Point(205, 310), .Width = 75, .DialogResult = DialogResult.OK}
                    Dim bCancel As New Button With {.Text = "취소", .Location = New Point(205, 342), .Width = 75, .DialogResult = DialogResult.Cancel}
                    AddHandler bUp.Click, Sub() move(-1)
                    AddHandler bDown.Click, Sub() move(1)
                    f.Controls.AddRange({lst, bUp, bDown, bOk, bCancel})
                    f.AcceptButton = bOk : f.CancelButton = bCancel
                    If f.ShowDialog(spr.FindForm()) = DialogResult.OK Then File.WriteAllLines(SettingFile(spr), tagList)
                End Using
            End Sub

            ''' <summary>Puts the columns of sheet (Nothing: the first sheet) in the saved order, matched by column Tag.</summary>
            Public Shared Sub SettingLoad(spr As FpSpread, sheet As SheetView)
                If sheet Is Nothing Then sheet = spr.Sheets(0)
                Dim file = SettingFile(spr)
                If Not IO.File.Exists(file) Then Return
                Dim order = IO.File.ReadAllLines(file)
                Dim target = 0
                For Each t In order
                    Dim cur = Tags(sheet).IndexOf(t)
                    If cur < 0 OrElse t = "" Then Continue For
                    If cur <> target Then sheet.MoveColumn(cur, target, True)
                    target += 1
                Next
            End Sub
        End Class
    End Module
End Namespace
