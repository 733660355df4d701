' Declares, as one part of the partial frmKardex form, the controls and state the form works with:
' date, shift and nurse inputs, FarPoint spreads, rich text boxes with font controllers,
' DevExpress search and nurse-record buttons, and a settings flyout. The class derives from the
' DotNetBar OfficeForm and satisfies ComPublic.IPublicMainBy through its Hanbang and Weibgu
' properties. Controls sit in WithEvents fields, so any method in another part of the class can
' attach to their events with a Handles clause. Other fields hold references to other forms, load
' flags and a search-settings key, all shared across the class's methods.
Imports CalculateStructure
Imports DevExpress.XtraEditors
Imports System.Globalization 'Cult, DTFI 에 필요.
Imports ComPublic
Imports DevComponents.DotNetBar
Imports ComBase
Imports FarPoint.Win.Spread.Model
Imports cspModComSpread
Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports DevExpress.XtraPrinting
Imports System.Math
Imports FarPoint.Win
Imports DevExpress.XtraEditors.DropDownButtonMode
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Layout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves every
    ''' Handles-bound handler to the new instance and detaches it from the old one.
    ''' </summary>
    Private WithEvents txtInNurse As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txtOutNurse As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents cmbShift As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents fontCtrH As cspControls.userFontController
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents Splitter6 As System.Windows.Forms.Splitter
    Private WithEvents tabi판독결과 As DevComponents.DotNetBar.TabItem
    Private WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Private WithEvents dteSymd As DevExpress.XtraEditors.DateEdit
    Private WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Private WithEvents btnSearch2 As DevExpress.XtraEditors.DropDownButton
    Private WithEvents popSearchSetting As DevExpress.XtraBars.PopupMenu
    Private WithEvents seSearchDays As DevExpress.XtraBars.BarEditItem
    Private WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    ''' <summary>
    ''' In DevExpress a BarManager hosts its bars in bar dock controls along the form's edges, and a
    ''' PopupMenu such as popSearchSetting needs a BarManager to show.
    ''' </summary>
    Private WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Private WithEvents NurseRecordPanel As DevExpress.XtraEditors.PanelControl
    Private WithEvents NurseRecordTopPanel As DevExpress.XtraEditors.PanelControl
    Private WithEvents btnNRbundle As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnNRsave As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnExitNR As DevExpress.XtraEditors.SimpleButton
    Private WithEvents pnlNRRight As DevExpress.XtraEditors.PanelControl
    Private WithEvents NurseRecordBundleFlyout As DevExpress.Utils.FlyoutPanelControl
    Private WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Private WithEvents KardexSettingControl1 As KardexSettingControl
    Private WithEvents btnNurseRecords As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnNstprHM As DevExpress.XtraEditors.SimpleButton
    Private WithEvents sprData2_Sheet7 As FarPoint.Win.Spread.SheetView
    Private WithEvents ToolStripSeparator2 As ToolStripSeparator
    ''' <summary>
    ''' Friend members like this one, sprKardex, sprKardex_Sheet1 and FlyOut_Setting can be reached
    ''' from any code in the same assembly, unlike the Private controls around them.
    ''' </summary>
    Friend WithEvents tsmiCopy과거력2 As ToolStripMenuItem
    Private WithEvents Panel10 As Panel
    Private WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Private WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Private WithEvents TableLayoutPanel2 As TableLayoutPanel
    Private WithEvents Panel4 As Panel
    Private WithEvents Panel2 As Panel
    Private WithEvents txtBigo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Private WithEvents fontCtrB As cspControls.userFontController
    Private WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Private WithEvents Splitter7 As Splitter
    Private WithEvents pnlBigo As Panel
    Friend WithEvents sprKardex As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprKardex_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Private WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Private WithEvents TableLayoutPanel3 As TableLayoutPanel
    Private WithEvents Panel7 As Panel
    Private WithEvents Panel8 As Panel
    Private WithEvents txtBigo2 As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Private WithEvents fontCtrB2 As cspControls.userFontController
    Private WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Private WithEvents Splitter9 As Splitter
    Private WithEvents Panel9 As Panel
    Private WithEvents sprKardex2 As FarPoint.Win.Spread.FpSpread
    Private WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
    Private WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Private WithEvents Splitter10 As Splitter
    Private WithEvents Label5 As Label
    Private WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Private WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Private WithEvents ComboItem2 As DevComponents.Editors.ComboItem

    ''' <summary>
    ''' A Const in a class is Private by default and fixed at compile time, so changing its text
    ''' changes the key for every use at once.
    ''' </summary>
    Const SEARCH_DAYS_KEY As String = "kardex_searchdays_20230511"

    Friend WithEvents FlyOut_Setting As DevComponents.DotNetBar.Controls.Flyout

	Public mUsrR As cspVarSetup.clsVarSetup.userRecord
	''' <summary>
	''' A Friend member can still implement an interface member, so code holding the form as
	''' IPublicMainBy reads and sets this flag, which starts as False.
	''' </summary>
	Friend Property Hanbang As Boolean Implements ComPublic.IPublicMainBy.Hanbang
	''' <summary>
	''' The initializer runs when the form is constructed, so Weibgu holds "1" until a caller sets
	''' it through the class or the interface.
	''' </summary>
	Public Property Weibgu As String = "1" Implements ComPublic.IPublicMainBy.Weibgu
	'-- 속도 향상에 도움이 되라고 이와 같이 중첩 TYPE 선언 함 --
	Private _kardexRecord As KardexRec

    ''' <summary>
    ''' Starts as False until code in the class assigns it.
    ''' </summary>
    Private FormLoadChk As Boolean

	''' <summary>
	''' This Private frmNurseRecords field is separate from the Public frmNurseRecord field below,
	''' despite the same type and nearly the same name, so setting one leaves the other untouched.
	''' </summary>
	Private frmVital As frmVital
	Private frmNurseRecords As frmNurseRecords

    Private frmIOSheet As frmIOSheet

    Public frmNurseRecord As frmNurseRecords
    Public frmNuresCode As frmNurseCode

    Public PGNAME As String
    Public CalendarDate As String

    ''' <summary>
    ''' Dim at class level declares a Private field, and it starts as False.
    ''' </summary>
    Dim loadingEnd As Boolean

    ''' <summary>
    ''' Given a starting value, so it holds a string rather than Nothing before any code assigns it.
    ''' </summary>
    Private poLoaded As String = ""
    ''' <summary>
    ''' Declared apart from btnNRbundle, btnNRsave and btnExitNR, but like them it is a WithEvents
    ''' field that any Handles clause in the class can bind to.
    ''' </summary>
    Private WithEvents btnNRdel As DevExpress.XtraEditors.SimpleButton


End Class
