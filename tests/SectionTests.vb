Public Class SectionTests

    <Fact>
    Public Sub MainWindowLoadsThePresetCSection()
        Dim frm As Form0 = MainWindow()
        Dim nodes As DataTable = frm.DataGrid1.DataSource
        Dim walls As DataTable = frm.DataGrid2.DataSource
        Assert.Equal(6, nodes.Rows.Count)
        Assert.Equal("11.2", nodes.Rows(0)("Y"))
        Assert.Equal(5, walls.Rows.Count)
        Assert.Equal(1, CType(frm.DataGrid3.DataSource, DataTable).Rows.Count)
        Assert.NotNull(frm.PictureBox1.Image)
        frm.Close()
    End Sub

    <Fact>
    Public Sub LeDadosRefusesAWallNamingAMissingNode()
        Dim frm As Form0 = MainWindow()
        Dim picture As Image = frm.PictureBox1.Image
        CType(frm.DataGrid2.DataSource, DataTable).Rows(4)("NodeJ") = 9
        WithDialogs(Sub() Click(frm.Button1))
        Assert.Contains(Messages, Function(m) m.Contains("Wall 5 names a node"))
        Assert.Same(picture, frm.PictureBox1.Image)
        frm.Close()
    End Sub

End Class
