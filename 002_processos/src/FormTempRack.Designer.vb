<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempRack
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
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbinf As System.Windows.Forms.TextBox
    Friend WithEvents tbbf As System.Windows.Forms.TextBox
    Friend WithEvents tbinw As System.Windows.Forms.TextBox
    Friend WithEvents tbbw As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbTeta2 As System.Windows.Forms.TextBox
    Friend WithEvents tbinli As System.Windows.Forms.TextBox
    Friend WithEvents tbbli As System.Windows.Forms.TextBox
    Friend WithEvents tbTeta1 As System.Windows.Forms.TextBox
    Friend WithEvents tbinlo As System.Windows.Forms.TextBox
    Friend WithEvents tbblo As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTempRack))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.tbTeta2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbinli = New System.Windows.Forms.TextBox
        Me.tbbli = New System.Windows.Forms.TextBox
        Me.tbinf = New System.Windows.Forms.TextBox
        Me.tbbf = New System.Windows.Forms.TextBox
        Me.tbinw = New System.Windows.Forms.TextBox
        Me.tbbw = New System.Windows.Forms.TextBox
        Me.tbTeta1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbinlo = New System.Windows.Forms.TextBox
        Me.tbblo = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(304, 240)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(224, 240)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "OK"
        '
        'tbTeta2
        '
        Me.tbTeta2.Location = New System.Drawing.Point(291, 184)
        Me.tbTeta2.Name = "tbTeta2"
        Me.tbTeta2.Size = New System.Drawing.Size(64, 20)
        Me.tbTeta2.TabIndex = 31
        Me.tbTeta2.Text = "0"
        Me.tbTeta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(251, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "θ2° ="
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 16)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "t =      "
        '
        'tbt
        '
        Me.tbt.Location = New System.Drawing.Point(91, 184)
        Me.tbt.Name = "tbt"
        Me.tbt.Size = New System.Drawing.Size(64, 20)
        Me.tbt.TabIndex = 28
        Me.tbt.Text = ""
        Me.tbt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "bl1 ="
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "bf ="
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "bw ="
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(171, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "INodes"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(91, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Dimensions"
        '
        'tbinli
        '
        Me.tbinli.Location = New System.Drawing.Point(163, 122)
        Me.tbinli.Name = "tbinli"
        Me.tbinli.Size = New System.Drawing.Size(64, 20)
        Me.tbinli.TabIndex = 22
        Me.tbinli.Text = ""
        Me.tbinli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbli
        '
        Me.tbbli.Location = New System.Drawing.Point(91, 124)
        Me.tbbli.Name = "tbbli"
        Me.tbbli.Size = New System.Drawing.Size(64, 20)
        Me.tbbli.TabIndex = 21
        Me.tbbli.Text = ""
        Me.tbbli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinf
        '
        Me.tbinf.Location = New System.Drawing.Point(163, 93)
        Me.tbinf.Name = "tbinf"
        Me.tbinf.Size = New System.Drawing.Size(64, 20)
        Me.tbinf.TabIndex = 20
        Me.tbinf.Text = ""
        Me.tbinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbf
        '
        Me.tbbf.Location = New System.Drawing.Point(91, 94)
        Me.tbbf.Name = "tbbf"
        Me.tbbf.Size = New System.Drawing.Size(64, 20)
        Me.tbbf.TabIndex = 19
        Me.tbbf.Text = ""
        Me.tbbf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinw
        '
        Me.tbinw.Location = New System.Drawing.Point(163, 64)
        Me.tbinw.Name = "tbinw"
        Me.tbinw.Size = New System.Drawing.Size(64, 20)
        Me.tbinw.TabIndex = 18
        Me.tbinw.Text = ""
        Me.tbinw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbw
        '
        Me.tbbw.Location = New System.Drawing.Point(91, 64)
        Me.tbbw.Name = "tbbw"
        Me.tbbw.Size = New System.Drawing.Size(64, 20)
        Me.tbbw.TabIndex = 17
        Me.tbbw.Text = ""
        Me.tbbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTeta1
        '
        Me.tbTeta1.Location = New System.Drawing.Point(291, 152)
        Me.tbTeta1.Name = "tbTeta1"
        Me.tbTeta1.Size = New System.Drawing.Size(64, 20)
        Me.tbTeta1.TabIndex = 38
        Me.tbTeta1.Text = "90"
        Me.tbTeta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(251, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "θ1° ="
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 158)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "bl2 ="
        '
        'tbinlo
        '
        Me.tbinlo.Location = New System.Drawing.Point(163, 152)
        Me.tbinlo.Name = "tbinlo"
        Me.tbinlo.Size = New System.Drawing.Size(64, 20)
        Me.tbinlo.TabIndex = 35
        Me.tbinlo.Text = ""
        Me.tbinlo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbblo
        '
        Me.tbblo.Location = New System.Drawing.Point(91, 152)
        Me.tbblo.Name = "tbblo"
        Me.tbblo.Size = New System.Drawing.Size(64, 20)
        Me.tbblo.TabIndex = 34
        Me.tbblo.Text = ""
        Me.tbblo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(256, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 112)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'FormTempRack
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(400, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbTeta1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tbinlo)
        Me.Controls.Add(Me.tbblo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbTeta2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbinli)
        Me.Controls.Add(Me.tbbli)
        Me.Controls.Add(Me.tbinf)
        Me.Controls.Add(Me.tbbf)
        Me.Controls.Add(Me.tbinw)
        Me.Controls.Add(Me.tbbw)
        Me.Name = "FormTempRack"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Template: Rack Sections"
        Me.ResumeLayout(False)

    End Sub

End Class
