''' <summary>
''' Keeps two text boxes and two track bars in step as a lower and upper bound on a 0 to 10000
''' range, and stretches a bar across a panel between them. Each edit or scroll copies its value to
''' the paired control, pulls it back if it comes within PriceGap of the other bound, then calls
''' UpdateSlider. The isStart flag mutes every handler while Load sets the starting values, because
''' setting Text raises TextChanged.
''' </summary>
Public Class Form1
    Const PriceGap As Integer = 500 ' minimum gap

    Dim isStart As Boolean

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isStart = True

        ActiveControl = Label1

        MinTextBox.Text = "2500"
        MaxTextBox.Text = "8500"

        MinTrackBar.Minimum = 0
        MinTrackBar.Maximum = 10000
        MinTrackBar.Value = 2500

        MaxTrackBar.Minimum = 0
        MaxTrackBar.Maximum = 10000
        MaxTrackBar.Value = 8500

        isStart = False
        UpdateSlider()
    End Sub

    Private Sub MinTextBox_TextChanged(sender As Object, e As EventArgs) Handles MinTextBox.TextChanged
        If isStart Then Exit Sub

        Dim minValue As Integer
        If Integer.TryParse(MinTextBox.Text, minValue) AndAlso minValue >= 0 Then
            ' With the max at 8500, a typed 8200 exceeds 8000, so the value becomes 8000 and the
            ' box is rewritten, which raises this handler again with an in-range value.
            If minValue > MaxTrackBar.Value - PriceGap Then
                minValue = MaxTrackBar.Value - PriceGap
                MinTextBox.Text = minValue.ToString()
            End If
            MinTrackBar.Value = minValue
            UpdateSlider()
        End If
    End Sub

    Private Sub MaxTextBox_TextChanged(sender As Object, e As EventArgs) Handles MaxTextBox.TextChanged, MaxTextBox.LostFocus
        If isStart Then Exit Sub

        Dim maxValue As Integer
        If Integer.TryParse(MaxTextBox.Text, maxValue) AndAlso maxValue <= 10000 Then
            If maxValue < MinTrackBar.Value + PriceGap Then
                maxValue = MinTrackBar.Value + PriceGap
                ' The first digits typed are below the gap, so the box is set once the user leaves it.
                If Not MaxTextBox.Focused Then MaxTextBox.Text = maxValue.ToString()
            End If
            MaxTrackBar.Value = maxValue
            UpdateSlider()
        End If
    End Sub

    Private Sub MinTrackBar_Scroll(sender As Object, e As EventArgs) Handles MinTrackBar.Scroll
        If isStart Then Exit Sub

        ' Text is set before clamping, so TextChanged first sees the raw scroll value and applies
        ' the same clamp; the second assignment then shows the clamped value.
        MinTextBox.Text = MinTrackBar.Value.ToString()
        If MinTrackBar.Value > MaxTrackBar.Value - PriceGap Then
            MinTrackBar.Value = MaxTrackBar.Value - PriceGap
            MinTextBox.Text = MinTrackBar.Value.ToString()
        End If
        UpdateSlider()
    End Sub

    Private Sub MaxTrackBar_Scroll(sender As Object, e As EventArgs) Handles MaxTrackBar.Scroll
        If isStart Then Exit Sub

        MaxTextBox.Text = MaxTrackBar.Value.ToString()
        If MaxTrackBar.Value < MinTrackBar.Value + PriceGap Then
            MaxTrackBar.Value = MinTrackBar.Value + PriceGap
            MaxTextBox.Text = MaxTrackBar.Value.ToString()
        End If
        UpdateSlider()
    End Sub

    Private Sub UpdateSlider()
        If isStart Then Exit Sub

        Dim sliderPanelWidth As Integer = SliderPanel.Width
        ' The value is mapped linearly onto the panel width: on a 400-pixel panel, 2500 gives x
        ' 100 and 8500 gives 340, so the bar is 240 wide.
        Dim minX As Integer = CInt(MinTrackBar.Value / 10000 * sliderPanelWidth)
        Dim maxX As Integer = CInt(MaxTrackBar.Value / 10000 * sliderPanelWidth)

        PriceSlider.Location = New Point(minX, PriceSlider.Location.Y)
        PriceSlider.Width = maxX - minX
    End Sub
End Class
