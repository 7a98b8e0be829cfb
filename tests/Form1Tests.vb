Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test starts with its own
    ''' freshly shown form.
    ''' </summary>
    Private ReadOnly form As New Form1

    Public Sub New()
        form.Show()
        ' Showing the form and pumping pending messages lets later Focus calls succeed and event
        ' handlers run before a test acts.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Ctl(name As String) As Control
        Return form.Controls(name)
    End Function

    Private Sub ClickLabel(name As String)
        ' OnClick is protected, so reflection raises Click directly; unlike a real mouse click it
        ' does not move focus, so the box focused beforehand receives the digit.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Ctl(name), {EventArgs.Empty})
    End Sub

    Private Sub EnterDigits(digits As String)
        For i = 1 To 4
            ' Mid returns an empty string past the end, so "123" leaves TextBox4 empty.
            Ctl("TextBox" & i).Text = Mid(digits, i, 1)
        Next
    End Sub

    Private Function Search(digits As String, target As String) As List(Of String)
        EnterDigits(digits)
        Ctl("TextBox5").Text = target
        CType(Ctl("Button1"), Button).PerformClick()
        ' The list items are read back as strings in their displayed order.
        Return CType(Ctl("ListBox1"), ListBox).Items.Cast(Of String).ToList()
    End Function

    <Fact>
    Public Sub Search_ListsPlainFormulasFirstWithoutRepeats_OrSaysImpossible()
        Dim found = Search("1234", "10")
        Assert.Equal("1+2+3+4", found(0))
        Dim firstBracketed = found.FindIndex(Function(f) f.Contains("("))
        Assert.True(firstBracketed > 0)
        ' Every formula without brackets must come before the first one with brackets.
        Assert.True(found.FindLastIndex(Function(f) Not f.Contains("(")) < firstBracketed)
        Dim repeated = Search("1124", "10")
        ' With two equal 1s, swapping them could produce the same formula twice, so the distinct
        ' count must equal the full count.
        Assert.Equal(repeated.Count, repeated.Distinct().Count())

        ' When no formula reaches the target, the list holds only the single fixed message.
        Assert.Equal({"不可能でした・・・((+_+))"}, Search("1111", "100"))
    End Sub

    <Fact>
    Public Sub Search_ListsOnlyFormulasThatEqualTheTarget()
        Dim calc As New Data.DataTable
        For Each formula In Search("1229", "10")
            ' DataTable.Compute evaluates each listed formula, and the tolerance allows for
            ' rounding after division.
            Assert.InRange(CDbl(calc.Compute(formula, "")), 9.999999, 10.000001)
        Next
        Assert.Contains("1+9-0-0", Search("0019", "10"))
        ' No listed formula may divide by zero.
        Assert.DoesNotContain(Search("2201", "0"), Function(f) f.Contains("/0"))
    End Sub

    <Fact>
    Public Sub SearchAndOutput_EnabledOnlyWhenAllFourBoxesHoldADigit()
        EnterDigits("123")
        Assert.False(Ctl("Button1").Enabled Or Ctl("Button3").Enabled)
        Ctl("TextBox4").Text = "4"
        Assert.True(Ctl("Button1").Enabled And Ctl("Button3").Enabled)
    End Sub

    <Fact>
    Public Sub DigitLabels_FillTheFocusedBox_AndTheTargetKeepsItsLastThreeDigits()
        Assert.True(Ctl("TextBox1").Focus())
        ClickLabel("Label103")
        ClickLabel("Label107")
        Assert.Equal("3", Ctl("TextBox1").Text)
        Assert.Equal("7", Ctl("TextBox2").Text)

        Ctl("TextBox5").Text = ""
        Assert.True(Ctl("TextBox5").Focus())
        ' Clicking 1, 2, 3 and 4 into the target leaves only the last three digits, "234".
        For Each label In {"Label101", "Label102", "Label103", "Label104"}
            ClickLabel(label)
        Next
        Assert.Equal("234", Ctl("TextBox5").Text)
    End Sub

    <Fact>
    Public Sub Target_EmptiedGoesBackToTenWhenItLosesFocus()
        Assert.True(Ctl("TextBox5").Focus())
        Ctl("TextBox5").Text = ""
        ' Moving focus away from the emptied target triggers the reset.
        Assert.True(Ctl("TextBox1").Focus())
        Assert.Equal("10", Ctl("TextBox5").Text)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheBoxesAndTheList_AndDisablesSearchAndOutput()
        Search("1234", "10")
        CType(Ctl("Button2"), Button).PerformClick()
        Assert.All({1, 2, 3, 4}, Sub(i) Assert.Equal("", Ctl("TextBox" & i).Text))
        Assert.Empty(CType(Ctl("ListBox1"), ListBox).Items)
        Assert.False(Ctl("Button1").Enabled Or Ctl("Button3").Enabled)
    End Sub

    <Fact>
    Public Sub ColourLabel_SetsTheWindowBackground()
        ClickLabel("Label7")
        Assert.Equal(Ctl("Label7").BackColor, form.BackColor)
    End Sub

End Class
