<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPriceChange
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPriceChange))
        Me.DateSelected = New System.Windows.Forms.ComboBox()
        Me.lblwait = New System.Windows.Forms.Label()
        Me.BtnView = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnFileExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObneVelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnSpecials = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignAllPricesInObneVelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pbar = New System.Windows.Forms.ProgressBar()
        Me.ComboBox = New System.Windows.Forms.ComboBox()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateSelected
        '
        Me.DateSelected.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DateSelected.FormattingEnabled = True
        Me.DateSelected.Location = New System.Drawing.Point(79, 29)
        Me.DateSelected.Name = "DateSelected"
        Me.DateSelected.Size = New System.Drawing.Size(121, 21)
        Me.DateSelected.TabIndex = 19
        '
        'lblwait
        '
        Me.lblwait.AutoSize = True
        Me.lblwait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblwait.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwait.Location = New System.Drawing.Point(178, 186)
        Me.lblwait.Name = "lblwait"
        Me.lblwait.Size = New System.Drawing.Size(218, 31)
        Me.lblwait.TabIndex = 18
        Me.lblwait.Text = "PLEASE WAIT..."
        Me.lblwait.Visible = False
        '
        'BtnView
        '
        Me.BtnView.Location = New System.Drawing.Point(388, 29)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(160, 23)
        Me.BtnView.TabIndex = 17
        Me.BtnView.Text = "Show ObneVel items only"
        Me.BtnView.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(206, 29)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(75, 23)
        Me.BtnLoad.TabIndex = 16
        Me.BtnLoad.Text = "LOAD"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Location = New System.Drawing.Point(11, 35)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(62, 13)
        Me.LblDate.TabIndex = 15
        Me.LblDate.Text = "Import Date"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle10
        Me.Grid.Location = New System.Drawing.Point(0, 58)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Grid.RowHeadersWidth = 5
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(564, 333)
        Me.Grid.TabIndex = 14
        '
        'TimerLoad
        '
        Me.TimerLoad.Enabled = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnExport, Me.ObneVelToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(555, 24)
        Me.MenuStrip1.TabIndex = 23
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
        'ObneVelToolStripMenuItem
        '
        Me.ObneVelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnSpecials, Me.AlignAllPricesInObneVelToolStripMenuItem})
        Me.ObneVelToolStripMenuItem.Name = "ObneVelToolStripMenuItem"
        Me.ObneVelToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ObneVelToolStripMenuItem.Text = "ObneVel"
        '
        'MnSpecials
        '
        Me.MnSpecials.Name = "MnSpecials"
        Me.MnSpecials.Size = New System.Drawing.Size(202, 22)
        Me.MnSpecials.Text = "Align All Costs in ObneVel"
        '
        'AlignAllPricesInObneVelToolStripMenuItem
        '
        Me.AlignAllPricesInObneVelToolStripMenuItem.Name = "AlignAllPricesInObneVelToolStripMenuItem"
        Me.AlignAllPricesInObneVelToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AlignAllPricesInObneVelToolStripMenuItem.Text = "Align All Prices in ObneVel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SpringGreen
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(386, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "IN OBNEVEL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gold
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(450, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 12)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "SAME $ AS OBNEVEL"
        '
        'Pbar
        '
        Me.Pbar.Location = New System.Drawing.Point(287, 29)
        Me.Pbar.Name = "Pbar"
        Me.Pbar.Size = New System.Drawing.Size(100, 23)
        Me.Pbar.TabIndex = 26
        Me.Pbar.Visible = False
        '
        'ComboBox
        '
        Me.ComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox.FormattingEnabled = True
        Me.ComboBox.Location = New System.Drawing.Point(0, 406)
        Me.ComboBox.Name = "ComboBox"
        Me.ComboBox.Size = New System.Drawing.Size(185, 21)
        Me.ComboBox.TabIndex = 29
        '
        'FrmPriceChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 439)
        Me.Controls.Add(Me.ComboBox)
        Me.Controls.Add(Me.Pbar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DateSelected)
        Me.Controls.Add(Me.lblwait)
        Me.Controls.Add(Me.BtnView)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.Grid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPriceChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRICE CHANGES"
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
    Friend WithEvents TimerLoad As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnFileExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObneVelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnSpecials As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AlignAllPricesInObneVelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbar As System.Windows.Forms.ProgressBar
    Friend WithEvents ComboBox As System.Windows.Forms.ComboBox

End Class
