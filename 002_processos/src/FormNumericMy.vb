Public Class FormNumericMy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so callers read these after the dialog closes; Cancel leaves earlier values in
    ''' place.
    ''' </summary>
    Public Shared My1 As Double
    Public Shared Py As Double
    Public Shared Qy As Double
    Public Shared A As Double
    Public Shared My2 As Double
    Public Shared My1Show As Boolean

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Checks stop at the first non-numeric box, which gets focus; DialogResult stays unset, so
        ' the dialog stays open.
        If Not IsNumeric(tbMy_1.Text) Then
            MsgBox("Please, My1 must be a number!", MsgBoxStyle.Exclamation) : tbMy_1.Focus() : Exit Sub
        ElseIf Not IsNumeric(tbPy.Text) Then
            MsgBox("Please, py must be a number!", MsgBoxStyle.Exclamation) : tbPy.Focus() : Exit Sub
        ElseIf Not IsNumeric(tbQy.Text) Then
            MsgBox("Please, Qy must be a number!", MsgBoxStyle.Exclamation) : tbQy.Focus() : Exit Sub
        ElseIf Not IsNumeric(tbA.Text) Then
            MsgBox("Please, A must be a number!", MsgBoxStyle.Exclamation) : tbA.Focus() : Exit Sub
        ElseIf Not IsNumeric(tbMy2.Text) Then
            MsgBox("Please, My2 must be a number!", MsgBoxStyle.Exclamation) : tbMy2.Focus() : Exit Sub
        End If

        ' CDbl parses in the current culture; dots are first turned into its decimal mark, so a
        ' dot is read as the decimal mark.
        My1 = CDbl(tbMy_1.Text.Replace(".", DecimalMark()))
        My2 = CDbl(tbMy2.Text.Replace(".", DecimalMark()))
        Py = CDbl(tbPy.Text.Replace(".", DecimalMark()))
        Qy = CDbl(tbQy.Text.Replace(".", DecimalMark()))
        A = CDbl(tbA.Text.Replace(".", DecimalMark()))
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub

    Private Sub FormNumericMy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        showHelp(FileHelp315, "Help – Numerical: Major axis bending moment")
    End Sub
End Class
