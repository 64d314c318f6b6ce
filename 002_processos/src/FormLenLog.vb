''' <summary>
''' Collects the number of lengths and the lower and upper length bounds for a log-uniform setting,
''' and stores them in shared fields that callers read after the dialog closes. OK first rejects any
''' empty box, then converts all three values, and sets the result only when every conversion
''' succeeds. Cancel closes the dialog without touching the fields.
''' </summary>
Public Class FormLenLog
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
    ''' These are shared, so they keep the last accepted values across form instances.
    ''' </summary>
    Public Shared NLen As Int16
    Public Shared FromLen As Double
    Public Shared ToLen As Double


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only empty text is caught here; non-numeric text reaches the Try below.
        If tbNLen.Text = "" Then
            MsgBox("Please, enter the numeric value of Number Lengths", MsgBoxStyle.Exclamation)
            tbNLen.Focus()
            Return
        End If

        If tbFromLen.Text = "" Then
            MsgBox("Please, enter the numeric value of 'Fron'", MsgBoxStyle.Exclamation)
            tbFromLen.Focus()
            Return
        End If

        If tbToLen.Text = "" Then
            MsgBox("Please, enter the numeric value 'To Length' b", MsgBoxStyle.Exclamation)
            tbToLen.Focus()
            Return
        End If

        Try
            ' Dots become the culture's decimal mark before conversion, which follows it. A count
            ' outside the Int16 range throws here.
            NLen = CInt(tbNLen.Text.Replace(".", DecimalMark()))
            ' Fields are assigned one by one, so if a later conversion throws, the earlier fields
            ' already hold new values.
            FromLen = CDbl(tbFromLen.Text.Replace(".", DecimalMark()))
            ToLen = CDbl(tbToLen.Text.Replace(".", DecimalMark()))

            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cancel leaves the shared fields as they were.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        showHelp(FileHelp314, "Help – Lengths: Log-Uniform")
    End Sub
End Class
