<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class News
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
        Me.rbNews = New System.Windows.Forms.RadioButton
        Me.rbServices = New System.Windows.Forms.RadioButton
        Me.rbAds = New System.Windows.Forms.RadioButton
        Me.btnPrint = New System.Windows.Forms.Button
        Me.rtbNews = New System.Windows.Forms.RichTextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.pdlList = New System.Windows.Forms.PrintDialog
        Me.pdList = New System.Drawing.Printing.PrintDocument
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(313, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PRIROTRA Technologies News Page"
        '
        'rbNews
        '
        Me.rbNews.AutoSize = True
        Me.rbNews.ForeColor = System.Drawing.Color.Blue
        Me.rbNews.Location = New System.Drawing.Point(50, 82)
        Me.rbNews.Name = "rbNews"
        Me.rbNews.Size = New System.Drawing.Size(52, 17)
        Me.rbNews.TabIndex = 1
        Me.rbNews.TabStop = True
        Me.rbNews.Text = "News"
        Me.rbNews.UseVisualStyleBackColor = True
        '
        'rbServices
        '
        Me.rbServices.AutoSize = True
        Me.rbServices.ForeColor = System.Drawing.Color.Blue
        Me.rbServices.Location = New System.Drawing.Point(50, 106)
        Me.rbServices.Name = "rbServices"
        Me.rbServices.Size = New System.Drawing.Size(99, 17)
        Me.rbServices.TabIndex = 2
        Me.rbServices.TabStop = True
        Me.rbServices.Text = "PRIROTRA Services"
        Me.rbServices.UseVisualStyleBackColor = True
        '
        'rbAds
        '
        Me.rbAds.AutoSize = True
        Me.rbAds.ForeColor = System.Drawing.Color.Blue
        Me.rbAds.Location = New System.Drawing.Point(50, 130)
        Me.rbAds.Name = "rbAds"
        Me.rbAds.Size = New System.Drawing.Size(43, 17)
        Me.rbAds.TabIndex = 3
        Me.rbAds.TabStop = True
        Me.rbAds.Text = "Ads"
        Me.rbAds.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.ForeColor = System.Drawing.Color.Blue
        Me.btnPrint.Location = New System.Drawing.Point(50, 167)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'rtbNews
        '
        Me.rtbNews.Location = New System.Drawing.Point(187, 82)
        Me.rtbNews.Name = "rtbNews"
        Me.rtbNews.ReadOnly = True
        Me.rtbNews.Size = New System.Drawing.Size(320, 401)
        Me.rtbNews.TabIndex = 5
        Me.rtbNews.Text = ""
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.Blue
        Me.btnClose.Location = New System.Drawing.Point(50, 197)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'pdlList
        '
        Me.pdlList.UseEXDialog = True
        '
        'pdList
        '
        '
        'News
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 516)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.rtbNews)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.rbAds)
        Me.Controls.Add(Me.rbServices)
        Me.Controls.Add(Me.rbNews)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Name = "News"
        Me.Text = "PRIROTRA Technologies"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbNews As System.Windows.Forms.RadioButton
    Friend WithEvents rbServices As System.Windows.Forms.RadioButton
    Friend WithEvents rbAds As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents rtbNews As System.Windows.Forms.RichTextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pdlList As System.Windows.Forms.PrintDialog
    Friend WithEvents pdList As System.Drawing.Printing.PrintDocument
End Class
