' Replacement for the maker's library cspControls (ComboCheckList), written from its callers in lannoLia:
' a read-only text box with a drop-down button that opens a checked list.
Namespace cspControls
    Public Class ComboCheckList
        Inherits TextBox

        Public Enum Set_AutoTextValues
            Case1   ' checked texts joined by ","
            Case2   ' first checked text and the count of the others
        End Enum

        Public Class ItemCollection
            Private ReadOnly _owner As ComboCheckList
            Private ReadOnly _values As New List(Of String())
            Friend Sub New(owner As ComboCheckList)
                _owner = owner
            End Sub
            Public Sub Add(text As String, values As String())
                _values.Add(values)
                _owner.CheckList.Items.Add(text)
            End Sub
            Public Sub Clear()
                _values.Clear()
                _owner.CheckList.Items.Clear()
            End Sub
            Public ReadOnly Property Count As Integer
                Get
                    Return _values.Count
                End Get
            End Property
            Public ReadOnly Property Values(index As Integer) As String()
                Get
                    Return _values(index)
                End Get
            End Property
        End Class

        Public Class DropDownButtonSettings
            Friend Btn As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "▼", .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Default}
            Public Property Symbol As String
            Public Property Text As String
                Get
                    Return Btn.Text
                End Get
                Set(value As String)
                    Btn.Text = value
                End Set
            End Property
            Public Property Visible As Boolean
                Get
                    Return Btn.Visible
                End Get
                Set(value As Boolean)
                    Btn.Visible = value
                End Set
            End Property
        End Class

        Public Event Set_SelectedIndexChanged(sender As Object, e As EventArgs)

        Public ReadOnly CheckList As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None, .IntegralHeight = False}
        Public ReadOnly Property Items As ItemCollection
        Public ReadOnly Property ButtonDropDown As New DropDownButtonSettings
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public Property Style As Object
        Public Property Set_AutoText As Set_AutoTextValues = Set_AutoTextValues.Case1
        Public Property Set_DropDownHeight As Integer = 200
        Public Property Set_DropDownWidth As Integer = 150

        Private ReadOnly _drop As New ToolStripDropDown With {.Padding = Padding.Empty}

        Public Sub New()
            Items = New ItemCollection(Me)
            Me.ReadOnly = True
            BackColor = Color.White
            Controls.Add(ButtonDropDown.Btn)
            Dim host As New ToolStripControlHost(CheckList) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
            _drop.Items.Add(host)
            AddHandler ButtonDropDown.Btn.Click, Sub() ShowDrop()
            AddHandler MouseDown, Sub() ShowDrop()
            AddHandler CheckList.MouseUp, Sub() UserChanged()
            AddHandler CheckList.KeyUp, Sub(s As Object, e As KeyEventArgs)
                                            If e.KeyCode = Keys.Space Then UserChanged()
                                        End Sub
        End Sub

        Private Sub ShowDrop()
            Dim host = CType(_drop.Items(0), ToolStripControlHost)
            host.Size = New Size(Math.Max(Set_DropDownWidth, Width), Set_DropDownHeight)
            _drop.Show(Me, New Point(0, Height))
            CheckList.Focus()
        End Sub

        Private Sub UserChanged()
            RaiseEvent Set_SelectedIndexChanged(Me, EventArgs.Empty)
            UpdateText()
        End Sub

        ''' <summary>Values of the checked items; Nothing when none is checked.</summary>
        Public Function SelectedValue() As String()
            Dim list As New List(Of String)
            For Each i As Integer In CheckList.CheckedIndices
                list.AddRange(Items.Values(i))
            Next
            If list.Count = 0 Then Return Nothing
            Return list.ToArray()
        End Function

        Public Sub UpdateText()
            Dim texts As New List(Of String)
            For Each i As Integer In CheckList.CheckedIndices
                texts.Add(CStr(CheckList.Items(i)))
            Next
            If texts.Count = 0 Then
                Text = ""
            ElseIf Set_AutoText = Set_AutoTextValues.Case2 AndAlso texts.Count > 1 Then
                Text = texts(0) & " 외 " & (texts.Count - 1)
            Else
                Text = String.Join(",", texts)
            End If
        End Sub
    End Class
End Namespace
