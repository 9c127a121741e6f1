<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Shareware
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
        Me.btnMail = New System.Windows.Forms.Button
        Me.btnPay = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbOut = New System.Windows.Forms.RadioButton
        Me.rbCan = New System.Windows.Forms.RadioButton
        Me.rbOn = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.pdlList = New System.Windows.Forms.PrintDialog
        Me.pdList = New System.Drawing.Printing.PrintDocument
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PRIROTRA Technologies"
        '
        'btnMail
        '
        Me.btnMail.ForeColor = System.Drawing.Color.Blue
        Me.btnMail.Location = New System.Drawing.Point(144, 220)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(115, 66)
        Me.btnMail.TabIndex = 1
        Me.btnMail.Text = "Mail"
        Me.btnMail.UseVisualStyleBackColor = True
        '
        'btnPay
        '
        Me.btnPay.ForeColor = System.Drawing.Color.Blue
        Me.btnPay.Location = New System.Drawing.Point(144, 357)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(115, 66)
        Me.btnPay.TabIndex = 2
        Me.btnPay.Text = "PayPal"
        Me.btnPay.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(287, 247)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Print Mail Document && Receipt"
        '
        'rbOut
        '
        Me.rbOut.AutoSize = True
        Me.rbOut.ForeColor = System.Drawing.Color.Blue
        Me.rbOut.Location = New System.Drawing.Point(80, 101)
        Me.rbOut.Name = "rbOut"
        Me.rbOut.Size = New System.Drawing.Size(101, 17)
        Me.rbOut.TabIndex = 4
        Me.rbOut.TabStop = True
        Me.rbOut.Text = "Outside Canada"
        Me.rbOut.UseVisualStyleBackColor = True
        '
        'rbCan
        '
        Me.rbCan.AutoSize = True
        Me.rbCan.ForeColor = System.Drawing.Color.Blue
        Me.rbCan.Location = New System.Drawing.Point(80, 125)
        Me.rbCan.Name = "rbCan"
        Me.rbCan.Size = New System.Drawing.Size(196, 17)
        Me.rbCan.TabIndex = 5
        Me.rbCan.TabStop = True
        Me.rbCan.Text = "Outside Ontario, Canada - GST Only"
        Me.rbCan.UseVisualStyleBackColor = True
        '
        'rbOn
        '
        Me.rbOn.AutoSize = True
        Me.rbOn.ForeColor = System.Drawing.Color.Blue
        Me.rbOn.Location = New System.Drawing.Point(80, 149)
        Me.rbOn.Name = "rbOn"
        Me.rbOn.Size = New System.Drawing.Size(197, 17)
        Me.rbOn.TabIndex = 6
        Me.rbOn.TabStop = True
        Me.rbOn.Text = "Inside Ontario, Canada - GST && PST"
        Me.rbOn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(287, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Used for Canadian Tax Purposes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(287, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Credit Card Payment && Reciepts"
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Blue
        Me.btnClose.Location = New System.Drawing.Point(425, 454)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pdlList
        '
        Me.pdlList.UseEXDialog = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(13, 491)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Shareware ver 1.0"
        '
        'Shareware
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 516)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rbOn)
        Me.Controls.Add(Me.rbCan)
        Me.Controls.Add(Me.rbOut)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPay)
        Me.Controls.Add(Me.btnMail)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Shareware"
        Me.Text = "PRIROTRA Technologies - Shareware"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMail As System.Windows.Forms.Button
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbOut As System.Windows.Forms.RadioButton
    Friend WithEvents rbCan As System.Windows.Forms.RadioButton
    Friend WithEvents rbOn As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pdlList As System.Windows.Forms.PrintDialog
    Friend WithEvents pdList As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
