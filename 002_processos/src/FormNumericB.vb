Option Strict Off
Option Explicit On
Partial Public Class FormNumericB
    ''' <summary>
    ''' Shared so the caller can read the accepted bimoment after the dialog closes.
    ''' </summary>
    Public Shared B As Double

    Public Sub New()
        MyBase.New()
        '
        'Required by the Windows Form Designer
        '
        InitializeComponent()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' IsNumeric checks the text as typed; a rejected entry keeps the dialog open with focus
        ' back on the box.
        If Not IsNumeric(tbB.Text) Then
            MsgBox("Please, B must be a number!", MsgBoxStyle.Exclamation)
            tbB.Focus()
            Exit Sub
        End If

        ' Any '.' becomes the current culture's decimal mark before conversion, so "2.5" reads as
        ' 2.5 where the mark is ','. B is set before the result, so the caller finds it once
        ' ShowDialog returns OK.
        B = CType(tbB.Text.Replace(".", DecimalMark()), Double)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cancel leaves the shared B as it was.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        showHelp(FileHelp39, "Help – Numerical: Bimoment")
    End Sub
End Class
