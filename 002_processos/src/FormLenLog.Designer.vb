<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormLenLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbFromLen As System.Windows.Forms.TextBox
    Friend WithEvents tbToLen As System.Windows.Forms.TextBox
    Friend WithEvents tbNLen As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbFromLen = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbToLen = New System.Windows.Forms.TextBox()
        Me.tbNLen = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbFromLen
        '
        Me.tbFromLen.Location = New System.Drawing.Point(176, 64)
        Me.tbFromLen.Name = "tbFromLen"
        Me.tbFromLen.Size = New System.Drawing.Size(64, 20)
        Me.tbFromLen.TabIndex = 103
        Me.tbFromLen.Text = "1.00"
        Me.tbFromLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "To L ="
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(40, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 16)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "From  L ="
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Number of lengths ="
        '
        'tbToLen
        '
        Me.tbToLen.Location = New System.Drawing.Point(176, 88)
        Me.tbToLen.Name = "tbToLen"
        Me.tbToLen.Size = New System.Drawing.Size(64, 20)
        Me.tbToLen.TabIndex = 99
        Me.tbToLen.Text = "100.00"
        Me.tbToLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNLen
        '
        Me.tbNLen.Location = New System.Drawing.Point(176, 32)
        Me.tbNLen.Name = "tbNLen"
        Me.tbNLen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbNLen.Size = New System.Drawing.Size(64, 20)
        Me.tbNLen.TabIndex = 98
        Me.tbNLen.Text = "100"
        Me.tbNLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(240, 144)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 23)
        Me.Button3.TabIndex = 106
        Me.Button3.Text = "?"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(160, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 105
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(80, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "OK"
        '
        'FormLenLog
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(292, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbFromLen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbToLen)
        Me.Controls.Add(Me.tbNLen)
        Me.Name = "FormLenLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lengths: Log - uniform"
        Me.ResumeLayout(False)

    End Sub

End Class
