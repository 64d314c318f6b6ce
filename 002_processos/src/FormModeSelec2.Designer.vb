Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Class FormModeSelec2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tbModVals As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button4 = New System.Windows.Forms.Button
        Me.tbModVals = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Button4.Location = New System.Drawing.Point(26, 14)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 24)
        Me.Button4.TabIndex = 109
        Me.Button4.Tag = "Generate a 2D model of the seccion"
        Me.Button4.Text = "Pick All"
        '
        'tbModVals
        '
        Me.tbModVals.Location = New System.Drawing.Point(106, 14)
        Me.tbModVals.Multiline = True
        Me.tbModVals.Name = "tbModVals"
        Me.tbModVals.Size = New System.Drawing.Size(160, 88)
        Me.tbModVals.TabIndex = 108
        Me.tbModVals.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(234, 142)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 23)
        Me.Button3.TabIndex = 107
        Me.Button3.Text = "?"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(154, 142)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 106
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(74, 142)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 105
        Me.Button1.Text = "OK"
        '
        'FormModeSelec2
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(292, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.tbModVals)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FormModeSelec2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mode Selection"
        Me.ResumeLayout(False)

    End Sub

End Class
