Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Checks the rules of two program types on their own: how Pbar clamps its value and paints its
''' fill, and how ExternalFunctions formats sizes and speeds. The bar runs on a started launcher's
''' UI thread.
''' </summary>
Public Class RuleTests
    <Fact>
    Sub ProgressBarHoldsValueWithinRangeAndFillsInProportion()
        Using l = New Launcher().Start()
            Dim bar = l.Main.Pbar1
            l.OnUi(Sub() bar.Value = -5)
            Assert.Equal(0, bar.Value)
            l.OnUi(Sub() bar.Value = 150)
            Assert.Equal(100, bar.Value)

            For Each percent In {0, 45, 100}
                Dim filled = l.OnUi(Function() FilledPixels(bar, percent))
                ' The fill must equal the rounded share of the width. For example, a 200-pixel bar
                ' at 45 gives CInt(90), which is 90 pixels.
                Assert.Equal(CInt(percent / 100 * bar.Width), filled)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Calls the protected OnPaint on a white bitmap and counts only the non-white pixels in the
    ''' top row.
    ''' </summary>
    Shared Function FilledPixels(bar As TellaRix.Pbar, percent As Integer) As Integer
        bar.Value = percent
        Using shot As New Bitmap(bar.Width, bar.Height), g = Graphics.FromImage(shot)
            g.Clear(Color.White)
            Dim paint = GetType(TellaRix.Pbar).GetMethod("OnPaint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            paint.Invoke(bar, {New PaintEventArgs(g, New Rectangle(Point.Empty, shot.Size))})
            Return Enumerable.Range(0, shot.Width).Count(Function(x) shot.GetPixel(x, 0).ToArgb() <> Color.White.ToArgb())
        End Using
    End Function

    ''' <summary>
    ''' 1048575 showing as 1024 KB means values are rounded within a unit. Negatives, fractions and
    ''' 1024 GB or more give an empty string.
    ''' </summary>
    <Theory>
    <InlineData(0, "0 bytes")>
    <InlineData(1023, "1023 bytes")>
    <InlineData(1024, "1 KB")>
    <InlineData(1048575, "1024 KB")>
    <InlineData(1048576, "1 MB")>
    <InlineData(1073741824, "1 GB")>
    <InlineData(1099511627775, "1024 GB")>
    <InlineData(-1, "")>
    <InlineData(1023.5, "")>
    <InlineData(1099511627776, "")>
    Sub FormatBytesNamesEachRangeAndNothingOutside(bytes As Double, text As String)
        Assert.Equal(text, New TellaRix.ExternalFunctions().FormatBytes(bytes))
    End Sub

    <Fact>
    Sub SpeedIsMegabitsPerSecond()
        ' 1250000 bytes is 10000000 bits, so over 1000 read as milliseconds that is 10 Mbit/s.
        Assert.Equal("10 Mbit/s", New TellaRix.ExternalFunctions().bToMbit(1250000, 1000))
    End Sub
End Class
