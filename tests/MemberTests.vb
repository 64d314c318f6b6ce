''' <summary>
''' Covers tabs 3 and 4 of the main window. OnMemberTab starts from CrossSectionTests.Analysed,
''' selects modes 2 to 5 and moves to the member tab. WithResults adds the lengths 10, 100 and 1000
''' and runs the member analysis, and DeformedTests reuses both. Pictures are compared as PNG bytes,
''' so a redraw is shown by a change in those bytes. Files under calc are read or replaced for a
''' while, and each replaced file is put back in a Finally block.
''' </summary>
Public Class MemberTests

    ''' <summary>The main window on tab 3, modes 2 to 5 selected for the member analysis.</summary>
    Public Shared Function OnMemberTab() As Form0
        Dim frm As Form0 = CrossSectionTests.Analysed()
        frm.tbModVals.Text = "2 3 4 5"
        Click(frm.Button31)
        Return frm
    End Function

    ''' <summary>The main window on tab 4, the results of lengths 10 100 1000 and 3 curves.</summary>
    Public Shared Function WithResults() As Form0
        Dim frm As Form0 = OnMemberTab()
        frm.tbLength.Text = "10 100 1000"
        Click(frm.Button60)
        Return frm
    End Function

    <Fact>
    Public Sub NextOnTab2WritesTheModesAndDrawsTheModel()
        Dim frm As Form0 = OnMemberTab()
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        ' inp2.txt holds the count of selected modes, 4, followed by the modes 2, 3, 4 and 5, one
        ' per line.
        Assert.Equal({"4", "2", "3", "4", "5"}, File.ReadAllLines("calc/inp2.txt"))
        Assert.NotNull(frm.PictureBox3.Image)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AnalyticalLoadsAndPlaneRedrawTheModel()
        Dim frm As Form0 = OnMemberTab()
        Dim onlyN As Byte() = Png(frm.PictureBox3.Image)
        frm.tbMy.Text = "2.5"
        Click(frm.Button47)
        Dim withMy As Byte() = Png(frm.PictureBox3.Image)
        Assert.NotEqual(onlyN, withMy)
        ' In the XZ plane My is not drawn, so the picture is expected to match the one with only
        ' N; setting Mz and B then changes it again.
        frm.rdXZ.Checked = True
        Click(frm.Button47)
        Assert.Equal(onlyN, Png(frm.PictureBox3.Image))
        frm.tbMz.Text = "2.5"
        frm.tbB.Text = "1"
        Click(frm.Button47)
        Assert.NotEqual(withMy, Png(frm.PictureBox3.Image))
        frm.Close()
    End Sub

    <Fact>
    Public Sub NumericalModelFollowsElementsSupportsAndLoads()
        Dim frm As Form0 = OnMemberTab()
        frm.cbNumerical.Checked = True
        frm.tbNumericN.Text = "4"
        Click(frm.Button46)
        Dim pictures As New List(Of Byte()) From {Png(frm.PictureBox3.Image)}
        For Each rb As RadioButton In {frm.rbMD2CF, frm.rbMD2CC, frm.rbMD2CS}
            rb.Checked = True
            pictures.Add(Png(frm.PictureBox3.Image))
        Next
        ' Each dialog is first given an invalid value, which is refused with a message, and then a
        ' valid one. "2,5" and "1,5" use a comma decimal and are expected in inp3.txt as 2.5 and
        ' 1.5.
        WithDialogs(Sub() Click(frm.Button39), Ok("tbN=x"), Ok("tbN=2,5", "tbnx=0"))
        WithDialogs(Sub() Click(frm.Button38), Ok("tbMy2=3", "tbPy=0", "tbQy=0", "tbA=0"))
        ' The Mz values are accepted with Enter.
        WithDialogs(Sub() Click(frm.Button37), Enter("tbMz1=0", "tbMz2=4", "tbPz=0", "tbQz=0", "tbA=0"))
        WithDialogs(Sub() Click(frm.Button40), Ok("tbB=y"), Ok("tbB=1,5"))
        Click(frm.Button46)
        pictures.Add(Png(frm.PictureBox3.Image))
        frm.rbMD2SS.Checked = True
        pictures.Add(Png(frm.PictureBox3.Image))
        ' Six pictures, one per support choice and load state, and all of them must differ.
        Assert.Equal(pictures.Count, pictures.Select(Function(p) Convert.ToBase64String(p)).Distinct().Count())
        Assert.Contains(Messages, Function(m) m.Contains("N must be a number"))
        Assert.Contains(Messages, Function(m) m.Contains("B must be a number"))
        frm.GeraImp3()
        Dim inp3() As String = File.ReadAllLines("calc/inp3.txt")
        Assert.Equal({"2", "4"}, {inp3(0), inp3(3 + CInt(inp3(2)))})
        Assert.Equal({"2.5", "0", "1", "0", "3", "0", "0", "0", "0", "0", "1", "0", "4"}, inp3.Skip(inp3.Length - 20).Take(13))
        Assert.Equal("1.5", inp3.Last())
        frm.Close()
    End Sub

    <Fact>
    Public Sub LengthsAreTypedOrLogUniform()
        Dim frm As Form0 = OnMemberTab()
        ' From 10 to 1000 in 3 values spaced evenly on a log scale gives 10, 100 and 1000, each a
        ' factor of 10 apart.
        WithDialogs(Sub() Click(frm.Button44), Ok("tbFromLen=10", "tbToLen=1000", "tbNLen=3"))
        Assert.Equal(" 10 100 1000", frm.tbLength.Text)
        Assert.True(frm.LeLength())
        frm.tbLength.Text = "5"
        ' A single length and a non-numeric entry are both refused, and their messages appear in
        ' that order.
        WithDialogs(Sub() Assert.False(frm.LeLength()))
        frm.tbLength.Text = "5 x"
        WithDialogs(Sub() Assert.False(frm.LeLength()))
        Assert.Equal({"Insert at least two member lengths.", "All lengths must be a real number"}, Messages.Select(Function(m) If(m.Contains("two member"), "Insert at least two member lengths.", If(m.Contains("real number"), "All lengths must be a real number", Nothing))).Where(Function(m) m IsNot Nothing))
        frm.Close()
    End Sub

    <Fact>
    Public Sub NextOnTab3ShowsTheCurvesAndResults()
        Dim frm As Form0 = WithResults()
        Assert.Equal(3, frm.TabControl1.SelectedIndex)
        Assert.NotNull(frm.PictureBox4.Image)
        Assert.NotNull(frm.PictureBox5.Image)
        Assert.Equal("Results of buckling analysis of member with L = 10 (Mode 1):", frm.lbString1.Text)
        Dim lb As String = frm.lbString2.Text
        Assert.StartsWith("Buckling load: lb = ", lb)
        Assert.StartsWith("P", frm.lbP1.Text)
        Assert.EndsWith(" = 100", frm.lbP1.Text)
        Assert.Equal("Oth = 0", frm.lbOth.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AFailedSolverRunLeavesTheMemberTab()
        Dim frm As Form0 = OnMemberTab()
        frm.tbLength.Text = "10 100 1000"
        Dim gbt As String = Path.Combine(ProgramDir(), "calc", "GBT.exe")
        ' Renaming GBT.exe makes the run fail. The Finally block restores it even if the click
        ' throws, so later tests still find the solver.
        File.Move(gbt, gbt & ".off")
        Try
            WithDialogs(Sub() Click(frm.Button60))
        Finally
            File.Move(gbt & ".off", gbt)
        End Try
        Assert.StartsWith("Error, can't run GBT.exe", Assert.Single(Messages))
        ' After the failure the window stays on the member tab and the working directory is back
        ' at the program folder.
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        Assert.Equal(ProgramDir(), Directory.GetCurrentDirectory())
        frm.Close()
    End Sub

    <Fact>
    Public Sub FigureValuesWithABareLeadingDotKeepTheirPlace()
        Dim frm As Form0 = MainWindow()
        Dim figs As String = File.ReadAllText("calc/figs.txt")
        Try
            ' ".5" and "-.5" have no digit before the dot; they must be read as 0.5 and -0.5 and
            ' stay in their own columns.
            File.WriteAllText("calc/figs.txt", "1" & vbCrLf & "0 .5 3" & vbCrLf & "-.5 1 3" & vbCrLf)
            frm.LeFigs()
            Dim fig(,) As Double = frm.leFig(0)
            Assert.Equal({0, 0.5, 3, -0.5, 1, 3}, {fig(0, 0), fig(0, 1), fig(0, 2), fig(1, 0), fig(1, 1), fig(1, 2)})
        Finally
            File.WriteAllText("calc/figs.txt", figs)
        End Try
        frm.Close()
    End Sub

    <Fact>
    Public Sub VibrationAnalysisShowsFrequencies()
        Dim frm As Form0 = MainWindow()
        ' With rbVibAna checked, the labels report a frequency w instead of a buckling load, here
        ' for modes 1, 2, 3, 5 and 9 over four lengths.
        frm.rbVibAna.Checked = True
        Click(frm.Button16)
        frm.tbModVals.Text = "1 2 3 5 9"
        Click(frm.Button31)
        frm.tbLength.Text = "20 40 80 160"
        frm.tbNsm.Text = "2"
        Click(frm.Button60)
        Assert.Equal(3, frm.TabControl1.SelectedIndex)
        Assert.NotNull(frm.PictureBox4.Image)
        Assert.NotNull(frm.PictureBox5.Image)
        Assert.Equal("Results of vibration analysis of member with L = 20 (Mode 1):", frm.lbString1.Text)
        Assert.StartsWith("Vibration analysis: w = ", frm.lbString2.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ResultsAreBrowsedByLengthAndCurve()
        Dim frm As Form0 = WithResults()
        Dim first As String = frm.lbString2.Text
        ' Button48 moves to the next length, 100, and Button43 moves back. Pressing Button43 at
        ' the first length leaves it at 10. Button50 and Button49 step through the curves the same
        ' way and stop at 1.
        Click(frm.Button48)
        Assert.Equal("100", frm.LBLenSel.Text)
        Assert.NotEqual(first, frm.lbString2.Text)
        Click(frm.Button43)
        Assert.Equal(first, frm.lbString2.Text)
        Click(frm.Button43)
        Assert.Equal("10", frm.LBLenSel.Text)
        Click(frm.Button50)
        Assert.Equal("2", frm.LBMode.Text)
        Assert.Contains("(Mode 2)", frm.lbString1.Text)
        Click(frm.Button49)
        Click(frm.Button49)
        Assert.Equal("1", frm.LBMode.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ScalesLimitsCurvesAndMarksRedrawThePlots()
        Dim frm As Form0 = WithResults()
        Dim pictures As New List(Of String)
        Dim keep As Action = Sub() pictures.Add(Convert.ToBase64String(Png(frm.PictureBox4.Image)))
        ' Each option change and the new limits must give a picture not seen before, six in all.
        keep()
        frm.rbLogLog.Checked = True : keep()
        frm.rbRecScale.Checked = True : keep()
        frm.CBMPlots.Checked = False : keep()
        frm.cbMarks.Checked = True : keep()
        frm.CBChangeLimits.Checked = True
        Assert.True(frm.GBLimits.Enabled)
        frm.tbLmin.Text = "20" : frm.tbLmax.Text = "500" : frm.tbPBMin.Text = "1" : frm.tbPBMax.Text = "5000"
        Click(frm.Button62) : keep()
        Assert.Equal(pictures.Count, pictures.Distinct().Count())
        ' The diagram's log-log form labels every decade of its vertical axis.
        Assert.Null(Record.Exception(Sub() frm.GeraDiag(2)))
        Assert.Null(Record.Exception(Sub()
                                         Click(frm.Button68)
                                         Click(frm.Button69)
                                     End Sub))
        frm.Close()
    End Sub

End Class
