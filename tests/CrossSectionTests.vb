''' <summary>
''' Drives the main window through its first analysis step, and the other test classes build on it.
''' Analysed takes the form from MainWindow, presses NEXT, and returns it on tab 2 with the solver's
''' results. The tests then read back the section properties and the mode count, step through the
''' mode pictures, open each matrix viewer, and edit the mode list in tbModVals. Every test opens
''' its own form and closes it at the end, while nt is read from Form0 itself after each solve.
''' </summary>
Public Class CrossSectionTests

    ''' <summary>The main window after NEXT on tab 1, with the solver's results on tab 2.</summary>
    Public Shared Function Analysed() As Form0
        Dim frm As Form0 = MainWindow()
        Click(frm.Button16)
        Return frm
    End Function

    <Fact>
    Public Sub NextShowsThePropertiesOfTheSection()
        Dim frm As Form0 = Analysed()
        Assert.Equal(1, frm.TabControl1.SelectedIndex)
        Assert.Equal(16, Form0.nt)
        Assert.Equal("3.16", frm.LBA.Text)
        Assert.Equal("6", frm.LBycg.Text)
        Assert.Equal("0.0105", frm.LBJ.Text)
        Assert.Equal(16, frm.ComboBox1.Items.Count)
        Assert.NotNull(frm.PictureBox2.Image)
        ' The section is redefined through Button15's dialog, where "0,5" uses a comma decimal;
        ' after the second NEXT the solver reports 4 modes instead of 16, with a new area and J.
        WithDialogs(Sub() Click(frm.Button15), Ok("tbb=8", "tbinb=2", "tbt=0,5"))
        Click(frm.Button16)
        Assert.Equal(4, Form0.nt)
        Assert.Equal("4", frm.LBA.Text)
        Assert.Equal("0.3333", frm.LBJ.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ModesAreBrowsedInPlaneAndWarping()
        Dim frm As Form0 = Analysed()
        Dim first As Image = frm.PictureBox2.Image
        ' Button19 steps back from mode 1 and wraps to the last mode, 16; Button20 steps forward,
        ' wraps from 16 to 1, and then moves on to 2.
        Click(frm.Button19)
        Assert.Equal(16S, frm.ComboBox1.SelectedItem)
        Click(frm.Button20)
        Assert.Equal(1S, frm.ComboBox1.SelectedItem)
        Click(frm.Button20)
        Assert.Equal(2S, frm.ComboBox1.SelectedItem)
        Assert.NotSame(first, frm.PictureBox2.Image)
        Dim inPlane As Image = frm.PictureBox2.Image
        frm.RadioButton2.Checked = True
        Assert.NotSame(inPlane, frm.PictureBox2.Image)
        Assert.Null(Record.Exception(Sub() Click(frm.Button65)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub EachMatrixButtonShowsItsMatrix()
        Dim frm As Form0 = Analysed()
        Dim shown As New List(Of String)
        Dim look As Action(Of Form) = Sub(f)
                                          Dim rows As DataTable = CType(f, FormMatriz).DataGrid1.DataSource
                                          ' Each entry joins the window title, the row count and
                                          ' the cell in row 1, column 2, so one string checks
                                          ' which matrix opened and its size.
                                          shown.Add(f.Text & " " & rows.Rows.Count & " " & rows.Rows(1)(2))
                                          f.Close()
                                      End Sub
        For Each b As Button In {frm.Button27, frm.Button26, frm.Button25, frm.Button24, frm.Button23, frm.Button22, frm.Button21, frm.Button18, frm.Button17}
            WithDialogs(Sub() Click(b), look)
        Next
        Assert.Equal(9, shown.Count)
        Assert.Equal("Matrix: C 16 687936.08", shown(0))
        Assert.Equal("Matrix: X1 16 1", shown(3))
        Assert.StartsWith("Matrix: Xs2 16 ", shown(8))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ModeSelectionTogglesPicksAllAndRefusesBadNumbers()
        Dim frm As Form0 = Analysed()
        frm.tbModVals.Text = "1 2"
        frm.ComboBox1.SelectedItem = 3S
        Click(frm.Button63)
        Assert.Equal(" 1 2 3", frm.tbModVals.Text)
        Click(frm.Button63)
        Assert.Equal(" 3", frm.tbModVals.Text)
        Click(frm.Button64)
        Assert.Equal("1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16 ", frm.tbModVals.Text)
        frm.tbModVals.Text = "1 a"
        WithDialogs(Sub() Click(frm.Button63))
        Assert.Contains(Messages, Function(m) m.Contains("integers between 1 and 16"))
        ' ModelSelected still returns True for "99 2": it warns that 99 will be removed and
        ' rewrites the box with only the remaining mode.
        frm.tbModVals.Text = "99 2"
        WithDialogs(Sub() Assert.True(frm.ModelSelected()))
        Assert.Contains(Messages, Function(m) m.Contains("The selected model 99 will be removed"))
        Assert.Equal(" 2", frm.tbModVals.Text)
        frm.Close()
    End Sub

End Class
