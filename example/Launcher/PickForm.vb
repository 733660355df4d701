' The list shown when the launcher gets no argument: pick an entry point (and a chart where it takes one).
Public Class PickForm
    Inherits Form

    Private ReadOnly lst As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Private ReadOnly txtChart As New TextBox With {.Dock = DockStyle.Fill}
    Private ReadOnly btnOpen As New Button With {.Text = "Open", .Dock = DockStyle.Right, .Width = 80}

    Public ReadOnly Property Entry As String
        Get
            Return CStr(lst.SelectedItem)
        End Get
    End Property

    Public ReadOnly Property Chart As String
        Get
            Return Trim(txtChart.Text)
        End Get
    End Property

    Public Sub New(names As String())
        Text = "lannoLia: open a screen"
        ClientSize = New Drawing.Size(300, 460)
        StartPosition = FormStartPosition.CenterScreen
        lst.Items.AddRange(names)
        ' Item 0 is preselected, so pressing Open without a click opens the first entry. An empty
        ' names array would throw here.
        lst.SelectedIndex = 0

        Dim bottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        bottom.Controls.Add(txtChart)
        bottom.Controls.Add(New Label With {.Text = "Chart", .Dock = DockStyle.Left, .Width = 44, .TextAlign = Drawing.ContentAlignment.MiddleLeft})
        bottom.Controls.Add(btnOpen)
        ' The Fill list is added before the bottom panel, so the docked panel claims the bottom
        ' strip and the list fills the rest. The chart box inside the panel works the same way.
        Controls.Add(lst)
        Controls.Add(bottom)
        ' Enter in the chart box presses Open.
        AcceptButton = btnOpen

        ' Setting DialogResult closes the modal form. Program then reads Entry and Chart.
        AddHandler btnOpen.Click, Sub() DialogResult = DialogResult.OK
        AddHandler lst.DoubleClick, Sub() DialogResult = DialogResult.OK
    End Sub
End Class
