<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLowershelf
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLowershelf))
        Me.lblwait = New System.Windows.Forms.Label()
        Me.BtnView = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Timerload = New System.Windows.Forms.Timer(Me.components)
        Me.DateSelected = New System.Windows.Forms.ComboBox()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblwait
        '
        Me.lblwait.AutoSize = True
        Me.lblwait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblwait.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwait.Location = New System.Drawing.Point(173, 185)
        Me.lblwait.Name = "lblwait"
        Me.lblwait.Size = New System.Drawing.Size(218, 31)
        Me.lblwait.TabIndex = 18
        Me.lblwait.Text = "PLEASE WAIT..."
        Me.lblwait.Visible = False
        '
        'BtnView
        '
        Me.BtnView.Location = New System.Drawing.Point(358, 7)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(176, 23)
        Me.BtnView.TabIndex = 17
        Me.BtnView.Text = "Show ObneVel items only"
        Me.BtnView.UseVisualStyleBackColor = True
        Me.BtnView.Visible = False
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(230, 7)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.BtnLoad.TabIndex = 16
        Me.BtnLoad.Text = "LOAD"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Location = New System.Drawing.Point(12, 13)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(88, 13)
        Me.LblDate.TabIndex = 15
        Me.LblDate.Text = "Select Start Date"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(12, 43)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersWidth = 5
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(564, 336)
        Me.Grid.TabIndex = 13
        '
        'Timerload
        '
        Me.Timerload.Interval = 500
        '
        'DateSelected
        '
        Me.DateSelected.FormattingEnabled = True
        Me.DateSelected.Location = New System.Drawing.Point(103, 7)
        Me.DateSelected.Name = "DateSelected"
        Me.DateSelected.Size = New System.Drawing.Size(121, 21)
        Me.DateSelected.TabIndex = 19
        '
        'FrmLowershelf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 392)
        Me.Controls.Add(Me.DateSelected)
        Me.Controls.Add(Me.lblwait)
        Me.Controls.Add(Me.BtnView)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.Grid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLowershelf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LOWER SHELF"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblwait As System.Windows.Forms.Label
    Friend WithEvents BtnView As System.Windows.Forms.Button
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Timerload As System.Windows.Forms.Timer
    Friend WithEvents DateSelected As System.Windows.Forms.ComboBox
End Class
