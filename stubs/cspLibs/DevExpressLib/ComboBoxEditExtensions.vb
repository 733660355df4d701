' Replacement for the maker's library DevExpressLib (ComboBoxEdit extensions), written from its callers in lannoLia:
' items carry a value, a shown text and a tag; GetValue/SetValue work on the value.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors

Namespace DevExpressLib.ComboBoxEditL
    Public Class ComboBoxEditItem
        Public Property Value As String
        Public Property Text As String
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace

Namespace DevExpressLib.ComboBoxEditL.Extensions
    Public Module ComboBoxEditExtensions
        <Extension>
        Public Sub AddItem(cmb As ComboBoxEdit, value As String, text As String, Optional tag As Object = Nothing)
            cmb.Properties.Items.Add(New ComboBoxEditItem With {.Value = value, .Text = text, .Tag = tag})
        End Sub

        ''' <summary>Value of the selected item; for a plain item its text; "" when nothing is selected.</summary>
        <Extension>
        Public Function GetValue(cmb As ComboBoxEdit) As String
            Dim it = cmb.SelectedItem
            If it Is Nothing Then Return ""
            If TypeOf it Is ComboBoxEditItem Then Return CType(it, ComboBoxEditItem).Value
            Return it.ToString()
        End Function

        ''' <summary>Selects the item with this value; the first item when none has it.</summary>
        <Extension>
        Public Sub SetValue(cmb As ComboBoxEdit, value As String)
            For i As Integer = 0 To cmb.Properties.Items.Count - 1
                Dim it = cmb.Properties.Items(i)
                Dim v As String = If(TypeOf it Is ComboBoxEditItem, CType(it, ComboBoxEditItem).Value, it.ToString())
                If v = value Then
                    cmb.SelectedIndex = i
                    Return
                End If
            Next
            If cmb.Properties.Items.Count > 0 Then cmb.SelectedIndex = 0
        End Sub
    End Module
End Namespace
