Option Strict Off
Option Explicit On
Partial Public Class FormProgressBar
	''' <summary>
	''' Builds the fixed progress dialog; its bar exists only after InitializeComponent returns.
	''' </summary>
	Public Sub New()
        MyBase.New()
        '
        'Required by the Windows Form Designer
        '
        InitializeComponent()
    End Sub
End Class
