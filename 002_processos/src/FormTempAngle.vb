' Reads five numbers from text boxes into shared fields and closes the dialog with OK once they
' convert. The h, iN_h, b and iN_b boxes are checked in order; the first empty or non-numeric one
' gets a warning and the focus. Values are then converted one at a time, and any exception shows a
' single error message.
Option Strict Off
Option Explicit On 
Public Class FormTempAngle
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared, so the values outlive the form instance. They are assigned in order, so a failure on
    ''' a later box leaves the earlier ones already updated.
    ''' </summary>
    Public Shared h, inh, b, inb, t As Double
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.tbh.Text = "" Or Not IsNumeric(Me.tbh.Text) Then
            MsgBox("Please, enter the numeric value of h", MsgBoxStyle.Exclamation)
            Me.tbh.Focus()
        ElseIf Me.tbinh.Text = "" Or Not IsNumeric(Me.tbinh.Text) Then
            MsgBox("Please, enter the numeric value of iN_h", MsgBoxStyle.Exclamation)
            Me.tbinh.Focus()
        ElseIf Me.tbb.Text = "" Or Not IsNumeric(Me.tbb.Text) Then
            MsgBox("Please, enter the numeric value of b", MsgBoxStyle.Exclamation)
            Me.tbb.Focus()
        ElseIf Me.tbinb.Text = "" Or Not IsNumeric(Me.tbinb.Text) Then
            MsgBox("Please, enter the numeric value of iN_b", MsgBoxStyle.Exclamation)
            Me.tbinb.Focus()
        Else
            Try
                ' A dot becomes the culture's decimal mark so CDbl reads "2.5" as 2.5.
                FormTempAngle.h = CDbl(Me.tbh.Text.Replace(".", DecimalMark()))
                FormTempAngle.inh = CDbl(Me.tbinh.Text.Replace(".", DecimalMark()))
                FormTempAngle.b = CDbl(Me.tbb.Text.Replace(".", DecimalMark()))
                FormTempAngle.inb = CDbl(Me.tbinb.Text.Replace(".", DecimalMark()))
                FormTempAngle.t = CDbl(Me.tbt.Text.Replace(".", DecimalMark()))
                ' On a form shown with ShowDialog, this closes it and returns OK.
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' DialogResult stays unset here, so the dialog remains open for correction.
                MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
End Class
