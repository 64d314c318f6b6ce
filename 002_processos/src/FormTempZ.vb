''' <summary>
''' Dialog that collects eight numeric values from text boxes and exposes them through shared
''' fields. OK checks each box in a fixed order, stopping at the first empty or non-numeric one. It
''' then converts all eight and sets DialogResult to OK, while Cancel only sets DialogResult to
''' Cancel. Callers should read the shared fields only after the dialog returns OK.
''' </summary>
Public Class FormTempZ

    ''' <summary>
    ''' Shared, so the values outlive the form and are read without an instance; each is set from
    ''' its matching box, e.g. bw from tbbw.
    ''' </summary>
    Public Shared bf As Double
    Public Shared bw As Double
    Public Shared bl As Double
    Public Shared inf As Double
    Public Shared inw As Double
    Public Shared inl As Double
    Public Shared t As Double
    Public Shared teta As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' On a modal form, setting DialogResult closes it, so ShowDialog returns Cancel without
        ' touching the shared fields.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the first failing box gets a message and focus, and the form stays open for
        ' correction.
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
                ' Each '.' is swapped for DecimalMark() before CDbl, which parses with the current
                ' culture; a failure lands in the Catch after earlier fields were already
                ' assigned.
                bw = CDbl(tbbw.Text.Replace(".", DecimalMark()))
                inw = CDbl(tbinw.Text.Replace(".", DecimalMark()))
                bf = CDbl(tbbf.Text.Replace(".", DecimalMark()))
                inf = CDbl(tbinf.Text.Replace(".", DecimalMark()))
                bl = CDbl(tbbl.Text.Replace(".", DecimalMark()))
                inl = CDbl(tbinl.Text.Replace(".", DecimalMark()))
                t = CDbl(tbt.Text.Replace(".", DecimalMark()))
                teta = CDbl(tbTeta.Text.Replace(".", DecimalMark()))
                ' Reached only when all eight conversions succeed; this closes the dialog with OK.
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub FormTempZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
