<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWebUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmWebUpdate))
        Me.BtnUpdate = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cVersion = New System.Windows.Forms.Label
        Me.aVersion = New System.Windows.Forms.Label
        Me.TimerDl = New System.Windows.Forms.Timer(Me.components)
        Me.LblWait = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(219, 18)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(174, 29)
        Me.BtnUpdate.TabIndex = 0
        Me.BtnUpdate.Text = "Install Update"
        Me.BtnUpdate.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 72)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(381, 328)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.Url = New System.Uri("http://pos-vendor.example/GiChangeLog.htm", System.UriKind.Absolute)
        '
        'Timer
        '
        Me.Timer.Enabled = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Current Version:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Available Version:"
        '
        'cVersion
        '
        Me.cVersion.AutoSize = True
        Me.cVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cVersion.Location = New System.Drawing.Point(121, 18)
        Me.cVersion.Name = "cVersion"
        Me.cVersion.Size = New System.Drawing.Size(11, 13)
        Me.cVersion.TabIndex = 5
        Me.cVersion.Text = "."
        '
        'aVersion
        '
        Me.aVersion.AutoSize = True
        Me.aVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aVersion.Location = New System.Drawing.Point(121, 43)
        Me.aVersion.Name = "aVersion"
        Me.aVersion.Size = New System.Drawing.Size(11, 13)
        Me.aVersion.TabIndex = 6
        Me.aVersion.Text = "."
        '
        'TimerDl
        '
        '
        'LblWait
        '
        Me.LblWait.AutoSize = True
        Me.LblWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.Location = New System.Drawing.Point(14, 212)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(375, 25)
        Me.LblWait.TabIndex = 7
        Me.LblWait.Text = "DOWNLOADING.. PLEASE WAIT..."
        Me.LblWait.Visible = False
        '
        'FrmWebUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 412)
        Me.Controls.Add(Me.LblWait)
        Me.Controls.Add(Me.aVersion)
        Me.Controls.Add(Me.cVersion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWebUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ABOUT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnUpdate As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cVersion As System.Windows.Forms.Label
    Friend WithEvents aVersion As System.Windows.Forms.Label
    Friend WithEvents TimerDl As System.Windows.Forms.Timer
    Friend WithEvents LblWait As System.Windows.Forms.Label
End Class
