' Builds the clinical-observation sheet of the Kardex form one block at a time and fills each
' block with nursing TPR values. sprSet is the entry point: it runs nsTprQuery once for the given
' KardexRec, then calls a layout method for the item, followed by its data method. The layout
' methods grow the sheet with RowCount, then merge row-header and data cells. PlusNum is the row
' just above a block, so each block occupies rows PlusNum+1 onward. PlusNumAdd reports how many
' rows each item's layout adds.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports ComPublic.ComFunction
Imports cspModels
Imports cspModels.Cs2002
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    ''' <summary>
    ''' The item label picks the layout/data pair, and an unmatched label draws nothing. PlusNum
    ''' arrives as a String and is implicitly converted to Integer for the callees, so a non-numeric
    ''' value throws InvalidCastException at the first call. The query runs before the Select, so it
    ''' runs even for an unmatched label.
    ''' </summary>
    Private Sub sprSet(ByVal item As String, ByVal PlusNum As String, kR As KardexRec)
        Dim nsTprData = nsTprQuery(kR)

        ' Within each case, the layout call must come first: it raises RowCount and creates the
        ' rows that the data call then writes into.
        Select Case item
            Case "식사"
                NstprSprSet_Meal(PlusNum)
                NstprSprData_Meal(PlusNum, nsTprData)
            Case "Glucose(BST)"
                NstprSprSet_Glucose(PlusNum)
                NstprSprData_Glucose(PlusNum, nsTprData)
            Case "Insulin(인슐린)"
                NstprSprSet_Insulin(PlusNum)
                NstprSprData_Insulin(PlusNum, nsTprData)
            Case "섭취/배설"
                NstprSprSet_InOut(PlusNum)
                NstprSprData_InOut(PlusNum, nsTprData)
            Case "Fluid"
                NstprSprSet_Fluid(PlusNum)
                NstprSprData_Fluid(PlusNum, nsTprData)
            Case "(Side,Mixed)"
                NstprSprSet_SM(PlusNum)
                NstprSprData_SM(PlusNum, nsTprData)
            Case "호흡"
                NstprSprSet_Respiration(PlusNum)
                NstprSprData_Respiration(PlusNum, nsTprData)
            Case "EKG_Monitoring"
                NstprSprSet_EKG(PlusNum)
                NstprSprData_EKG(PlusNum, nsTprData)
            ' The four tube items share one pair of methods, distinguished by a one-letter code
            ' ("T", "L", "C", "F") that both methods switch on.
            Case "T-intubation"
                NstprSprSet_intubation("T", PlusNum)
                NstprSprData_intubation("T", PlusNum, nsTprData)
            Case "L-intubation"
                NstprSprSet_intubation("L", PlusNum)
                NstprSprData_intubation("L", PlusNum, nsTprData)
            Case "C-intubation"
                NstprSprSet_intubation("C", PlusNum)
                NstprSprData_intubation("C", PlusNum, nsTprData)
            Case "Foley"
                NstprSprSet_intubation("F", PlusNum)
                NstprSprData_intubation("F", PlusNum, nsTprData)
            Case "Emergency_Order"
                NstprSprSet_EO(PlusNum)
                NstprSprData_EO(PlusNum, nsTprData)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the number of rows each item's layout method adds; unknown items give 0. Every value
    ''' matches that item's RowCount increment. For example, a Meal block at PlusNum 0 fills rows 1
    ''' to 4, and the next block would start after 0 + 4. Change both places together, or blocks
    ''' will overlap or leave gaps.
    ''' </summary>
    Private Function PlusNumAdd(ByVal item As String)
        Dim addCount As Integer
        Select Case item
            Case "식사"
                addCount = addCount + 4
            Case "Glucose(BST)"
                addCount = addCount + 2
            Case "Insulin(인슐린)"
                addCount = addCount + 4
            Case "섭취/배설"
                addCount = addCount + 10
            Case "Fluid"
                addCount = addCount + 3
            Case "(Side,Mixed)"
                addCount = addCount + 3
            Case "호흡"
                addCount = addCount + 7
            Case "EKG_Monitoring"
                addCount = addCount + 3
            Case "T-intubation"
                addCount = addCount + 1
            Case "L-intubation"
                addCount = addCount + 1
            Case "C-intubation"
                addCount = addCount + 1
            Case "Foley"
                addCount = addCount + 1
            Case "Emergency_Order"
                addCount = addCount + 4
        End Select

        Return addCount
    End Function


#Region "Emergency Order"
    ''' <summary>
    ''' Makes four rows under one "Emergency Order" header that spans all three header columns. Each
    ''' data row is merged across the four data columns, so every order reads as a single wide cell.
    ''' </summary>
    Private Sub NstprSprSet_EO(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 4
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 4
            .RowHeader.Cells(PlusNum + 1, 0).Text = "Emergency Order"
            .AddSpanCell(PlusNum + 1, 0, 1, 4)
            .AddSpanCell(PlusNum + 2, 0, 1, 4)
            .AddSpanCell(PlusNum + 3, 0, 1, 4)
            .AddSpanCell(PlusNum + 4, 0, 1, 4)
        End With
    End Sub


    ''' <summary>
    ''' Slot 0 of edr stays empty so that edr(1)..edr(4) line up with Erorder1..Erorder4. The loop
    ''' overwrites the slots on every record, so only the last record shows. With no records, all
    ''' four cells receive Nothing.
    ''' </summary>
    Private Sub NstprSprData_EO(PlusNum As Integer, nsTprData As IEnumerable(Of Nstpr))
        Dim edr(4) As String
        For Each item As Nstpr In nsTprData
            edr(1) = item.Erorder1
            edr(2) = item.Erorder2
            edr(3) = item.Erorder3
            edr(4) = item.Erorder4
        Next

        With spr식이임상관찰.Sheets("임상관찰")
            ' i = 0..3 maps to sheet rows PlusNum+1..PlusNum+4 and to edr(1)..edr(4).
            For i As Integer = 0 To 3
                .Cells(PlusNum + i + 1, 0).Value = edr(i + 1)
            Next
        End With
    End Sub
#End Region

#Region "intubation"
    ''' <summary>
    ''' Adds one row whose header spans the three header columns and whose data cell spans all four
    ''' data columns. "F" is labelled "Foley"; any other code gets the label code &amp;
    ''' "-intubation", e.g. "L" gives "L-intubation".
    ''' </summary>
    Private Sub NstprSprSet_intubation(ByVal Gubun As String, ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 1
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 3
            If Gubun = "F" Then
                .RowHeader.Cells(PlusNum + 1, 0).Text = "Foley"
            Else
                .RowHeader.Cells(PlusNum + 1, 0).Text = Gubun & "-intubation"
            End If
            .AddSpanCell(PlusNum + 1, 0, 1, 4)
        End With
    End Sub

    ''' <summary>
    ''' All four tube values are read from the last record in the sequence, but only the one
    ''' matching Gubun is written. An unmatched code leaves the row empty, and an empty sequence
    ''' writes "".
    ''' </summary>
    Private Sub NstprSprData_intubation(ByVal Gubun As String, ByVal PlusNum As Integer, nsTprData As IEnumerable(Of Nstpr))
        Dim Tintubation As String = ""
        Dim Lintubation1 As String = ""
        Dim Cintubation1 As String = ""
        Dim Foley1 As String = ""

        For Each item As Nstpr In nsTprData
            Tintubation = item.Tintubation
            Lintubation1 = item.Lintubation1
            Cintubation1 = item.Cintubation1
            Foley1 = item.Foley1
        Next


        With spr식이임상관찰.Sheets("임상관찰")
            Select Case Gubun
                Case "T"
                    .Cells(PlusNum + 1, 0).Value = Tintubation
                Case "L"
                    .Cells(PlusNum + 1, 0).Value = Lintubation1
                Case "C"
                    .Cells(PlusNum + 1, 0).Value = Cintubation1
                Case "F"
                    .Cells(PlusNum + 1, 0).Value = Foley1
            End Select
        End With
    End Sub
#End Region

#Region "EKG"
    ''' <summary>
    ''' Three rows are laid out. The "EKG Monitoring" header covers two header columns across all
    ''' three rows, and a blank header covers rows 1 and 2 in the third header column. Row 1 holds
    ''' the "Start"/"End" captions, row 2 holds their values in two-column halves, and row 3 is one
    ''' four-column SPO2 cell.
    ''' </summary>
    Private Sub NstprSprSet_EKG(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 3
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 1, 2).RowSpan = 2
            .RowHeader.Cells(PlusNum + 1, 0).Text = "EKG Monitoring"
            .RowHeader.Cells(PlusNum + 1, 2).Text = " "
            .RowHeader.Cells(PlusNum + 3, 2).Text = "SPO2"

            .AddSpanCell(PlusNum + 1, 0, 1, 2)
            .CellX(PlusNum + 1, 0).Value = "Start"
            .AddSpanCell(PlusNum + 1, 2, 1, 2)
            .CellX(PlusNum + 1, 2).Value = "End"
            .AddSpanCell(PlusNum + 2, 0, 1, 2)
            .AddSpanCell(PlusNum + 2, 2, 1, 2)
            .AddSpanCell(PlusNum + 3, 0, 1, 4)
        End With
    End Sub

    ''' <summary>
    ''' The last record wins. Values go to row PlusNum+2, below the captions, and to the full-width
    ''' SPO2 row PlusNum+3.
    ''' </summary>
    Private Sub NstprSprData_EKG(ByVal PlusNum As Integer, nsTprData As IEnumerable(Of Nstpr))
        Dim Ekgstart As String = ""
        Dim Ekgend As String = ""
        Dim Ekgspo2 As String = ""

        For Each item As Nstpr In nsTprData
            Ekgstart = item.Ekgstart
            Ekgend = item.Ekgend
            Ekgspo2 = item.Ekgspo2
        Next


        With spr식이임상관찰.Sheets("임상관찰")

            .Cells(PlusNum + 2, 0).Value = Ekgstart
            .Cells(PlusNum + 2, 2).Value = Ekgend
            .Cells(PlusNum + 3, 0).Value = Ekgspo2
        End With
    End Sub
#End Region

#Region "Respiration"
    ''' <summary>
    ''' Seven rows under one "호 흡" header. Rows 1–2 are the CPR caption row and its value row, rows
    ''' 3–4 the oxygen Start/End captions and values, and row 5 a full-width oxygen total. Rows 6–7
    ''' hold the ventilation Keep/Out captions and values. Each caption/value pair uses two
    ''' two-column halves, so a value sits under its caption.
    ''' </summary>
    Private Sub NstprSprSet_Respiration(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 7
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 7
            .RowHeader.Cells(PlusNum + 1, 0).Text = "호 흡"
            .RowHeader.Cells(PlusNum + 1, 1).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 1, 1).RowSpan = 2

            .RowHeader.Cells(PlusNum + 1, 1).Text = "CPR(CM) 시간"
            ' The "Oxygeninhalation" header covers rows 3–5 in header column 1. Header column 2
            ' splits those rows into the flow-rate label (rows 3–4) and the total label (row 5).
            .RowHeader.Cells(PlusNum + 3, 1).RowSpan = 3
            .RowHeader.Cells(PlusNum + 3, 1).Text = "Oxygeninhalation"
            .RowHeader.Cells(PlusNum + 3, 2).RowSpan = 2
            .RowHeader.Cells(PlusNum + 3, 2).Text = "산소량(l/min)"

            .RowHeader.Cells(PlusNum + 5, 2).Text = "총량"
            .RowHeader.Cells(PlusNum + 6, 1).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 6, 1).RowSpan = 2
            .RowHeader.Cells(PlusNum + 6, 1).Text = "Arifical ventilation"

            .AddSpanCell(PlusNum + 1, 0, 1, 2)
            .CellX(PlusNum + 1, 0).Value = "Start"
            .AddSpanCell(PlusNum + 1, 2, 1, 2)
            .CellX(PlusNum + 1, 2).Value = "End"
            .AddSpanCell(PlusNum + 2, 0, 1, 2)
            .AddSpanCell(PlusNum + 2, 2, 1, 2)

            .AddSpanCell(PlusNum + 3, 0, 1, 2)
            .CellX(PlusNum + 3, 0).Value = "Start"
            .AddSpanCell(PlusNum + 3, 2, 1, 2)
            .CellX(PlusNum + 3, 2).Value = "End"
            .AddSpanCell(PlusNum + 4, 0, 1, 2)
            .AddSpanCell(PlusNum + 4, 2, 1, 2)
            .AddSpanCell(PlusNum + 5, 0, 1, 4)
            .AddSpanCell(PlusNum + 6, 0, 1, 2)
            .CellX(PlusNum + 6, 0).Value = "Keep"
            .AddSpanCell(PlusNum + 6, 2, 1, 2)
            .CellX(PlusNum + 6, 2).Value = "Out"
            .AddSpanCell(PlusNum + 7, 0, 1, 2)
            .AddSpanCell(PlusNum + 7, 2, 1, 2)
        End With
    End Sub

    ''' <summary>
    ''' Three free-text rows, each merged across all four data columns, under one header that spans
    ''' three rows and three columns.
    ''' </summary>
    Private Sub NstprSprSet_SM(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 3
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).Text = "(Side,Mixed)"
            .AddSpanCell(PlusNum + 1, 0, 1, 4)
            .AddSpanCell(PlusNum + 2, 0, 1, 4)
            .AddSpanCell(PlusNum + 3, 0, 1, 4)
        End With
    End Sub

    ''' <summary>
    ''' Same three-row, full-width layout as the (Side,Mixed) block, with the header "Fluid".
    ''' </summary>
    Private Sub NstprSprSet_Fluid(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 3
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 3
            .RowHeader.Cells(PlusNum + 1, 0).Text = "Fluid"
            .AddSpanCell(PlusNum + 1, 0, 1, 4)
            .AddSpanCell(PlusNum + 2, 0, 1, 4)
            .AddSpanCell(PlusNum + 3, 0, 1, 4)
        End With
    End Sub


    ''' <summary>
    ''' Ten rows under one intake/output header. Rows 1–4 cover intake and rows 5–10 cover output.
    ''' Rows 1 and 5 carry D/E/N captions, and column 2 is merged with column 3 so each block has
    ''' three shift columns. Rows 4 and 10 are full-width totals.
    ''' </summary>
    Private Sub NstprSprSet_InOut(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 10
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 10
            ' Header column 1 is widened over column 2 on every row except rows 7 and 8. Those two
            ' rows keep column 2 free for the stool sub-labels 용량 and 횟수.
            For i As Integer = 1 To 10
                If Not (i = 7 Or i = 8) Then .RowHeader.Cells(PlusNum + i, 1).ColumnSpan = 2

            Next
            ' Stool's label covers rows 7 and 8, beside its two sub-labels.
            .RowHeader.Cells(PlusNum + 7, 1).RowSpan = 2
            .RowHeader.Cells(PlusNum + 1, 0).Text = "섭취/배설"
            .RowHeader.Cells(PlusNum + 1, 1).Text = "Intake"

            .CellX(PlusNum + 1, 0).Value = "D"
            .CellX(PlusNum + 1, 1).Value = "E"
            .CellX(PlusNum + 1, 2).Value = "N"

            .AddSpanCell(PlusNum + 1, 2, 1, 2)
            .AddSpanCell(PlusNum + 2, 2, 1, 2)
            .AddSpanCell(PlusNum + 3, 2, 1, 2)

            .AddSpanCell(PlusNum + 4, 0, 1, 4)

            .AddSpanCell(PlusNum + 5, 2, 1, 2)
            .CellX(PlusNum + 5, 0).Value = "D"
            .CellX(PlusNum + 5, 1).Value = "E"
            .CellX(PlusNum + 5, 2).Value = "N"

            .AddSpanCell(PlusNum + 6, 2, 1, 2)
            .AddSpanCell(PlusNum + 7, 2, 1, 2)
            .AddSpanCell(PlusNum + 8, 2, 1, 2)
            .AddSpanCell(PlusNum + 9, 2, 1, 2)
            .AddSpanCell(PlusNum + 10, 0, 1, 4)
            .RowHeader.Cells(PlusNum + 2, 1).Text = "Oral"
            .RowHeader.Cells(PlusNum + 3, 1).Text = "Parenteral"
            .RowHeader.Cells(PlusNum + 4, 1).Text = "총섭취량"
            .RowHeader.Cells(PlusNum + 5, 1).Text = "Output"
            .RowHeader.Cells(PlusNum + 6, 1).Text = "Urine"
            .RowHeader.Cells(PlusNum + 7, 1).Text = "Stool"
            .RowHeader.Cells(PlusNum + 7, 2).Text = "용량"
            .RowHeader.Cells(PlusNum + 8, 2).Text = "횟수"
            .RowHeader.Cells(PlusNum + 9, 1).Text = "Drainage"
            .RowHeader.Cells(PlusNum + 10, 1).Text = "총배설량"
        End With
    End Sub
#End Region

#Region "insulin"
    ''' <summary>
    ''' Four rows. The "Insulin(인슐린)" header covers two header columns across the block, and header
    ''' column 2 labels each row. No data cells are merged, so each of the four data columns holds
    ''' its own entry.
    ''' </summary>
    Private Sub NstprSprSet_Insulin(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 4
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 4
            .RowHeader.Cells(PlusNum + 1, 0).Text = "Insulin(인슐린)"
            .RowHeader.Cells(PlusNum + 1, 2).Text = "시간"
            .RowHeader.Cells(PlusNum + 2, 2).Text = "명칭"
            .RowHeader.Cells(PlusNum + 3, 2).Text = "용량"
            .RowHeader.Cells(PlusNum + 4, 2).Text = "혈당"
        End With
    End Sub

    ''' <summary>
    ''' Two rows in the same pattern as insulin: a two-column header over both rows, plus per-row
    ''' labels for time and value in header column 2.
    ''' </summary>
    Private Sub NstprSprSet_Glucose(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 2
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 1, 0).RowSpan = 2
            .RowHeader.Cells(PlusNum + 1, 0).Text = "Glucose(BST)"
            .RowHeader.Cells(PlusNum + 1, 2).Text = "시간"
            .RowHeader.Cells(PlusNum + 2, 2).Text = "수치"
        End With
    End Sub
#End Region

#Region "Meal"
    ''' <summary>
    ''' Row 1 is a caption row, with a three-column header and the captions Diet, 용량 and 비고. Rows
    ''' 2–4 hold breakfast, lunch and dinner under a "식사" header spanning those three rows. Column 2
    ''' is merged with column 3 on all four rows.
    ''' </summary>
    Private Sub NstprSprSet_Meal(ByVal PlusNum As Integer)
        With spr식이임상관찰.Sheets("임상관찰")
            .RowCount += 4
            .RowHeader.Cells(PlusNum + 1, 0).ColumnSpan = 3
            .RowHeader.Cells(PlusNum + 2, 0).RowSpan = 3
            .RowHeader.Cells(PlusNum + 2, 1).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 3, 1).ColumnSpan = 2
            .RowHeader.Cells(PlusNum + 4, 1).ColumnSpan = 2
            .CellX(PlusNum + 1, 0).Value = "Diet"
            .CellX(PlusNum + 1, 1).Value = "용량"
            .CellX(PlusNum + 1, 2).Value = "비고"

            ' This span is placed at the fixed row 0, not at a PlusNum offset, so row 0 is merged
            ' across all four data columns wherever this block starts.
            .AddSpanCell(0, 0, 1, 4)
            .AddSpanCell(PlusNum + 1, 2, 1, 2)
            .AddSpanCell(PlusNum + 2, 2, 1, 2)
            .AddSpanCell(PlusNum + 3, 2, 1, 2)
            .AddSpanCell(PlusNum + 4, 2, 1, 2)
            .RowHeader.Cells(PlusNum + 2, 0).Text = "식사"
            .RowHeader.Cells(PlusNum + 2, 1).Text = "아침"
            .RowHeader.Cells(PlusNum + 3, 1).Text = "점심"
            .RowHeader.Cells(PlusNum + 4, 1).Text = "저녁"
        End With
    End Sub
#End Region

End Class
