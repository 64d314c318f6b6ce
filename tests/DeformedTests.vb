Public Class DeformedTests

    <Fact>
    Public Sub GbtModesDialogPicksASubset()
        Dim frm As Form0 = MemberTests.WithResults()
        Dim shown As String = Nothing
        WithDialogs(Sub() Click(frm.Button56), Sub(f)
                                                    shown = f.Controls.Find("tbModVals", True)(0).Text
                                                    Ok("tbModVals=3 x")(f)
                                                End Sub, Ok("tbModVals=4 3 99"))
        Assert.Equal("2 3 4 5 ", shown)
        Assert.Contains(Messages, Function(m) m.Contains("read the values"))
        Assert.Equal({3S, 4S}, Form0.ntList2)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TwoDPlotShowsTheDeformedSection()
        Dim frm As Form0 = MemberTests.WithResults()
        Dim pictures As New List(Of Image)
        Dim look As Action(Of Form) = Sub(f)
                                          pictures.Add(CType(f, FormOut2D).PictureBox1.Image)
                                          Click(f.ButtonWithText("Copy"))
                                          f.Close()
                                      End Sub
        WithDialogs(Sub() Click(frm.Button57), look)
        Assert.Equal({"2", "1", "1", "4", "2", "3", "4", "5", "1.0", "1", "6"}, File.ReadAllLines("calc/inp4.txt"))
        Dim middle As String = File.ReadAllText("calc/out5.txt")
        Click(frm.Button54)
        frm.rb2DWarp.Checked = True
        WithDialogs(Sub() Click(frm.Button57), look)
        Assert.Equal({"2", "5"}, File.ReadAllLines("calc/inp4.txt").Skip(9))
        Assert.NotEqual(middle, File.ReadAllText("calc/out5.txt"))
        Assert.Equal(2, pictures.Count)
        Assert.DoesNotContain(Nothing, pictures)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ThreeDPlotWritesBothVrmlScenes()
        Dim frm As Form0 = MemberTests.WithResults()
        frm.GeraImp4(3)
        frm.CallGbt(3)
        ' Under Mono the viewer control can't be created, so the window is taken without it.
        Dim viewer As Form1 = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Form1))
        Dim real As String = Nothing, wire As String = Nothing
        viewer.makeScene("real", "vrml-mfechada", real)
        viewer.makeScene("wireframe", "vrml", wire)
        Assert.Equal("file://" & ProgramDir() & "/render/VRML/real.wrl", real)
        Assert.Contains("IndexedFaceSet", File.ReadAllText("render/VRML/real.wrl"))
        Assert.Contains("IndexedLineSet", File.ReadAllText("render/VRML/wireframe.wrl"))
        Assert.Equal(ProgramDir(), Directory.GetCurrentDirectory())
        frm.Close()
    End Sub

End Class
