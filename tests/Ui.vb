Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does: in its output folder, clicking through the controls' own
''' Click events, filling the dialogs that the code opens and closing its message boxes, whose
''' texts are kept in Messages.
''' </summary>
Public Module Ui
    Public Messages As New List(Of String)
    Private Answers As New Queue(Of Action(Of Form))
    Private Busy As Boolean

    ''' <summary>The program's output folder, the working folder it runs in.</summary>
    Public Function ProgramDir() As String
        Dim bin As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Return Path.GetFullPath(Path.Combine(bin.FullName, "..", "..", "..", "..", "002_processos", "src", "bin", bin.Parent.Name, "net48"))
    End Function

    ''' <summary>A main window, loaded as at the start, in the program's folder.</summary>
    Public Function MainWindow() As Form0
        Directory.SetCurrentDirectory(ProgramDir())
        Messages.Clear()
        Dim frm As New Form0()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A picture as PNG bytes, to compare drawings.</summary>
    Public Function Png(ByVal img As Image) As Byte()
        Dim ms As New MemoryStream()
        img.Save(ms, Imaging.ImageFormat.Png)
        Return ms.ToArray()
    End Function

    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Sets the named text boxes of a form, "name=value" each.</summary>
    Public Sub Fill(ByVal frm As Form, ByVal ParamArray values() As String)
        For Each v As String In values
            frm.Controls.Find(v.Split("="c)(0), True)(0).Text = v.Substring(v.IndexOf("="c) + 1)
        Next
    End Sub

    Public Function Ok(ByVal ParamArray values() As String) As Action(Of Form)
        Return Sub(frm)
                   Fill(frm, values)
                   Click(frm.ButtonWithText("OK"))
               End Sub
    End Function

    ''' <summary>Fills the named text boxes and presses Enter in the dialog.</summary>
    Public Function Enter(ByVal ParamArray values() As String) As Action(Of Form)
        Return Sub(frm)
                   Fill(frm, values)
                   GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Keys.Enter})
               End Sub
    End Function

    ''' <summary>Runs act in the named culture, as on a system set to it.</summary>
    Public Sub InCulture(ByVal name As String, ByVal act As Action)
        Dim was As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
        Try
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = was
        End Try
    End Sub

    Public Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(frm) Click(frm.ButtonWithText(text))
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function ButtonWithText(ByVal frm As Form, ByVal text As String) As Control
        Return AllControls(frm).First(Function(c) TypeOf c Is Button AndAlso c.Text = text)
    End Function

    Public Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>
    ''' Runs act. Each dialog that opens meanwhile gets the next answer; each message box is
    ''' closed and its text kept.
    ''' </summary>
    Public Sub WithDialogs(ByVal act As Action, ByVal ParamArray answers() As Action(Of Form))
        Ui.Answers = New Queue(Of Action(Of Form))(answers)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, AddressOf Tick
        tm.Start()
        Try
            act()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        For Each f As Form In open
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(String.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance) _
                    .Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f)))))
                f.Close()
                Return
            End If
        Next
        If Busy Then Return
        Dim dialog As Form = open.LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then Return
        If Answers.Count = 0 Then
            Messages.Add("Unanswered dialog: " & dialog.Text)
            dialog.Close()
            Return
        End If
        ' Answered from the message queue, not inside the tick, so that the timer goes on closing
        ' the message boxes the answer opens.
        Dim answer As Action(Of Form) = Answers.Dequeue()
        Busy = True
        dialog.BeginInvoke(Sub()
                               Try
                                   answer(dialog)
                               Finally
                                   Busy = False
                               End Try
                           End Sub)
    End Sub
End Module
