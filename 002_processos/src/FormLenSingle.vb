Public Class FormLenSingle
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    ''' <summary>
    ''' Shared so the caller reads it after the dialog closes.
    ''' </summary>
    Public Shared LenSingle As Double
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If tbLenSing.Text = "" Then
            MsgBox("Please, enter the numeric value of L", MsgBoxStyle.Exclamation)
            tbLenSing.Focus()
            Return
        End If

        Try
            ' Dots become the culture's decimal mark before CDbl, which follows it; a failed
            ' conversion keeps the dialog open.
            LenSingle = CDbl(tbLenSing.Text.Replace(".", DecimalMark()))
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox("Please, verify if L is a number!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
