' Fills a spread-sheet list of records for the date in the date picker and opens the record whose
' chart matches the form's Chart field. The constructor sets that date from an optional digit
' string, or today, and then loads the doctor and business combos. On Load the controller is asked
' to show its list. The first row whose tagged model matches Chart is then shown in detail and
' made active.
Imports ComPublic.frmJdIb
Imports lannoLia.Controller.입퇴원간호기록지
Imports lannoLia.Model.입퇴원간호기록지
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread

Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IIbteyNsRecord

    Public WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx

    Dim dPrt As New cspDrawPrint.clsDrawPrint
    Public Chart$

    Public Sub New(Optional CalYmd$ = "")
        MyBase.New()

        InitializeComponent()
        SpreadSetCursor(Me)

        ' An empty CalYmd means today; otherwise the digit string is read as a number and
        ' formatted with dashes.
        If CalYmd <> "" Then
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Value = Date.Now
        End If

        ' The doctor combo is loaded for the date set just above, so this call must stay after the
        ' date assignment.
        MCombox_Doctor(cmb진료실, Format(dt_sYmd.Value, "yyyyMMdd"), True, False, True)
        MCombox_Saup(com_saup, lab_saup, False)

    End Sub
    Private Sub frmIbteyNsRecord_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cont.ViewList()

        Dim o = sprList.Sheets(0)
        For i% = 0 To o.RowCount - 1
            ' The column-0 tag is the model stored by ViewList. Only the first matching row is
            ' opened, because of the Exit For below.
            If o.Cells(i, 0).Tag.it.chart = Chart Then
                Dim b = cont.GetModelFromSheetView(o, i)
                cont.ViewData(b)
                o.SetActiveCell(i, 0)
                Exit For
            End If
        Next

        ' loadChk is set only once the list and any matching record have been shown.
        loadChk = True
    End Sub

#Region "IIbteyNsRecord 구현"

    Private Property CurrentRecord As IbteModel Implements IIbteyNsRecord.CurrentRecord
    Private Property CurrentUser As cspVarSetup.clsVarSetup.userRecord Implements IIbteyNsRecord.CurrentUser

    ''' <summary>
    ''' MainDate has no backing field and reads and writes the date picker directly.
    ''' </summary>
    Private Property [MainDate] As Date Implements IIbteyNsRecord.MainDate
        Set(value As Date)
            dt_sYmd.Value = value
        End Set
        Get
            Return dt_sYmd.Value
        End Get
    End Property

    Private Sub SetController(cont As IbteController) Implements IIbteyNsRecord.SetController
        Me.cont = cont
    End Sub

    Private Sub ViewList(itList As List(Of IbteModel), ymd As String) Implements IIbteyNsRecord.ViewList
        Dim sheet = sprList.Sheets(0)
        ' The sheet is cleared before the empty check, so an empty list leaves no rows behind.
        sheet.RowCount = 0

        If itList.Count = 0 Then Exit Sub

        ' X starts at -1 and is raised before each use, so the first model goes to row 0.
        Dim X = -1
        sheet.RowCount = itList.Count


        For Each jeModel In itList

            Dim it = jeModel.it
            Dim ich = jeModel.ich
            Dim ins = jeModel.ins
            Dim bsh = jeModel.bsh


            '
            ' 시트 보이기 
            '
            X += 1

            IchEtc4ToArray(ich.etc4)

            CellX(sheet, X, 0).Tag = jeModel

            CellX(sheet, X, "C").Value = ins.check = "1"
            CellX(sheet, X, "병실").Value = Bstrim(bsh.bscode, 1)
            CellX(sheet, X, "수진자명").Value = it.suname
            CellX(sheet, X, "유형").Value = ich.yuhyung
            CellX(sheet, X, "성별").Value = it.sex
            CellX(sheet, X, "나이").Value = jeModel.age
            CellX(sheet, X, "입원일자").Value = sFormat(it.ibymd, "0000-00-00")

            CellX(sheet, X, "진료실").Value = bsh.jinchal

            CellX(sheet, X, "공상").Value = it.gongsang

            CellX(sheet, X, "구분").Value = jeModel.drgArr(0)
            ' drgArr holds the display text at index 0 and the cell colour at index 1.
            CellX(sheet, X, "구분").BackColor = CType([get](Of Object)(jeModel.drgArr, 1), Color)

            CellX(sheet, X, "퇴원일자").Value = sFormat(it.teymd, "0000-00-00")

            ' Both colours apply to the span from column C through 나이. The text turns blue only
            ' when ins.check is "1".
            CellX(sheet, X, "C", X, "나이").ForeColor = If(ins.check = "1", Color.Blue, Nothing)
            CellX(sheet, X, "C", X, "나이").BackColor = GetRowColor(it, ymd)

        Next
    End Sub

#End Region

End Class
