Option Strict Off
Option Explicit On
Partial Public Class FormNumericN
    ''' <summary>
    ''' Shared so the caller can read the accepted values after the dialog closes; they keep the
    ''' last accepted values across instances.
    ''' </summary>
    Public Shared N As Double
    Public Shared nx As Double

	Public Sub New()
        MyBase.New()
        '
        'Required by the Windows Form Designer
        '
        InitializeComponent()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The raw text is checked here, before periods are turned into the decimal mark below.
        If Not IsNumeric(tbN.Text) Then
            MsgBox("Please, N must be a number!", MsgBoxStyle.Exclamation)
            tbN.Focus()
            Exit Sub
        End If
        If Not IsNumeric(tbnx.Text) Then
            MsgBox("Please, nx must be a number!", MsgBoxStyle.Exclamation)
            tbnx.Focus()
            Exit Sub
        End If

        ' Periods become the culture's decimal mark before the current-culture conversion, so "2.5"
        ' is converted from "2,5" where that mark is a comma.
        N = CType(tbN.Text.Replace(".", DecimalMark()), Double)
        nx = CType(tbnx.Text.Replace(".", DecimalMark()), Double)
        ' Reached only when both fields pass the numeric check.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        showHelp(FileHelp38, "Help – Numerical: Axial force")
    End Sub

    Private Sub FormNumericN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
