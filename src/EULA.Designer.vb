<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EULA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.rtbEULA = New System.Windows.Forms.RichTextBox
        Me.btnAgree = New System.Windows.Forms.Button
        Me.btnDecline = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "End User License Agreement"
        '
        'rtbEULA
        '
        Me.rtbEULA.ForeColor = System.Drawing.Color.Blue
        Me.rtbEULA.Location = New System.Drawing.Point(17, 50)
        Me.rtbEULA.Name = "rtbEULA"
        Me.rtbEULA.ReadOnly = True
        Me.rtbEULA.Size = New System.Drawing.Size(508, 400)
        Me.rtbEULA.TabIndex = 1
        Me.rtbEULA.Text = "Canadian Stock Tracker is shareware, provided as is, without warranty of any kind." & _
            ControlChars.NewLine & ControlChars.NewLine & "You may try it before you pay for it. If you keep using it, please pay for it through the Shareware page." & _
            ControlChars.NewLine & ControlChars.NewLine & "PRIROTRA Technologies is not liable for any loss that comes from its use, nor for the stock prices it shows."
        '
        'btnAgree
        '
        Me.btnAgree.ForeColor = System.Drawing.Color.Blue
        Me.btnAgree.Location = New System.Drawing.Point(344, 470)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(75, 23)
        Me.btnAgree.TabIndex = 2
        Me.btnAgree.Text = "I Agree"
        Me.btnAgree.UseVisualStyleBackColor = True
        '
        'btnDecline
        '
        Me.btnDecline.ForeColor = System.Drawing.Color.Blue
        Me.btnDecline.Location = New System.Drawing.Point(425, 470)
        Me.btnDecline.Name = "btnDecline"
        Me.btnDecline.Size = New System.Drawing.Size(100, 23)
        Me.btnDecline.TabIndex = 3
        Me.btnDecline.Text = "I Do Not Agree"
        Me.btnDecline.UseVisualStyleBackColor = True
        '
        'EULA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 516)
        Me.Controls.Add(Me.btnDecline)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.rtbEULA)
        Me.Controls.Add(Me.Label1)
        Me.Name = "EULA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PRIROTRA Technologies - License Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rtbEULA As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAgree As System.Windows.Forms.Button
    Friend WithEvents btnDecline As System.Windows.Forms.Button
End Class
