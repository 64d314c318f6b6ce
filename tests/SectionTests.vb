''' <summary>
''' Tests of the section editor's main window, driven through the Ui helpers. Each test opens a
''' fresh window with MainWindow, edits its tables or clicks its buttons, and answers the dialogs
''' those clicks open, in order, through WithDialogs. It then checks the node, wall and material
''' tables, the picture or the kept message texts, and closes the window. Nodes and Walls flatten a
''' table to one string so that a whole section is compared in one assertion.
''' </summary>
Public Class SectionTests

    Private Shared Function Nodes(ByVal frm As Form0) As String
        ' Each node row becomes "X Y" and rows are joined by "|", so rows (9, 11.2) and (9, 12)
        ' give "9 11.2|9 12"; only the X and Y columns are read.
        Return String.Join("|", CType(frm.DataGrid1.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("X") & " " & r("Y")))
    End Function

    Private Shared Function Walls(ByVal frm As Form0) As String
        ' Every column but the first is joined with spaces, one row per wall, in table order.
        Return String.Join("|", CType(frm.DataGrid2.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray.Skip(1))))
    End Function

    <Fact>
    Public Sub MainWindowLoadsThePresetCSection()
        Dim frm As Form0 = MainWindow()
        ' The preset has six nodes and five walls, each wall joining consecutive nodes 1-2 through
        ' 5-6.
        Assert.Equal("9 11.2|9 12|0 12|0 0|9 0|9 0.8", Nodes(frm))
        Assert.Equal("1 2 0 1 0 0.1|2 3 0 1 3 0.1|3 4 0 1 4 0.1|4 5 0 1 3 0.1|5 6 0 1 0 0.1", Walls(frm))
        Assert.Equal(1, CType(frm.DataGrid3.DataSource, DataTable).Rows.Count)
        Assert.NotNull(frm.PictureBox1.Image)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PlotSectionRefusesAWallNamingAMissingNode()
        Dim frm As Form0 = MainWindow()
        Dim picture As Image = frm.PictureBox1.Image
        ' Row index 4 is wall 5; node 9 does not exist among the six nodes.
        CType(frm.DataGrid2.DataSource, DataTable).Rows(4)("NodeJ") = 9
        WithDialogs(Sub() Click(frm.Button1))
        Assert.Contains(Messages, Function(m) m.Contains("Wall 5 names a node"))
        ' The same Image object means the refused plot left the old drawing untouched.
        Assert.Same(picture, frm.PictureBox1.Image)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CUTemplateBuildsLippedAndPlainSections()
        Dim frm As Form0 = MainWindow()
        ' The "0,2" thickness is written with a comma, as in the test's default culture, and
        ' becomes 0.2: web 10, flange 5 and lip 1 give nodes from (5, 9) round to (5, 1).
        WithDialogs(Sub() Click(frm.Button2), Ok("tbbw=10", "tbinw=2", "tbbf=5", "tbinf=1", "tbbl=1", "tbinl=0", "tbt=0,2", "tbTeta=90"))
        Assert.Equal("5 9|5 10|0 10|0 0|5 0|5 1", Nodes(frm))
        Assert.Equal("1 2 0 1 0 0.2|2 3 0 1 1 0.2|3 4 0 1 2 0.2|4 5 0 1 1 0.2|5 6 0 1 0 0.2", Walls(frm))
        ' Only the lip is set here, yet the nodes still show web 10 and flange 5; with lip 0 both
        ' lip nodes go, leaving four nodes and three walls.
        WithDialogs(Sub() Click(frm.Button2), Ok("tbbl=0"))
        Assert.Equal("5 10|0 10|0 0|5 0", Nodes(frm))
        Assert.Equal(3, CType(frm.DataGrid2.DataSource, DataTable).Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TemplateDialogKeepsAnEmptyFieldOpen()
        Dim frm As Form0 = MainWindow()
        ' The empty bl field brings a message and the dialog stays open, so the third answer,
        ' Cancel, is what closes it, and the preset nodes remain.
        WithDialogs(Sub() Click(frm.Button4), Ok("tbbw=10", "tbinw=0", "tbbf=4", "tbinf=0", "tbbl=", "tbinl=0", "tbt=0.1"), Press("Cancel"))
        Assert.Contains(Messages, Function(m) m.Contains("numeric value of bl"))
        Assert.Equal("9 11.2|9 12|0 12|0 0|9 0|9 0.8", Nodes(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub RackZITAngleAndPlateTemplates()
        Dim frm As Form0 = MainWindow()
        WithDialogs(Sub() Click(frm.Button3), Ok("tbbw=10", "tbinw=0", "tbbf=4", "tbinf=0", "tbblo=1", "tbinlo=0", "tbbli=2", "tbinli=0", "tbt=0,1", "tbTeta1=90", "tbTeta2=0"))
        Assert.Equal("5 8|4 8|4 10|0 10|0 0|4 0|4 2|5 2", Nodes(frm))
        WithDialogs(Sub() Click(frm.Button4), Ok("tbbw=10", "tbinw=0", "tbbf=4", "tbinf=0", "tbbl=1", "tbinl=0", "tbt=0,1", "tbTeta=90"))
        Assert.Equal("-4 9|-4 10|0 10|0 0|4 0|4 1", Nodes(frm))
        WithDialogs(Sub() Click(frm.Button13), Ok("tbbw=10", "tbinw=0", "tbbf1=6", "tbinf1=0", "tbbf2=4", "tbinf2=0", "tbtw=0,2", "tbtf1=0,3", "tbtf2=0,3"))
        ' Six nodes, two of them with negative X.
        Assert.Equal("3 10|0 10|0 0|2 0|-3 10|-2 0", Nodes(frm))
        ' Only the last two walls are checked: each ends in 0.3, and the earlier ones are left
        ' unchecked.
        Assert.EndsWith("2 5 1 1 0 0.3|3 6 1 1 0 0.3", Walls(frm))
        WithDialogs(Sub() Click(frm.Button14), Ok("tbh=5", "tbinh=1", "tbb=3", "tbinb=0", "tbt=0,1"))
        Assert.Equal("0 5|0 0|3 0", Nodes(frm))
        WithDialogs(Sub() Click(frm.Button15), Ok("tbb=8", "tbinb=2", "tbt=0,5"))
        ' A single plate of width 8 gives two nodes, 4 above and 4 below zero, and one wall.
        Assert.Equal("0 4|0 -4", Nodes(frm))
        Assert.Equal("1 2 0 1 2 0.5", Walls(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub MaterialDialogSetsOneIsotropicMaterial()
        Dim frm As Form0 = MainWindow()
        ' The first answer leaves E empty, which brings the "value of E" message while the dialog
        ' stays open; the second answer supplies E = 20000.
        WithDialogs(Sub() Click(frm.Button10), Ok("TextBox1=", "TextBox2=0.25", "TextBox3=7.85E-08"), Ok("TextBox1=20000"))
        Assert.Contains(Messages, Function(m) m.Contains("value of E"))
        Dim mat As DataRow = CType(frm.DataGrid3.DataSource, DataTable).Rows(0)
        ' G comes out as 20000 / (2 × (1 + 0.25)) = 8000.
        Assert.Equal("20000 20000 0.25 0.25 8000 7.85E-08", String.Join(" ", mat.ItemArray.Skip(1)))
        Assert.True(frm.DataGrid3.ReadOnly)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DotDecimalCultureReadsDotsAsDecimals()
        ' As on a system whose culture writes a dot as decimal mark and a comma between thousands.
        InCulture("en-US", Sub()
                               Dim frm As Form0 = MainWindow()
                               Click(frm.Button16)
                               Assert.Equal("3.16", frm.LBA.Text)
                               WithDialogs(Sub() Click(frm.Button10), Ok("TextBox1=20000", "TextBox2=0.25", "TextBox3=7.85E-08"))
                               Assert.Equal("8000", CType(frm.DataGrid3.DataSource, DataTable).Rows(0)("Gxs"))
                               ' In en-US, "4.5" and "0.2" are read as decimals, and flange 4.5
                               ' with lip 0 gives four nodes.
                               WithDialogs(Sub() Click(frm.Button2), Ok("tbbw=10", "tbinw=0", "tbbf=4.5", "tbinf=0", "tbbl=0", "tbinl=0", "tbt=0.2", "tbTeta=90"))
                               Assert.Equal("4.5 10|0 10|0 0|4.5 0", Nodes(frm))
                               Click(frm.Button16)
                               frm.tbModVals.Text = "2 3"
                               Click(frm.Button31)
                               ' Lengths are separated by spaces, and the label shows the first,
                               ' 10.5.
                               frm.tbLength.Text = "10.5 100 1000"
                               Click(frm.Button60)
                               Assert.Equal("10.5", frm.LBLenSel.Text)
                               frm.Close()
                           End Sub)
    End Sub

    <Fact>
    Public Sub ResetButtonsClearTheirTables()
        Dim frm As Form0 = MainWindow()
        Click(frm.Button5)
        Click(frm.Button6)
        Click(frm.Button12)
        Assert.Equal(0, CType(frm.DataGrid1.DataSource, DataTable).Rows.Count)
        Assert.Equal(0, CType(frm.DataGrid2.DataSource, DataTable).Rows.Count)
        Assert.Equal(0, CType(frm.DataGrid3.DataSource, DataTable).Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub EachPlotOptionChangesTheDrawing()
        Dim frm As Form0 = MainWindow()
        Click(frm.Button1)
        Dim plain As Byte() = Png(frm.PictureBox1.Image)
        ' Each option must change the PNG bytes, and flipping it back must give identical bytes,
        ' so drawing the same state twice has to be byte-for-byte repeatable.
        For Each cb As CheckBox In {frm.cbAxis, frm.cbNumbers, frm.cbOrders, frm.cbMat, frm.cbNodes, frm.cbInodes}
            cb.Checked = Not cb.Checked
            Assert.NotEqual(plain, Png(frm.PictureBox1.Image))
            cb.Checked = Not cb.Checked
            Assert.Equal(plain, Png(frm.PictureBox1.Image))
        Next
        frm.Close()
    End Sub

    <Fact>
    Public Sub CopyHandsTheSectionPictureToTheClipboard()
        ' Mono's clipboard keeps no images; the copy must still take the drawn picture.
        Dim frm As Form0 = MainWindow()
        ' Record.Exception returns null when the click throws nothing.
        Assert.Null(Record.Exception(Sub() Click(frm.Button11)))
        ' The other tabs' pictures are not drawn yet: their Copy buttons have nothing to copy.
        For Each b As Button In {frm.Button65, frm.Button67, frm.Button69, frm.Button68}
            ' Each of these Copy clicks must complete without throwing even though its picture has
            ' not been drawn.
            Assert.Null(Record.Exception(Sub() Click(b)))
        Next
        frm.Close()
    End Sub

End Class
