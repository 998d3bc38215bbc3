' Each test shows Form1 as the program does, so that its Load runs, then acts as a user would.
Public Class Form1Tests
    ''' <summary>
    ''' Checks that the boxes, bars and highlighted slider all agree, with the slider covering the
    ''' same fraction of SliderPanel's width as each value does of 10000.
    ''' </summary>
    Private Shared Sub AssertState(f As Form1, minValue As Integer, maxValue As Integer)
        Assert.Equal(minValue.ToString(), f.MinTextBox.Text)
        Assert.Equal(maxValue.ToString(), f.MaxTextBox.Text)
        Assert.Equal(minValue, f.MinTrackBar.Value)
        Assert.Equal(maxValue, f.MaxTrackBar.Value)
        Dim width As Integer = f.SliderPanel.Width
        ' With a 400-pixel panel, 2500 gives Left 100 and 8500 gives Right 340; CInt rounds any
        ' half to even.
        Assert.Equal(CInt(minValue / 10000 * width), f.PriceSlider.Left)
        Assert.Equal(CInt(maxValue / 10000 * width), f.PriceSlider.Right)
    End Sub

    ' A user's drag sets the value and raises Scroll.
    Private Shared Sub Drag(bar As TrackBar, value As Integer)
        bar.Value = value
        ' Setting Value alone does not raise Scroll, so the protected OnScroll is called by
        ' reflection to run any Scroll handlers, as a real drag would.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartsAt2500And8500()
        Using f As New Form1()
            f.Show()
            Assert.Equal(0, f.MinTrackBar.Minimum)
            Assert.Equal(10000, f.MaxTrackBar.Maximum)
            AssertState(f, 2500, 8500)
        End Using
    End Sub

    <Fact>
    Public Sub TypingMinimumMovesBarHeldBelowMaximumIgnoringBadText()
        Using f As New Form1()
            f.Show()
            f.MinTextBox.Text = "1000"
            AssertState(f, 1000, 8500)
            f.MinTextBox.Text = "9000"
            ' 9000 would pass the maximum of 8500, so the minimum stops 500 below it, at 8000.
            AssertState(f, 8000, 8500)
            f.MinTextBox.Text = "abc"
            ' Text that is not a number, or is negative, leaves the bar where it was.
            Assert.Equal(8000, f.MinTrackBar.Value)
            f.MinTextBox.Text = "-1"
            Assert.Equal(8000, f.MinTrackBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TypingMaximumMovesBarHeldAboveMinimumIgnoringOver10000()
        Using f As New Form1()
            f.Show()
            f.MaxTextBox.Text = "9500"
            AssertState(f, 2500, 9500)
            f.MaxTextBox.Text = "1000"
            ' 1000 would fall below the minimum of 2500, so the maximum stops 500 above it, at
            ' 3000.
            AssertState(f, 2500, 3000)
            f.MaxTextBox.Text = "12000"
            Assert.Equal(3000, f.MaxTrackBar.Value)
            ' Typed a key at a time, the box is clamped only once the user leaves it.
            f.MaxTextBox.Focus()
            f.MaxTextBox.Clear()
            For Each key In "6000"
                ' SelectedText inserts at the caret, so the box reads 6, 60, 600 and then 6000.
                f.MaxTextBox.SelectedText = key
            Next
            AssertState(f, 2500, 6000)
            f.MaxTextBox.Text = "1000"
            ' Moving focus away is what clamps the typed 1000 up to 3000.
            f.MinTextBox.Focus()
            AssertState(f, 2500, 3000)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingMinimumUpdatesBoxAndBarHeldBelowMaximum()
        Using f As New Form1()
            f.Show()
            Drag(f.MinTrackBar, 4000)
            AssertState(f, 4000, 8500)
            Drag(f.MinTrackBar, 9000)
            ' A drag past the maximum is held 500 below it, and the box shows the held value.
            AssertState(f, 8000, 8500)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingMaximumUpdatesBoxAndBarHeldAboveMinimum()
        Using f As New Form1()
            f.Show()
            Drag(f.MaxTrackBar, 6000)
            AssertState(f, 2500, 6000)
            Drag(f.MaxTrackBar, 1000)
            AssertState(f, 2500, 3000)
        End Using
    End Sub
End Class
