Imports System.Reflection

''' <summary>
''' The rules the jobs rest on: conversions, the numeric and run-time boxes, the chart's series
''' and headroom, and the choice of a stored id in a list.
''' </summary>
<TestFixture>
Public Class RuleTests

    <Test>
    Public Sub ConvertToIntGivesZeroForEmptyAndBadValuesAndRoundsHalvesToEven()
        ' Nothing, DBNull, empty text and non-numeric text all give 0.
        For Each Empty As Object In {Nothing, DBNull.Value, "", "abc"}
            Assert.That(DataStore.ConvertToInt(Empty), [Is].EqualTo(0))
        Next
        Assert.That(DataStore.ConvertToInt("42"), [Is].EqualTo(42))
        ' Halves round to the even neighbour: 2.5 gives 2 and 3.5 gives 4.
        Assert.That(DataStore.ConvertToInt(2.5), [Is].EqualTo(2))
        Assert.That(DataStore.ConvertToInt(3.5), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub ConvertToStringGivesEmptyTextForNothingAndNull()
        Assert.That(DataStore.ConvertToString(Nothing), [Is].Empty)
        Assert.That(DataStore.ConvertToString(DBNull.Value), [Is].Empty)
        Assert.That(DataStore.ConvertToString(7), [Is].EqualTo("7"))
    End Sub

    Private Shared Function Accepts(ByVal Box As NumericTextBox, ByVal Key As Char) As Boolean
        Dim Press As New KeyPressEventArgs(Key)
        Raise(Box, "OnKeyPress", Press)
        ' A key counts as accepted when the handler leaves Handled False.
        Return Not Press.Handled
    End Function

    <Test>
    Public Sub NumericTextBoxTakesDigitsAndOnlyTheSignsAndDotItAllows()
        Dim Plain As New NumericTextBox
        ' A plain box takes digits and backspace, Chr(8), and refuses letters, the dot and the
        ' minus sign.
        Assert.That({"5"c, "a"c, "."c, "-"c, Chr(8)}.Select(Function(Key) Accepts(Plain, Key)), [Is].EqualTo({True, False, False, False, True}))

        Dim Signed As New NumericTextBox
        ' Allowing both turns on the minus sign, the plus sign and the dot, all accepted while the
        ' text is empty.
        Signed.SetAllowNegative(True)
        Signed.SetAllowDecimal(True)
        Assert.That({"-"c, "+"c, "."c}.Select(Function(Key) Accepts(Signed, Key)), [Is].EqualTo({True, True, True}))
        ' Once the text holds a sign and a dot, neither may be typed again, while digits still
        ' pass.
        Signed.Text = "-1.5"
        Assert.That({"+"c, "."c, "7"c}.Select(Function(Key) Accepts(Signed, Key)), [Is].EqualTo({False, False, True}))
    End Sub

    <Test>
    Public Sub NumericTextBoxNormalisesOnLeavingAndTellsOnlyAChange()
        Dim Box As New NumericTextBox
        Dim Changes As Integer = 0
        AddHandler Box.ValueChanged, Sub() Changes += 1
        ' Each pair is the typed text and the text expected after leaving: a leading zero is
        ' dropped, and a lone dot or two dots leave the box empty.
        For Each Typed As String() In {New String() {"05", "5"}, New String() {"5", "5"}, New String() {".", ""}, New String() {"1.2.3", ""}}
            ' Focus comes first, so the box records its text then. On leaving, it compares against
            ' that text to decide whether to raise ValueChanged.
            Raise(Box, "OnGotFocus", EventArgs.Empty)
            Box.Text = Typed(0)
            Raise(Box, "OnLostFocus", EventArgs.Empty)
            Assert.That(Box.Text, [Is].EqualTo(Typed(1)), Typed(0))
        Next
        ' Only "05" ends differing from the text it had on focus: "5" stays, "." leaves early and
        ' "1.2.3" is cleared back to the empty text it had.
        Assert.That(Changes, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub TimeSpanTextBoxKeepsTheSecondsAndReadsHoursMinutesSeconds()
        Dim Box As New TimeSpanTextBox
        Box.SetTotalSeconds(3723)
        ' The text holds hours, minutes and seconds as two digits each: 3723 seconds gives 01, 02
        ' and 03.
        Assert.That({Box.Text, CStr(Box.GetTotalSeconds())}, [Is].EqualTo({"010203", "3723"}))
        Box.SetTotalSeconds(0)
        ' Zero seconds read back as 0.
        Assert.That(Box.GetTotalSeconds(), [Is].EqualTo(0))

        ' Unfilled positions count as zeros.
        Box.Text = "0102"
        Raise(Box, "OnLostFocus", EventArgs.Empty)
        Assert.That({Box.Text, CStr(Box.GetTotalSeconds())}, [Is].EqualTo({"010200", "3720"}))
        ' More than 59 minutes is no time.
        Box.Text = "017503"
        Raise(Box, "OnLostFocus", EventArgs.Empty)
        Assert.That(Box.GetTotalSeconds(), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub DataSeriesMaxValueOnlyGrowsAndShowChartAddsFivePercentToTheFirstSeries()
        Dim First As New DataSeries, Second As New DataSeries
        First.AddPoint(1, 40)
        First.AddPoint(2, 10)
        First.AddPoint(3, -5)
        ' The maximum is the largest Y added: 40 among 40, 10 and -5.
        Assert.That(First.MaxValue, [Is].EqualTo(40))
        First.ClearPoints()
        Assert.That(First.Points.Rows.Count, [Is].EqualTo(0))
        ' ClearPoints empties the points but leaves the maximum at 40.
        Assert.That(First.MaxValue, [Is].EqualTo(40))
        Second.AddPoint(1, 100)
        ' A MaxY of 0 must stay 0 after ShowChart, while the first series gets its headroom.
        Second.MaxY = 0

        Dim Chart As New ChartControl
        Chart.AddSeries(First)
        Chart.AddSeries(Second)
        Chart.ShowChart()
        ' 40 plus five percent is 42.
        Assert.That(First.MaxY, [Is].EqualTo(42).Within(0.000001))
        Assert.That(Second.MaxY, [Is].EqualTo(0))

        ' A MaxY already set is kept.
        Dim Fixed As New DataSeries With {.MaxY = 10}
        Fixed.AddPoint(1, 40)
        Chart.ResetSeries()
        Chart.AddSeries(Fixed)
        Chart.ShowChart()
        Assert.That(Fixed.MaxY, [Is].EqualTo(10))
    End Sub

    <Test>
    Public Sub SelectItemByIdChoosesTheItemWithTheStoredId()
        Dim List As New SeriesComboBox
        List.AddSeriesItems()
        List.SelectItemById("3")
        ' Entry 3 is the item that holds the id "3".
        Assert.That(List.SelectedIndex, [Is].EqualTo(3))
        ' An id that no item has leaves the choice as it was.
        List.SelectItemById("9")
        Assert.That(List.SelectedIndex, [Is].EqualTo(3))
        ' Matched on the id, not on the shown text.
        List.SelectItemById(Field(-508886991))
        Assert.That(List.SelectedIndex, [Is].EqualTo(3))
    End Sub

End Class
