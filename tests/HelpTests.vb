''' <summary>
''' Presses each help button on the main window and records the title and first line of the FormHelp
''' it opens. It then checks that a help file that cannot be found gives an error message instead of
''' a window.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub EveryHelpButtonShowsItsTopic()
        Dim frm As Form0 = MainWindow()
        Dim shown As New List(Of String)
        Dim read As Action(Of Form) = Sub(f)
                                          shown.Add(f.Text & ": " & CType(f, FormHelp).TextBox1.Text.Split(ControlChars.Cr)(0))
                                          Click(f.ButtonWithText("Close"))
                                      End Sub
        ' Twenty buttons, each expected to open its own topic without raising any message.
        For Each b As Button In {frm.Button9, frm.Button7, frm.Button8, frm.Button70, frm.Button30, frm.Button28, frm.Button71,
                                 frm.Button72, frm.Button32, frm.Button33, frm.Button45, frm.Button34, frm.Button61, frm.Button35,
                                 frm.Button41, frm.Button42, frm.Button51, frm.Button52, frm.Button53, frm.Button59}
            WithDialogs(Sub() Click(b), read)
        Next
        Assert.Empty(Messages)
        Assert.Equal(20, shown.Count)
        Assert.Equal("Help: Material Model: Material Model", shown(0))
        Assert.Equal("Help – Plot Options: Plot Options", shown(19))
        frm.Close()
    End Sub

    <Fact>
    Public Sub AMissingHelpFileGivesTheCodesMessage()
        Directory.SetCurrentDirectory(ProgramDir())
        Messages.Clear()
        ' There is no "\help\0.txt", so showHelp must report the read error exactly once.
        WithDialogs(Sub() showHelp("\help\0.txt", "Help"))
        Assert.Equal(1, Messages.Count)
        Assert.Contains("Error, can't read help files", Messages(0))
    End Sub

End Class
