Public Class FormTempRetangular
    Inherits System.Windows.Forms.Form

    Public Shared b, inb, t As Double
    
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ((tbb.Text = "") Or (IsNumeric(tbb.Text) = False)) Then
            MsgBox("Please, enter the numeric value of b", MsgBoxStyle.Exclamation)
            tbb.Focus()
        ElseIf ((tbinb.Text = "") Or (IsNumeric(tbinb.Text) = False)) Then
            MsgBox("Please, enter the numeric value of iN_b", MsgBoxStyle.Exclamation)
            tbinb.Focus()
        Else
            Try
                ' Dots become the culture's decimal mark, so 2.5 and 2,5 reach CDbl as the same
                ' text where that mark is a comma, read with the current culture.
                b = CDbl(tbb.Text.Replace(".", DecimalMark()))
                inb = CDbl(tbinb.Text.Replace(".", DecimalMark()))
                ' t skips the checks above; a bad value throws here into the Catch.
                t = CDbl(tbt.Text.Replace(".", DecimalMark()))
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

End Class
