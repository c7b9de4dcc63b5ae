' Drives the Form1 default instance that Module1 writes to, as the program does. No path here may
' reach a MsgBox: the wrong-count message is tried by hand.
Public Class GameTests
    ''' <summary>
    ''' Every fact shares this window and the module's globals, so each one picks its grid first and
    ''' clears the sheet where ticks or counters matter.
    ''' </summary>
    Private ReadOnly F As Form1 = Global.TOTO.My.MyProject.Forms.Form1

    Public Sub New()
        ' Shown, so that Visible reads true for the boxes of the grid; Form1_Load picks 6 от 49.
        F.Show()
    End Sub

    Private Function Box(n As Integer) As CheckBox
        ' Searches only the form's direct controls by name, so a box nested in another container
        ' would come back Nothing.
        Return CType(F.Controls("CheckBox" & n), CheckBox)
    End Function

    <Fact>
    Public Sub TheWindowStartsOn6Of49()
        ' Cleared first so that the assertion proves the new window's Load set the values, rather
        ' than F's earlier state.
        maxnum = Nothing
        Using window As New Form1
            window.Show()
            Assert.True(window.RadioButton1.Checked)
            Assert.Equal({49, 6}, {CInt(maxnum), CInt(Chisla)})
        End Using
        ' The other window overwrote the shared values, so F is put back on 6 of 49 for later
        ' facts.
        F.RadioButton1.PerformClick()
    End Sub

    <Fact>
    Public Sub ChoosingAGridSetsItsSizeAndHidesAndUnticksTheOtherBoxes()
        F.RadioButton1.PerformClick()
        Box(40).Checked = True
        Box(45).Checked = True
        ' Box 40 fits 6 of 42 and keeps its tick, while box 43 is hidden and box 45 is unticked.
        F.RadioButton2.PerformClick()
        Assert.Equal({42, 6}, {CInt(maxnum), CInt(Chisla)})
        Assert.True(Box(42).Visible And Box(40).Checked)
        Assert.False(Box(43).Visible Or Box(45).Checked)
        ' On 5 of 35, box 40 is now out of range, so it is unticked as well as hidden.
        F.RadioButton3.PerformClick()
        Assert.Equal({35, 5}, {CInt(maxnum), CInt(Chisla)})
        Assert.True(Box(35).Visible)
        Assert.False(Box(36).Visible Or Box(40).Checked)
        F.RadioButton1.PerformClick()
        Assert.Equal({49, 6}, {CInt(maxnum), CInt(Chisla)})
        Assert.True(Box(36).Visible And Box(49).Visible)
    End Sub

    <Fact>
    Public Sub DrawShowsTheGridsCountOfDistinctNumbersTheHitsAndTheAttempts()
        For Each grid In {(F.RadioButton1, 49, 6), (F.RadioButton2, 42, 6), (F.RadioButton3, 35, 5)}
            grid.Item1.PerformClick()
            F.Button2.PerformClick()
            ' With 1 to the pick count ticked, a drawn number is a hit exactly when it is at most
            ' that count. For example, drawing 2 9 6 30 41 48 on 6 of 49 gives two hits.
            For n = 1 To grid.Item3
                Box(n).Checked = True
            Next
            For attempt = 1 To 2
                F.Button1.PerformClick()
                Dim drawn = F.lblGenNumber.Text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToArray()
                Assert.Equal(grid.Item3, drawn.Distinct().Count())
                Assert.Equal(grid.Item3, drawn.Length)
                Assert.All(drawn, Sub(d) Assert.InRange(d, 1, grid.Item2))
                Assert.Equal("Брой улучени : " & drawn.Count(Function(d) d <= grid.Item3), F.lblCombinations.Text)
                Assert.Equal("Опити : " & attempt, F.lblTry.Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ClearZeroesTheCountersAndUnticksEveryBox()
        F.RadioButton1.PerformClick()
        Box(1).Checked = True
        Box(49).Checked = True
        Win3 = 2
        Trys = 5
        F.Button2.PerformClick()
        Assert.DoesNotContain(Enumerable.Range(1, 49), Function(n) Box(n).Checked)
        Assert.Equal("Опити : 0", F.lblTry.Text)
        Assert.Equal("0", F.ToolStripStatusLabel3.Text)
        Assert.Equal("0", Trys)
    End Sub

    <Fact>
    Public Sub AHitTotalIsCountedOnceOnTheCallThatReachesIt()
        F.RadioButton1.PerformClick()
        F.Button2.PerformClick()
        For n = 1 To 6
            Box(n).Checked = True
        Next
        ' With boxes 1 to 6 ticked, this draw matches 1, 2 and 3, so SelectN should report three
        ' hits and count one 3-hit win.
        simvol1 = 1 : simvol2 = 2 : simvol3 = 3 : simvol4 = 40 : simvol5 = 41 : simvol6 = 42
        SelectN()
        Assert.Equal("3", equally)
        Assert.Equal({"1", "0"}, {Win3, Win4})
        Assert.Equal("1", F.ToolStripStatusLabel3.Text)
        ' A draw with four hits counts as one 4-hit win, not also as a 3-hit win.
        simvol4 = 4
        SelectN()
        Assert.Equal({"1", "1"}, {Win3, Win4})
    End Sub

    <Fact>
    Public Sub FiveOf35IgnoresTheSixthNumberLeftByAnEarlierDraw()
        F.RadioButton3.PerformClick()
        F.Button2.PerformClick()
        Box(7).Checked = True
        ' Only box 7 is ticked and only the sixth value is 7. The 5-of-35 grid compares just the
        ' first five values, so no hit is counted.
        simvol1 = 1 : simvol2 = 2 : simvol3 = 3 : simvol4 = 4 : simvol5 = 5 : simvol6 = 7
        SelectN()
        Assert.Equal("0", equally)
    End Sub
End Class
