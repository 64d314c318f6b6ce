''' <summary>
''' Tests the deformed-shape plots and the 3D scene files on top of MemberTests.WithResults, which
''' leaves the main window with solved results for modes 2 to 5. Pressing Button57 writes
''' calc/inp4.txt and shows a FormOut2D that needs calc/out5.txt. The tests check both files, the
''' picture and the plot limits. ViewerEvents stands in for the 3D viewer's COM connection point, so
''' the event provider's advise and unadvise calls can be counted without a real viewer.
''' </summary>
Public Class DeformedTests

    <Fact>
    Public Sub GbtModesDialogPicksASubset()
        Dim frm As Form0 = MemberTests.WithResults()
        Dim shown As String = Nothing
        ' The first dialog shows the member tab's modes "2 3 4 5 " and is given "3 x", which is
        ' refused with a message. The second is given "4 3 99", which is stored as 3 and 4 in
        ' ascending order, with 99 dropped.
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
        ' This is inp4.txt as written by the first plot; when the plot is repeated below, its last
        ' two lines are expected to read "2" and "5".
        Assert.Equal({"2", "1", "1", "4", "2", "3", "4", "5", "1.0", "1", "6"}, File.ReadAllLines("calc/inp4.txt"))
        Dim middle As String = File.ReadAllText("calc/out5.txt")
        ' Button54 and the warping option together change the last two lines of inp4.txt from "1"
        ' and "6" to "2" and "5", and out5.txt is expected to change with them.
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
    Public Sub TwoDPlotFitsASectionAwayFromTheOrigin()
        Dim frm As Form0 = MainWindow()
        For Each r As DataRow In CType(frm.DataGrid1.DataSource, DataTable).Rows
            ' Every X coordinate is moved 100 units to the right, so the fitted plot must start
            ' its horizontal range near 100 rather than near 0.
            r("X") = CStr(CInt(r("X")) + 100)
        Next
        Click(frm.Button16)
        frm.tbModVals.Text = "2 3 4 5"
        Click(frm.Button31)
        frm.tbLength.Text = "10 100 1000"
        Click(frm.Button60)
        Dim minX As Double
        WithDialogs(Sub() Click(frm.Button57), Sub(f)
                                                    minX = CType(f, FormOut2D).LimsDef()(1)
                                                    f.Close()
                                                End Sub)
        Assert.InRange(minX, 90, 110)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TwoDPlotWithoutItsOutputFileClosesAfterTheMessage()
        Directory.SetCurrentDirectory(ProgramDir())
        Messages.Clear()
        ' With out5.txt deleted, FormOut2D shows exactly one error message and its dialog ends
        ' with Cancel.
        File.Delete("calc/out5.txt")
        Dim shown As DialogResult
        WithDialogs(Sub() shown = New FormOut2D().ShowDialog())
        Assert.StartsWith("Error, can't read output files", Assert.Single(Messages))
        Assert.Equal(DialogResult.Cancel, shown)
    End Sub

    ''' <summary>The viewer's connection point for its events: it keeps the cookies it advised.</summary>
    Private Class ViewerEvents
        Implements Runtime.InteropServices.UCOMIConnectionPointContainer, Runtime.InteropServices.UCOMIConnectionPoint
        ''' <summary>
        ''' Cookies handed out by Advise that have not yet been unadvised.
        ''' </summary>
        Public Advised As New List(Of Integer)
        Public Sub FindConnectionPoint(ByRef riid As Guid, ByRef ppCP As Runtime.InteropServices.UCOMIConnectionPoint) Implements Runtime.InteropServices.UCOMIConnectionPointContainer.FindConnectionPoint
            ' Returning itself for any interface id lets this one object act as both the container
            ' and the connection point.
            ppCP = Me
        End Sub
        Public Sub Advise(ByVal pUnkSink As Object, ByRef pdwCookie As Integer) Implements Runtime.InteropServices.UCOMIConnectionPoint.Advise
            ' Cookies count up from 1, so two sinks advised in a row get 1 and 2.
            pdwCookie = Advised.Count + 1
            Advised.Add(pdwCookie)
        End Sub
        Public Sub Unadvise(ByVal dwCookie As Integer) Implements Runtime.InteropServices.UCOMIConnectionPoint.Unadvise
            Advised.Remove(dwCookie)
        End Sub
        Public Sub EnumConnectionPoints(ByRef ppEnum As Runtime.InteropServices.UCOMIEnumConnectionPoints) Implements Runtime.InteropServices.UCOMIConnectionPointContainer.EnumConnectionPoints
        End Sub
        Public Sub GetConnectionInterface(ByRef pIID As Guid) Implements Runtime.InteropServices.UCOMIConnectionPoint.GetConnectionInterface
        End Sub
        Public Sub GetConnectionPointContainer(ByRef ppCPC As Runtime.InteropServices.UCOMIConnectionPointContainer) Implements Runtime.InteropServices.UCOMIConnectionPoint.GetConnectionPointContainer
        End Sub
        Public Sub EnumConnections(ByRef ppEnum As Runtime.InteropServices.UCOMIEnumConnections) Implements Runtime.InteropServices.UCOMIConnectionPoint.EnumConnections
        End Sub
    End Class

    <Fact>
    Public Sub ViewerEventsAreUnadvisedWhenTheProviderIsDisposed()
        Dim viewer As New ViewerEvents()
        ' The provider type is not public, so it is created by reflection, with the fake viewer as
        ' its only constructor argument.
        Dim provider As CortonaVRMLClientLibrary._CortonaEvents_Event = Activator.CreateInstance(
            GetType(CortonaVRMLClientLibrary._CortonaEvents_Event).Assembly.GetType("CortonaVRMLClientLibrary._CortonaEvents_EventProvider"),
            Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {viewer}, Nothing)
        Dim loaded As New CortonaVRMLClientLibrary._CortonaEvents_OnSceneLoadedEventHandler(Sub(success) Return)
        ' Removing a handler that was never added changes nothing.
        provider.remove_OnSceneLoaded(loaded)
        ' Each added handler advises its own sink, which gives the cookies 1 and 2 checked below.
        provider.add_OnSceneLoaded(loaded)
        provider.add_Click(Sub() Return)
        Assert.Equal({1, 2}, viewer.Advised)
        ' Releasing the connection point itself needs a real COM object; the sinks go first.
        Record.Exception(Sub() CType(provider, IDisposable).Dispose())
        ' Suppressing the finalizer keeps the provider's cleanup from running again after the
        ' test.
        GC.SuppressFinalize(provider)
        Assert.Empty(viewer.Advised)
    End Sub

    <Fact>
    Public Sub ThreeDPlotWritesBothVrmlScenes()
        Dim frm As Form0 = MemberTests.WithResults()
        frm.GeraImp4(3)
        frm.CallGbt(3)
        ' Under Mono the viewer control can't be created, so the window is taken without it.
        Dim viewer As Form1 = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Form1))
        Dim real As String = Nothing, wire As String = Nothing
        ' makeScene returns the scene's file URL through its ByRef argument. The test checks that
        ' URL, the geometry node written to each .wrl file, and that the working directory is back
        ' at the program folder afterwards.
        viewer.makeScene("real", "vrml-mfechada", real)
        viewer.makeScene("wireframe", "vrml", wire)
        Assert.Equal("file://" & ProgramDir() & "/render/VRML/real.wrl", real)
        Assert.Contains("IndexedFaceSet", File.ReadAllText("render/VRML/real.wrl"))
        Assert.Contains("IndexedLineSet", File.ReadAllText("render/VRML/wireframe.wrl"))
        Assert.Equal(ProgramDir(), Directory.GetCurrentDirectory())
        frm.Close()
    End Sub

End Class
