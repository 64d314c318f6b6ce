<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormTempIT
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbbf1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbtf2 As System.Windows.Forms.TextBox
    Friend WithEvents tbtw As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbtf1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbinf2 As System.Windows.Forms.TextBox
    Friend WithEvents tbbf2 As System.Windows.Forms.TextBox
    Friend WithEvents tbinf1 As System.Windows.Forms.TextBox
    Friend WithEvents tbinw As System.Windows.Forms.TextBox
    Friend WithEvents tbbw As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTempIT))
        Me.tbbf1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbtf2 = New System.Windows.Forms.TextBox
        Me.tbtw = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbtf1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbinf2 = New System.Windows.Forms.TextBox
        Me.tbbf2 = New System.Windows.Forms.TextBox
        Me.tbinf1 = New System.Windows.Forms.TextBox
        Me.tbinw = New System.Windows.Forms.TextBox
        Me.tbbw = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'tbbf1
        '
        Me.tbbf1.Location = New System.Drawing.Point(91, 93)
        Me.tbbf1.Name = "tbbf1"
        Me.tbbf1.Size = New System.Drawing.Size(64, 20)
        Me.tbbf1.TabIndex = 76
        Me.tbbf1.Text = ""
        Me.tbbf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(240, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "tf2 ="
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(128, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "tw ="
        '
        'tbtf2
        '
        Me.tbtf2.Location = New System.Drawing.Point(278, 151)
        Me.tbtf2.Name = "tbtf2"
        Me.tbtf2.Size = New System.Drawing.Size(64, 20)
        Me.tbtf2.TabIndex = 73
        Me.tbtf2.Text = ""
        Me.tbtf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbtw
        '
        Me.tbtw.Location = New System.Drawing.Point(163, 151)
        Me.tbtw.Name = "tbtw"
        Me.tbtw.Size = New System.Drawing.Size(64, 20)
        Me.tbtw.TabIndex = 72
        Me.tbtw.Text = ""
        Me.tbtw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(296, 200)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 71
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 70
        Me.Button1.Text = "OK"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "tf1 ="
        '
        'tbtf1
        '
        Me.tbtf1.Location = New System.Drawing.Point(48, 152)
        Me.tbtf1.Name = "tbtf1"
        Me.tbtf1.Size = New System.Drawing.Size(64, 20)
        Me.tbtf1.TabIndex = 66
        Me.tbtf1.Text = ""
        Me.tbtf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "bf2 ="
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "bf1 ="
        '
        'Label3
        '
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(11, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "bw ="
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(171, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "INodes"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(91, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Dimensions"
        '
        'tbinf2
        '
        Me.tbinf2.Location = New System.Drawing.Point(163, 122)
        Me.tbinf2.Name = "tbinf2"
        Me.tbinf2.Size = New System.Drawing.Size(64, 20)
        Me.tbinf2.TabIndex = 60
        Me.tbinf2.Text = ""
        Me.tbinf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbf2
        '
        Me.tbbf2.Location = New System.Drawing.Point(91, 122)
        Me.tbbf2.Name = "tbbf2"
        Me.tbbf2.Size = New System.Drawing.Size(64, 20)
        Me.tbbf2.TabIndex = 59
        Me.tbbf2.Text = ""
        Me.tbbf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinf1
        '
        Me.tbinf1.Location = New System.Drawing.Point(163, 93)
        Me.tbinf1.Name = "tbinf1"
        Me.tbinf1.Size = New System.Drawing.Size(64, 20)
        Me.tbinf1.TabIndex = 58
        Me.tbinf1.Text = ""
        Me.tbinf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinw
        '
        Me.tbinw.Location = New System.Drawing.Point(163, 64)
        Me.tbinw.Name = "tbinw"
        Me.tbinw.Size = New System.Drawing.Size(64, 20)
        Me.tbinw.TabIndex = 57
        Me.tbinw.Text = ""
        Me.tbinw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbw
        '
        Me.tbbw.Location = New System.Drawing.Point(91, 64)
        Me.tbbw.Name = "tbbw"
        Me.tbbw.Size = New System.Drawing.Size(64, 20)
        Me.tbbw.TabIndex = 56
        Me.tbbw.Text = ""
        Me.tbbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(256, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'FormTempIT
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(400, 235)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbbf1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbtf2)
        Me.Controls.Add(Me.tbtw)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbtf1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbinf2)
        Me.Controls.Add(Me.tbbf2)
        Me.Controls.Add(Me.tbinf1)
        Me.Controls.Add(Me.tbinw)
        Me.Controls.Add(Me.tbbw)
        Me.Name = "FormTempIT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Template: I/T Sections"
        Me.ResumeLayout(False)

    End Sub
End Class
