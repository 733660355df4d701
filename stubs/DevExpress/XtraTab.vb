' Plain stand-in for DevExpress.XtraTab (not served by any registry): only the members lannoLia uses.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    ''' <summary>
    ''' These tab types sit on WinForms TabPage and TabControl, unlike DevExpress, whose XtraTabPage
    ''' and XtraTabControl derive from neither.
    ''' </summary>
    Public Class PageAppearance
        Friend Sub New(target As Control)
            Header = New AppearanceObject(target)
        End Sub
        Public ReadOnly Property Header As AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance(Nothing)
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            AppearancePage = New PageAppearance(Me)
        End Sub

        Public Shadows ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property AppearancePage As PageAppearance

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
