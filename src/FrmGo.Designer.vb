<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGo))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.Lbl2 = New System.Windows.Forms.Label
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.Pbar1 = New System.Windows.Forms.ProgressBar
        Me.Pbar2 = New System.Windows.Forms.ProgressBar
        Me.Pbar3 = New System.Windows.Forms.ProgressBar
        Me.BtnClose = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.BtnGo = New System.Windows.Forms.Button
        Me.BtnSkip = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.ChkRepair = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Processing Price Changes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Processing Promotions"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Processing Specials"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Location = New System.Drawing.Point(168, 34)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(46, 13)
        Me.Lbl1.TabIndex = 3
        Me.Lbl1.Text = "Pending"
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Location = New System.Drawing.Point(168, 62)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(46, 13)
        Me.Lbl2.TabIndex = 4
        Me.Lbl2.Text = "Pending"
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Location = New System.Drawing.Point(168, 90)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(46, 13)
        Me.Lbl3.TabIndex = 5
        Me.Lbl3.Text = "Pending"
        '
        'Pbar1
        '
        Me.Pbar1.Location = New System.Drawing.Point(171, 32)
        Me.Pbar1.Name = "Pbar1"
        Me.Pbar1.Size = New System.Drawing.Size(146, 23)
        Me.Pbar1.TabIndex = 6
        Me.Pbar1.Visible = False
        '
        'Pbar2
        '
        Me.Pbar2.Location = New System.Drawing.Point(171, 59)
        Me.Pbar2.Name = "Pbar2"
        Me.Pbar2.Size = New System.Drawing.Size(146, 23)
        Me.Pbar2.TabIndex = 7
        Me.Pbar2.Visible = False
        '
        'Pbar3
        '
        Me.Pbar3.Location = New System.Drawing.Point(171, 88)
        Me.Pbar3.Name = "Pbar3"
        Me.Pbar3.Size = New System.Drawing.Size(146, 23)
        Me.Pbar3.TabIndex = 8
        Me.Pbar3.Visible = False
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(242, 193)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(75, 23)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnGo
        '
        Me.BtnGo.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGo.Location = New System.Drawing.Point(16, 171)
        Me.BtnGo.Name = "BtnGo"
        Me.BtnGo.Size = New System.Drawing.Size(75, 46)
        Me.BtnGo.TabIndex = 10
        Me.BtnGo.Text = "START"
        Me.BtnGo.UseVisualStyleBackColor = False
        '
        'BtnSkip
        '
        Me.BtnSkip.Location = New System.Drawing.Point(97, 171)
        Me.BtnSkip.Name = "BtnSkip"
        Me.BtnSkip.Size = New System.Drawing.Size(75, 45)
        Me.BtnSkip.TabIndex = 11
        Me.BtnSkip.Text = "Skip This Update"
        Me.BtnSkip.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(209, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Repair any ObneVel pricing less than RRP"
        '
        'ChkRepair
        '
        Me.ChkRepair.AutoSize = True
        Me.ChkRepair.Location = New System.Drawing.Point(227, 134)
        Me.ChkRepair.Name = "ChkRepair"
        Me.ChkRepair.Size = New System.Drawing.Size(15, 14)
        Me.ChkRepair.TabIndex = 13
        Me.ChkRepair.UseVisualStyleBackColor = True
        '
        'FrmGo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 228)
        Me.ControlBox = False
        Me.Controls.Add(Me.ChkRepair)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Pbar3)
        Me.Controls.Add(Me.Pbar2)
        Me.Controls.Add(Me.Pbar1)
        Me.Controls.Add(Me.BtnSkip)
        Me.Controls.Add(Me.BtnGo)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Lbl3)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGo"
        Me.Text = "Process Changes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Pbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pbar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Pbar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BtnGo As System.Windows.Forms.Button
    Friend WithEvents BtnSkip As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ChkRepair As System.Windows.Forms.CheckBox
End Class
