' Lets a user save or reset a host form's stored layout and adjust the font size and row height of
' an FpSpread grid. The Form setter builds the SizeController used by the layout buttons, and
' sizeLoad hands Spread to SpreadSizeControl1, so both properties must be set before sizeLoad is
' called. Font size and row height changes are written to SettingsInt and applied again on the
' next sizeLoad.
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread

Public Class KardexSettingControl
    Dim _isLoaded As Boolean = False
    Private _spread As FpSpread
    Private _form As Form
    ''' <summary>
    ''' This is built while _form is still Nothing. The Form setter replaces it with one bound to
    ''' the assigned form.
    ''' </summary>
    Private sizeCtr As New SizeController(_form)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Form As Form
        Get
            Return Me._form
        End Get
        Set(value As Form)
            ' A Nothing value is ignored, so the previous form and its SizeController stay in
            ' place.
            If value IsNot Nothing AndAlso TypeOf value Is Form Then
                _form = value
                sizeCtr = New SizeController(value)
            End If
        End Set
    End Property

    Public Property Spread() As Control
        Get
            Return _spread
        End Get
        Set(value As Control)
            If value IsNot Nothing AndAlso TypeOf value Is FpSpread Then
                _spread = value
            End If
        End Set
    End Property

    Public Sub sizeLoad()
        Debug.Assert(_form IsNot Nothing, "form is nothing")
        sizeCtr.Load()

        SpreadSizeControl1.Spread = Me.Spread

        Dim fontSize = cspModCommon.SettingsInt.KardexFontSize
        Dim rowHeight = cspModCommon.SettingsInt.KardexRowHeight
        ' Stored values of 0 or less are not applied, so SpreadSizeControl1 keeps its current
        ' values.
        If fontSize > 0 Then SpreadSizeControl1.FontSize = cspModCommon.SettingsInt.KardexFontSize
        If rowHeight > 0 Then SpreadSizeControl1.RowHeight = cspModCommon.SettingsInt.KardexRowHeight
    End Sub

    Private Sub KardexSettingControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _isLoaded = True
    End Sub

    Private Sub btnLayoutSave_Click(sender As Object, e As EventArgs) Handles btnLayoutSave.Click
        sizeCtr.Save()
    End Sub

    Private Sub btnLayoutClear_Click(sender As Object, e As EventArgs) Handles btnLayoutClear.Click
        sizeCtr.Clear()
    End Sub

    Private Sub SpreadSizeControl1_RowHeightChanged(sender As Object, e As EventArgs) Handles SpreadSizeControl1.RowHeightChanged
        ' Changes raised before the control's Load event are not written back to settings.
        If _isLoaded Then cspModCommon.SettingsInt.KardexRowHeight = SpreadSizeControl1.RowHeight
    End Sub

    Private Sub SpreadSizeControl1_FontSizeChanged(sender As Object, e As EventArgs) Handles SpreadSizeControl1.FontSizeChanged
        If _isLoaded Then cspModCommon.SettingsInt.KardexFontSize = SpreadSizeControl1.FontSize
    End Sub

End Class
