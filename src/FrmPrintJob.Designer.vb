<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrintJob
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrintJob))
        Me.DateSelected = New System.Windows.Forms.ComboBox()
        Me.lblwait = New System.Windows.Forms.Label()
        Me.BtnView = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnFileExport = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateSelected
        '
        Me.DateSelected.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateSelected.FormattingEnabled = True
        Me.DateSelected.Location = New System.Drawing.Point(134, 27)
        Me.DateSelected.Name = "DateSelected"
        Me.DateSelected.Size = New System.Drawing.Size(121, 21)
        Me.DateSelected.TabIndex = 19
        '
        'lblwait
        '
        Me.lblwait.AutoSize = True
        Me.lblwait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblwait.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwait.Location = New System.Drawing.Point(171, 186)
        Me.lblwait.Name = "lblwait"
        Me.lblwait.Size = New System.Drawing.Size(218, 31)
        Me.lblwait.TabIndex = 18
        Me.lblwait.Text = "PLEASE WAIT..."
        Me.lblwait.Visible = False
        '
        'BtnView
        '
        Me.BtnView.Location = New System.Drawing.Point(382, 25)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(147, 23)
        Me.BtnView.TabIndex = 17
        Me.BtnView.Text = "Show ObneVel items only"
        Me.BtnView.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(261, 27)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.BtnLoad.TabIndex = 16
        Me.BtnLoad.Text = "LOAD"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Location = New System.Drawing.Point(7, 35)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(121, 13)
        Me.LblDate.TabIndex = 15
        Me.LblDate.Text = "Select Date"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(10, 64)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidth = 5
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(564, 316)
        Me.Grid.TabIndex = 14
        '
        'SaveFileDialog1
        '
        '
        'TimerLoad
        '
        Me.TimerLoad.Enabled = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnExport})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(600, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnExport
        '
        Me.mnExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnFileExport})
        Me.mnExport.Name = "mnExport"
        Me.mnExport.Size = New System.Drawing.Size(50, 20)
        Me.mnExport.Text = "Export"
        '
        'MnFileExport
        '
        Me.MnFileExport.Name = "MnFileExport"
        Me.MnFileExport.Size = New System.Drawing.Size(163, 22)
        Me.MnFileExport.Text = "Export To Text File"
        '
        'FrmPrintJob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 385)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DateSelected)
        Me.Controls.Add(Me.lblwait)
        Me.Controls.Add(Me.BtnView)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.Grid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrintJob"
        Me.Text = "PRINT JOB"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateSelected As System.Windows.Forms.ComboBox
    Friend WithEvents lblwait As System.Windows.Forms.Label
    Friend WithEvents BtnView As System.Windows.Forms.Button
    Friend WithEvents BtnLoad As System.Windows.Forms.Button
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerLoad As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnFileExport As System.Windows.Forms.ToolStripMenuItem
End Class
