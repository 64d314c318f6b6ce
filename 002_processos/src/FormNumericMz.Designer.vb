Partial Class FormNumericMz
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tbA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbMz2 As System.Windows.Forms.TextBox
    Friend WithEvents tbPz As System.Windows.Forms.TextBox
    Friend WithEvents tbQz As System.Windows.Forms.TextBox
    Friend WithEvents tbMz1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormNumericMz))
        Me.tbMz2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.tbA = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbPz = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbQz = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbMz1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tbMz2
        '
        Me.tbMz2.Location = New System.Drawing.Point(48, 184)
        Me.tbMz2.Name = "tbMz2"
        Me.tbMz2.Size = New System.Drawing.Size(40, 20)
        Me.tbMz2.TabIndex = 145
        Me.tbMz2.Text = "0.0"
        Me.tbMz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Mz2 ="
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(296, 240)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 143
        Me.Button2.Text = "Cancel"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(216, 240)
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 142
        Me.Button4.Text = "OK"
        '
        'tbA
        '
        Me.tbA.Location = New System.Drawing.Point(336, 152)
        Me.tbA.Name = "tbA"
        Me.tbA.Size = New System.Drawing.Size(40, 20)
        Me.tbA.TabIndex = 140
        Me.tbA.Text = "0.0"
        Me.tbA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(288, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "a ="
        '
        'tbPz
        '
        Me.tbPz.Location = New System.Drawing.Point(144, 152)
        Me.tbPz.Name = "tbPz"
        Me.tbPz.Size = New System.Drawing.Size(40, 20)
        Me.tbPz.TabIndex = 138
        Me.tbPz.Text = "0.0"
        Me.tbPz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(104, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "pz ="
        '
        'tbQz
        '
        Me.tbQz.Location = New System.Drawing.Point(240, 152)
        Me.tbQz.Name = "tbQz"
        Me.tbQz.Size = New System.Drawing.Size(40, 20)
        Me.tbQz.TabIndex = 136
        Me.tbQz.Text = "0.0"
        Me.tbQz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(192, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "Qz ="
        '
        'tbMz1
        '
        Me.tbMz1.Location = New System.Drawing.Point(48, 152)
        Me.tbMz1.Name = "tbMz1"
        Me.tbMz1.Size = New System.Drawing.Size(40, 20)
        Me.tbMz1.TabIndex = 134
        Me.tbMz1.Text = "0.0"
        Me.tbMz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 133
        Me.Label7.Text = "Mz1 ="
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(84, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 104)
        Me.PictureBox1.TabIndex = 146
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 240)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 147
        Me.Button1.Text = "?"
        '
        'FormNumericMz
        '
        Me.AcceptButton = Me.Button4
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 283)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbMz2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.tbA)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbPz)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbQz)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbMz1)
        Me.Controls.Add(Me.Label7)
        Me.Name = "FormNumericMz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Numerical solution: Mz(x)"
        Me.ResumeLayout(False)

    End Sub

End Class
