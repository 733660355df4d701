<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class KardexSettingControl
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnLayoutClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLayoutSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SpreadSizeControl1 = New cspControls.SpreadSizeControl()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StackPanel1
        '
        Me.StackPanel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StackPanel1.Appearance.Options.UseBackColor = True
        Me.StackPanel1.Controls.Add(Me.GroupControl2)
        Me.StackPanel1.Controls.Add(Me.GroupControl1)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.StackPanel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(240, 309)
        Me.StackPanel1.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.btnLayoutClear)
        Me.GroupControl2.Controls.Add(Me.btnLayoutSave)
        Me.GroupControl2.Location = New System.Drawing.Point(4, 6)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(232, 55)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "화면설정"
        '
        'btnLayoutClear
        '
        Me.btnLayoutClear.Location = New System.Drawing.Point(118, 23)
        Me.btnLayoutClear.Name = "btnLayoutClear"
        Me.btnLayoutClear.Size = New System.Drawing.Size(104, 27)
        Me.btnLayoutClear.TabIndex = 1
        Me.btnLayoutClear.Text = "초기화"
        '
        'btnLayoutSave
        '
        Me.btnLayoutSave.Location = New System.Drawing.Point(8, 23)
        Me.btnLayoutSave.Name = "btnLayoutSave"
        Me.btnLayoutSave.Size = New System.Drawing.Size(104, 27)
        Me.btnLayoutSave.TabIndex = 0
        Me.btnLayoutSave.Text = "화면저장"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.SpreadSizeControl1)
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Location = New System.Drawing.Point(5, 70)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(229, 66)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "화면 간격 및 폰트 사이즈 조정"
        '
        'SpreadSizeControl1
        '
        Me.SpreadSizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadSizeControl1.FontSize = 6
        Me.SpreadSizeControl1.Location = New System.Drawing.Point(2, 23)
        Me.SpreadSizeControl1.Name = "SpreadSizeControl1"
        Me.SpreadSizeControl1.RowHeight = 10
        Me.SpreadSizeControl1.Size = New System.Drawing.Size(225, 41)
        Me.SpreadSizeControl1.Spread = Nothing
        Me.SpreadSizeControl1.TabIndex = 0
        '
        'KardexSettingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StackPanel1)
        Me.Name = "KardexSettingControl"
        Me.Size = New System.Drawing.Size(240, 309)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SpreadSizeControl1 As cspControls.SpreadSizeControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnLayoutClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLayoutSave As DevExpress.XtraEditors.SimpleButton
End Class
