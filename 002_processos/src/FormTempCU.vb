''' <summary>
''' Reads eight numeric inputs from text boxes into Shared Double fields and closes the dialog with
''' OK once all of them convert. The checks run in a fixed order and stop at the first box that is
''' empty or non-numeric, showing a warning and moving focus there. Conversion starts only after
''' every box passes. Because the fields are Shared, other code can read them after ShowDialog
''' returns OK. Cancel closes the dialog without writing any field.
''' </summary>
Public Class FormTempCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared fields outlive any one form instance, so they keep the last accepted values until a
    ''' later OK overwrites them.
    ''' </summary>
    Public Shared bf, bw, bl, inf, inw, inl, t, teta As Double

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Or evaluates both operands, so IsNumeric also runs on an empty box.
        If tbbw.Text = "" Or Not IsNumeric(tbbw.Text) Then
            MsgBox("Please, enter the numeric value of bw", MsgBoxStyle.Exclamation)
            tbbw.Focus()
        ElseIf tbinw.Text = "" Or Not IsNumeric(tbinw.Text) Then
            MsgBox("Please, enter the numeric value of bw", MsgBoxStyle.Exclamation)
            tbinw.Focus()
        ElseIf tbbf.Text = "" Or Not IsNumeric(tbbf.Text) Then
            MsgBox("Please, enter the numeric value of bf", MsgBoxStyle.Exclamation)
            tbbf.Focus()
        ElseIf tbinf.Text = "" Or Not IsNumeric(tbinf.Text) Then
            MsgBox("Please, enter the numeric value of bf", MsgBoxStyle.Exclamation)
            tbinf.Focus()
        ElseIf tbbl.Text = "" Or Not IsNumeric(tbbl.Text) Then
            MsgBox("Please, enter the numeric value of bl", MsgBoxStyle.Exclamation)
            tbbl.Focus()
        ElseIf tbinl.Text = "" Or Not IsNumeric(tbinl.Text) Then
            MsgBox("Please, enter the nuneric value of bl", MsgBoxStyle.Exclamation)
            tbinl.Focus()
        ElseIf tbt.Text = "" Or Not IsNumeric(tbt.Text) Then
            MsgBox("Please, enter the numeric value of thickness", MsgBoxStyle.Exclamation)
            tbt.Focus()
        ElseIf tbTeta.Text = "" Or Not IsNumeric(tbTeta.Text) Then
            MsgBox("Please, enter the numeric value of theta", MsgBoxStyle.Exclamation)
            tbTeta.Focus()
        Else
            Try
                ' Dots become the culture's decimal mark before CDbl, which parses using it. If one
                ' conversion throws, the earlier fields are already overwritten.
                bw = CDbl(tbbw.Text.Replace(".", DecimalMark()))
                inw = CDbl(tbinw.Text.Replace(".", DecimalMark()))
                bf = CDbl(tbbf.Text.Replace(".", DecimalMark()))
                inf = CDbl(tbinf.Text.Replace(".", DecimalMark()))
                bl = CDbl(tbbl.Text.Replace(".", DecimalMark()))
                inl = CDbl(tbinl.Text.Replace(".", DecimalMark()))
                t = CDbl(tbt.Text.Replace(".", DecimalMark()))
                teta = CDbl(tbTeta.Text.Replace(".", DecimalMark()))
                ' Setting DialogResult on a modal form closes it and makes ShowDialog return this
                ' value.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' DialogResult is left unset here, so the form stays open for the user to correct
                ' the inputs.
                MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
            End Try
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes the dialog without writing any of the Shared fields.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
