''' <summary>
''' Windows Forms dialog that checks nine text boxes, converts them to doubles, and stores them in
''' shared fields for the web (bw, inw), the two flanges (bf1, inf1, bf2, inf2) and the thicknesses
''' (tw, tf1, tf2), then closes with OK.
''' </summary>
Public Class FormTempIT

    ''' <summary>
    ''' The fields are Shared, so other code can read the entered values through the class name
    ''' after the dialog instance is gone. Teta is never assigned here.
    ''' </summary>
    Public Shared bf1, bw, bf2, inf1, inw, inf2, tf1, tf2, tw, teta As Double

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The checks run in a fixed order and stop at the first empty or non-numeric box, focusing
        ' it so the user corrects one value at a time. No field is assigned until all nine boxes
        ' pass.
        If tbbw.Text = "" Or Not IsNumeric(tbbw.Text) Then
            MsgBox("Please, enter the numeric value of bw", MsgBoxStyle.Exclamation)
            tbbw.Focus()
            Exit Sub
        ElseIf tbinw.Text = "" Or Not IsNumeric(tbinw.Text) Then
            MsgBox("Please, enter the numeric value of inodes w", MsgBoxStyle.Exclamation)
            tbinw.Focus()
            Exit Sub
        ElseIf tbbf1.Text = "" Or Not IsNumeric(tbbf1.Text) Then
            MsgBox("Please, enter the numeric value of bf1", MsgBoxStyle.Exclamation)
            tbbf1.Focus()
            Exit Sub
        ElseIf tbinf1.Text = "" Or Not IsNumeric(tbinf1.Text) Then
            MsgBox("Please, enter the numeric value of inodes f1", MsgBoxStyle.Exclamation)
            tbinf1.Focus()
            Exit Sub
        ElseIf tbbf2.Text = "" Or Not IsNumeric(tbbf2.Text) Then
            MsgBox("Please, enter the numeric value of bf2", MsgBoxStyle.Exclamation)
            tbbf2.Focus()
            Exit Sub
        ElseIf tbinf2.Text = "" Or Not IsNumeric(tbinf2.Text) Then
            MsgBox("Please, enter the nuneric value of inodes f2", MsgBoxStyle.Exclamation)
            tbinf2.Focus()
            Exit Sub
        ElseIf tbtf1.Text = "" Or Not IsNumeric(tbtf1.Text) Then
            MsgBox("Please, enter the numeric value of tf1", MsgBoxStyle.Exclamation)
            tbtf1.Focus()
            Exit Sub
        ElseIf tbtf2.Text = "" Or Not IsNumeric(tbtf2.Text) Then
            MsgBox("Please, enter the numeric value of tf2", MsgBoxStyle.Exclamation)
            tbtf2.Focus()
            Exit Sub
        ElseIf tbtw.Text = "" Or Not IsNumeric(tbtw.Text) Then
            MsgBox("Please, enter the numeric value of tw", MsgBoxStyle.Exclamation)
            tbtw.Focus()
            Exit Sub
        End If
        ' Dots become the culture's decimal mark before conversion, so "0.25" is read as "0,25",
        ' which parses as 0.25, where comma is the decimal separator.
        Try
            'determining cross section properties

            bw = CType(tbbw.Text.Replace(".", DecimalMark()), Double)
            inw = CType(tbinw.Text.Replace(".", DecimalMark()), Double)

            bf1 = CType(tbbf1.Text.Replace(".", DecimalMark()), Double)
            inf1 = CType(tbinf1.Text.Replace(".", DecimalMark()), Double)

            bf2 = CType(tbbf2.Text.Replace(".", DecimalMark()), Double)
            inf2 = CType(tbinf2.Text.Replace(".", DecimalMark()), Double)

            tw = CType(tbtw.Text.Replace(".", DecimalMark()), Double)
            tf1 = CType(tbtf1.Text.Replace(".", DecimalMark()), Double)
            tf2 = CType(tbtf2.Text.Replace(".", DecimalMark()), Double)

            ' When the form is shown with ShowDialog, setting DialogResult closes it and returns
            ' OK to the caller, which signals that the shared fields hold the new values.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception

            ' DialogResult is left unset here, so the dialog stays open for the user to correct
            ' the inputs.
            MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub FormTempIT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
