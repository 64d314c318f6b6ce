''' <summary>
''' Dialog that collects five numeric values: Mz1, Pz, Qz, A and Mz2. The OK handler checks each
''' text box in a fixed order and stops at the first non-numeric one, showing a message and focusing
''' that box. Only when all five pass does it convert them into shared fields and set DialogResult
''' to OK, so those fields outlive the form instance.
''' </summary>
Public Class FormNumericMz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so the values stay readable after the dialog closes; a cancel keeps the previous
    ''' values.
    ''' </summary>
    Public Shared Mz1 As Double
    Public Shared Pz As Double
    Public Shared Qz As Double
    Public Shared A As Double
    Public Shared Mz2 As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Validation
        If Not IsNumeric(tbMz1.Text) Then
            MsgBox("Please, Mz1 must be a number!", MsgBoxStyle.Exclamation)
            tbMz1.Focus()
        ElseIf Not IsNumeric(tbPz.Text) Then
            MsgBox("Please, pz must be a number!", MsgBoxStyle.Exclamation)
            tbPz.Focus()
        ElseIf Not IsNumeric(tbQz.Text) Then
            MsgBox("Please, Qz must be a number!", MsgBoxStyle.Exclamation)
            tbQz.Focus()
        ElseIf Not IsNumeric(tbA.Text) Then
            MsgBox("Please, A must be a number!", MsgBoxStyle.Exclamation)
            tbA.Focus()
        ElseIf Not IsNumeric(tbMz2.Text) Then
            MsgBox("Please, Mz2 must be a number!", MsgBoxStyle.Exclamation)
            tbMz2.Focus()
        Else
            ' Dots become the culture's decimal mark first, so input like the default "0.0"
            ' converts under a comma-decimal culture.
            Mz1 = CDbl(tbMz1.Text.Replace(".", DecimalMark()))
            ' Assignment order differs from validation order, which is harmless because every
            ' field was already checked.
            Mz2 = CDbl(tbMz2.Text.Replace(".", DecimalMark()))
            Pz = CDbl(tbPz.Text.Replace(".", DecimalMark()))
            Qz = CDbl(tbQz.Text.Replace(".", DecimalMark()))
            A = CDbl(tbA.Text.Replace(".", DecimalMark()))

            ' Nothing is stored unless all five fields pass validation, so a rejected entry never
            ' leaves the fields partly updated.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        showHelp(FileHelp310, "Help – Numerical: Minor axis bending moment")
    End Sub
End Class
