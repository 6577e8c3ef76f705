<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
        Me.TxtRegoName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtRegoCode = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtRegokey = New System.Windows.Forms.TextBox
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.LbTimeup = New System.Windows.Forms.Label
        Me.BtnApply = New System.Windows.Forms.Button
        Me.Btnclose = New System.Windows.Forms.Button
        Me.LblDaysLeft = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TxtRegoName
        '
        Me.TxtRegoName.Location = New System.Drawing.Point(130, 60)
        Me.TxtRegoName.Name = "TxtRegoName"
        Me.TxtRegoName.Size = New System.Drawing.Size(278, 20)
        Me.TxtRegoName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Registration Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Registration Code:"
        '
        'TxtRegoCode
        '
        Me.TxtRegoCode.Location = New System.Drawing.Point(130, 95)
        Me.TxtRegoCode.Name = "TxtRegoCode"
        Me.TxtRegoCode.Size = New System.Drawing.Size(278, 20)
        Me.TxtRegoCode.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Registration Key:"
        '
        'TxtRegokey
        '
        Me.TxtRegokey.Location = New System.Drawing.Point(130, 154)
        Me.TxtRegokey.Name = "TxtRegokey"
        Me.TxtRegokey.Size = New System.Drawing.Size(50, 20)
        Me.TxtRegokey.TabIndex = 4
        '
        'TimerLoad
        '
        Me.TimerLoad.Enabled = True
        '
        'LbTimeup
        '
        Me.LbTimeup.AutoSize = True
        Me.LbTimeup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTimeup.Location = New System.Drawing.Point(0, 9)
        Me.LbTimeup.Name = "LbTimeup"
        Me.LbTimeup.Size = New System.Drawing.Size(451, 20)
        Me.LbTimeup.TabIndex = 6
        Me.LbTimeup.Text = "Trial Date has Expired. Please enter correct registration details."
        Me.LbTimeup.Visible = False
        '
        'BtnApply
        '
        Me.BtnApply.Location = New System.Drawing.Point(240, 228)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(75, 23)
        Me.BtnApply.TabIndex = 7
        Me.BtnApply.Text = "APPLY"
        Me.BtnApply.UseVisualStyleBackColor = True
        '
        'Btnclose
        '
        Me.Btnclose.Location = New System.Drawing.Point(333, 228)
        Me.Btnclose.Name = "Btnclose"
        Me.Btnclose.Size = New System.Drawing.Size(75, 23)
        Me.Btnclose.TabIndex = 8
        Me.Btnclose.Text = "CLOSE"
        Me.Btnclose.UseVisualStyleBackColor = True
        '
        'LblDaysLeft
        '
        Me.LblDaysLeft.AutoSize = True
        Me.LblDaysLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDaysLeft.Location = New System.Drawing.Point(126, 9)
        Me.LblDaysLeft.Name = "LblDaysLeft"
        Me.LblDaysLeft.Size = New System.Drawing.Size(147, 20)
        Me.LblDaysLeft.TabIndex = 9
        Me.LblDaysLeft.Text = "20 Days Remaining"
        Me.LblDaysLeft.Visible = False
        '
        'frmRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 276)
        Me.Controls.Add(Me.LblDaysLeft)
        Me.Controls.Add(Me.Btnclose)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.LbTimeup)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtRegokey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtRegoCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtRegoName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtRegoName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtRegoCode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TimerLoad As System.Windows.Forms.Timer
    Friend WithEvents LbTimeup As System.Windows.Forms.Label
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents Btnclose As System.Windows.Forms.Button
    Friend WithEvents LblDaysLeft As System.Windows.Forms.Label
    Friend WithEvents TxtRegokey As System.Windows.Forms.TextBox
End Class
