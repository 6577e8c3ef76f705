<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKillOldData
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
        Me.DtnCancel = New System.Windows.Forms.Button()
        Me.BtnDo = New System.Windows.Forms.Button()
        Me.DatePick = New System.Windows.Forms.DateTimePicker()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'DtnCancel
        '
        Me.DtnCancel.Location = New System.Drawing.Point(36, 52)
        Me.DtnCancel.Name = "DtnCancel"
        Me.DtnCancel.Size = New System.Drawing.Size(79, 23)
        Me.DtnCancel.TabIndex = 33
        Me.DtnCancel.Text = "CANCEL"
        Me.DtnCancel.UseVisualStyleBackColor = True
        '
        'BtnDo
        '
        Me.BtnDo.Location = New System.Drawing.Point(142, 52)
        Me.BtnDo.Name = "BtnDo"
        Me.BtnDo.Size = New System.Drawing.Size(81, 23)
        Me.BtnDo.TabIndex = 32
        Me.BtnDo.Text = "OK"
        Me.BtnDo.UseVisualStyleBackColor = True
        '
        'DatePick
        '
        Me.DatePick.Location = New System.Drawing.Point(36, 12)
        Me.DatePick.Name = "DatePick"
        Me.DatePick.Size = New System.Drawing.Size(187, 20)
        Me.DatePick.TabIndex = 31
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 92)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(259, 57)
        Me.TextBox1.TabIndex = 34
        Me.TextBox1.Text = "This will clear old data from PROMOTIONS, SPECIALS, DEALS and PRICECHANGE records " & _
            "prior to the selected date above"
        '
        'FrmKillOldData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(265, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DtnCancel)
        Me.Controls.Add(Me.BtnDo)
        Me.Controls.Add(Me.DatePick)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKillOldData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CLEAR OLD RECORDS"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnDo As System.Windows.Forms.Button
    Friend WithEvents DatePick As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
