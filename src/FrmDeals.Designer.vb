<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeals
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDeals))
        Me.Grid = New System.Windows.Forms.DataGridView
        Me.LblDate = New System.Windows.Forms.Label
        Me.BtnLoad = New System.Windows.Forms.Button
        Me.DateSelected = New System.Windows.Forms.ComboBox
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(12, 28)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersWidth = 5
        Me.Grid.Size = New System.Drawing.Size(571, 473)
        Me.Grid.TabIndex = 0
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Location = New System.Drawing.Point(-1, 9)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(63, 13)
        Me.LblDate.TabIndex = 2
        Me.LblDate.Text = "Select Date"
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(195, 1)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "LOAD"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'DateSelected
        '
        Me.DateSelected.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateSelected.FormattingEnabled = True
        Me.DateSelected.Location = New System.Drawing.Point(68, 1)
        Me.DateSelected.Name = "DateSelected"
        Me.DateSelected.Size = New System.Drawing.Size(121, 21)
        Me.DateSelected.TabIndex = 4
        '
        'FrmDeals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 514)
        Me.Controls.Add(Me.DateSelected)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.Grid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDeals"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Deals"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents DateSelected As System.Windows.Forms.ComboBox
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
