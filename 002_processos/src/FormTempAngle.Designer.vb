Partial Class FormTempAngle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbb As System.Windows.Forms.TextBox
    Friend WithEvents tbt As System.Windows.Forms.TextBox
    Friend WithEvents tbinb As System.Windows.Forms.TextBox
    Friend WithEvents tbinh As System.Windows.Forms.TextBox
    Friend WithEvents tbh As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTempAngle))
        Me.tbb = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbt = New System.Windows.Forms.TextBox
        Me.tbinb = New System.Windows.Forms.TextBox
        Me.tbinh = New System.Windows.Forms.TextBox
        Me.tbh = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'tbb
        '
        Me.tbb.Location = New System.Drawing.Point(91, 93)
        Me.tbb.Name = "tbb"
        Me.tbb.Size = New System.Drawing.Size(64, 20)
        Me.tbb.TabIndex = 97
        Me.tbb.Text = ""
        Me.tbb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(288, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 92
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 91
        Me.Button1.Text = "OK"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "t ="
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "b ="
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "h ="
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(171, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "INodes"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(91, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Dimensions"
        '
        'tbt
        '
        Me.tbt.Location = New System.Drawing.Point(91, 122)
        Me.tbt.Name = "tbt"
        Me.tbt.Size = New System.Drawing.Size(64, 20)
        Me.tbt.TabIndex = 80
        Me.tbt.Text = ""
        Me.tbt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinb
        '
        Me.tbinb.Location = New System.Drawing.Point(163, 93)
        Me.tbinb.Name = "tbinb"
        Me.tbinb.Size = New System.Drawing.Size(64, 20)
        Me.tbinb.TabIndex = 79
        Me.tbinb.Text = ""
        Me.tbinb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinh
        '
        Me.tbinh.Location = New System.Drawing.Point(163, 64)
        Me.tbinh.Name = "tbinh"
        Me.tbinh.Size = New System.Drawing.Size(64, 20)
        Me.tbinh.TabIndex = 78
        Me.tbinh.Text = ""
        Me.tbinh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbh
        '
        Me.tbh.Location = New System.Drawing.Point(91, 64)
        Me.tbh.Name = "tbh"
        Me.tbh.Size = New System.Drawing.Size(64, 20)
        Me.tbh.TabIndex = 77
        Me.tbh.Text = ""
        Me.tbh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(264, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 88)
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        '
        'FormTempAngle
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(400, 235)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbb)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbt)
        Me.Controls.Add(Me.tbinb)
        Me.Controls.Add(Me.tbinh)
        Me.Controls.Add(Me.tbh)
        Me.Name = "FormTempAngle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Template: Angle Sections"
        Me.ResumeLayout(False)

    End Sub
End Class
