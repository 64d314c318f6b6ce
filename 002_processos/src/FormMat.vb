' Collects three values, E, U and ro, as text from a modal dialog and hands them to the caller
' through shared fields once all three are filled in.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class FormMat

    ''' <summary>
    ''' Hold the raw, unparsed text of the last accepted dialog; they keep their earlier values when
    ''' the user cancels.
    ''' </summary>
    Public Shared Evl, Uvl, ro As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The checks run in box order, so only the first empty box is reported and focused.
        If (Me.TextBox1.Text = "") Then
            MsgBox("Please, enter the value of E", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        If (Me.TextBox2.Text = "") Then
            MsgBox("Please, enter the value of U", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Exit Sub
        End If
        If (Me.TextBox3.Text = "") Then
            MsgBox("Please, enter the value of ro", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            TextBox3.Focus()
            Exit Sub
        End If

        Evl = TextBox1.Text
        Uvl = TextBox2.Text
        ro = TextBox3.Text
        ' Setting DialogResult closes a modal dialog and gives this result to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
