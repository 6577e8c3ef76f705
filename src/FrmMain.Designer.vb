<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnImportfile = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.BtnKillAll = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtnDeals = New System.Windows.Forms.Button
        Me.BtnPromotions = New System.Windows.Forms.Button
        Me.BtnSpecials = New System.Windows.Forms.Button
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.lblwait = New System.Windows.Forms.Label
        Me.BtnPriceChange = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblNoDec = New System.Windows.Forms.Label
        Me.LblNoSpec = New System.Windows.Forms.Label
        Me.ChkGrp = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Ls5 = New System.Windows.Forms.Label
        Me.Ls4 = New System.Windows.Forms.Label
        Me.Ls3 = New System.Windows.Forms.Label
        Me.Ls2 = New System.Windows.Forms.Label
        Me.Ls1 = New System.Windows.Forms.Label
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LbLastFileProcessed = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DtDeals = New System.Windows.Forms.Label
        Me.DtSpecials = New System.Windows.Forms.Label
        Me.DtPromotions = New System.Windows.Forms.Label
        Me.DtPriceChanges = New System.Windows.Forms.Label
        Me.DtObnevel = New System.Windows.Forms.Label
        Me.dDeals = New System.Windows.Forms.Label
        Me.dSpecials = New System.Windows.Forms.Label
        Me.dPromotions = New System.Windows.Forms.Label
        Me.dPriceChanges = New System.Windows.Forms.Label
        Me.dStockItems = New System.Windows.Forms.Label
        Me.DtLastImport = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lPromotions = New System.Windows.Forms.Label
        Me.lLastImport = New System.Windows.Forms.Label
        Me.lStockItems = New System.Windows.Forms.Label
        Me.lObneVel = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportHostFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LowerShelfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.BtnGO = New System.Windows.Forms.Button
        Me.BtnDelOld = New System.Windows.Forms.Button
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnImportfile
        '
        Me.BtnImportfile.Location = New System.Drawing.Point(12, 36)
        Me.BtnImportfile.Name = "BtnImportfile"
        Me.BtnImportfile.Size = New System.Drawing.Size(168, 23)
        Me.BtnImportfile.TabIndex = 0
        Me.BtnImportfile.Text = "IMPORT UPDATE FILE"
        Me.BtnImportfile.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(0, 357)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(532, 17)
        Me.ProgressBar.TabIndex = 1
        Me.ProgressBar.Visible = False
        '
        'BtnKillAll
        '
        Me.BtnKillAll.Location = New System.Drawing.Point(12, 328)
        Me.BtnKillAll.Name = "BtnKillAll"
        Me.BtnKillAll.Size = New System.Drawing.Size(168, 23)
        Me.BtnKillAll.TabIndex = 2
        Me.BtnKillAll.Text = "DELETE DATA AND STOCK "
        Me.BtnKillAll.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 119)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "BROWSE STOCK LIST"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnDeals
        '
        Me.BtnDeals.Location = New System.Drawing.Point(12, 239)
        Me.BtnDeals.Name = "BtnDeals"
        Me.BtnDeals.Size = New System.Drawing.Size(168, 23)
        Me.BtnDeals.TabIndex = 5
        Me.BtnDeals.Text = "DEALS"
        Me.BtnDeals.UseVisualStyleBackColor = True
        '
        'BtnPromotions
        '
        Me.BtnPromotions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.BtnPromotions.Location = New System.Drawing.Point(12, 181)
        Me.BtnPromotions.Name = "BtnPromotions"
        Me.BtnPromotions.Size = New System.Drawing.Size(168, 23)
        Me.BtnPromotions.TabIndex = 6
        Me.BtnPromotions.Text = "PROMOTIONS"
        Me.BtnPromotions.UseVisualStyleBackColor = True
        '
        'BtnSpecials
        '
        Me.BtnSpecials.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.BtnSpecials.Location = New System.Drawing.Point(12, 210)
        Me.BtnSpecials.Name = "BtnSpecials"
        Me.BtnSpecials.Size = New System.Drawing.Size(168, 23)
        Me.BtnSpecials.TabIndex = 7
        Me.BtnSpecials.Text = "SPECIALS"
        Me.BtnSpecials.UseVisualStyleBackColor = True
        '
        'TimerLoad
        '
        '
        'lblwait
        '
        Me.lblwait.AutoSize = True
        Me.lblwait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblwait.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblwait.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwait.Location = New System.Drawing.Point(15, 16)
        Me.lblwait.Name = "lblwait"
        Me.lblwait.Size = New System.Drawing.Size(276, 33)
        Me.lblwait.TabIndex = 12
        Me.lblwait.Text = "PLEASE WAIT.........."
        Me.lblwait.Visible = False
        '
        'BtnPriceChange
        '
        Me.BtnPriceChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.BtnPriceChange.Location = New System.Drawing.Point(12, 152)
        Me.BtnPriceChange.Name = "BtnPriceChange"
        Me.BtnPriceChange.Size = New System.Drawing.Size(168, 23)
        Me.BtnPriceChange.TabIndex = 14
        Me.BtnPriceChange.Text = "PRICE CHANGES"
        Me.BtnPriceChange.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblNoDec)
        Me.GroupBox1.Controls.Add(Me.LblNoSpec)
        Me.GroupBox1.Controls.Add(Me.ChkGrp)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Ls5)
        Me.GroupBox1.Controls.Add(Me.Ls4)
        Me.GroupBox1.Controls.Add(Me.Ls3)
        Me.GroupBox1.Controls.Add(Me.Ls2)
        Me.GroupBox1.Controls.Add(Me.Ls1)
        Me.GroupBox1.Controls.Add(Me.lblwait)
        Me.GroupBox1.Controls.Add(Me.BtnRefresh)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LbLastFileProcessed)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DtDeals)
        Me.GroupBox1.Controls.Add(Me.DtSpecials)
        Me.GroupBox1.Controls.Add(Me.DtPromotions)
        Me.GroupBox1.Controls.Add(Me.DtPriceChanges)
        Me.GroupBox1.Controls.Add(Me.DtObnevel)
        Me.GroupBox1.Controls.Add(Me.dDeals)
        Me.GroupBox1.Controls.Add(Me.dSpecials)
        Me.GroupBox1.Controls.Add(Me.dPromotions)
        Me.GroupBox1.Controls.Add(Me.dPriceChanges)
        Me.GroupBox1.Controls.Add(Me.dStockItems)
        Me.GroupBox1.Controls.Add(Me.DtLastImport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lPromotions)
        Me.GroupBox1.Controls.Add(Me.lLastImport)
        Me.GroupBox1.Controls.Add(Me.lStockItems)
        Me.GroupBox1.Controls.Add(Me.lObneVel)
        Me.GroupBox1.Location = New System.Drawing.Point(199, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(321, 315)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "STATUS"
        '
        'LblNoDec
        '
        Me.LblNoDec.AutoSize = True
        Me.LblNoDec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoDec.ForeColor = System.Drawing.Color.Green
        Me.LblNoDec.Location = New System.Drawing.Point(151, 232)
        Me.LblNoDec.Name = "LblNoDec"
        Me.LblNoDec.Size = New System.Drawing.Size(164, 13)
        Me.LblNoDec.TabIndex = 37
        Me.LblNoDec.Text = "No Price Decrease: GLOBAL ON"
        Me.LblNoDec.Visible = False
        '
        'LblNoSpec
        '
        Me.LblNoSpec.AutoSize = True
        Me.LblNoSpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoSpec.ForeColor = System.Drawing.Color.Green
        Me.LblNoSpec.Location = New System.Drawing.Point(6, 232)
        Me.LblNoSpec.Name = "LblNoSpec"
        Me.LblNoSpec.Size = New System.Drawing.Size(131, 13)
        Me.LblNoSpec.TabIndex = 36
        Me.LblNoSpec.Text = "No Specials: GLOBAL ON"
        Me.LblNoSpec.Visible = False
        '
        'ChkGrp
        '
        Me.ChkGrp.AutoSize = True
        Me.ChkGrp.Location = New System.Drawing.Point(300, 291)
        Me.ChkGrp.Name = "ChkGrp"
        Me.ChkGrp.Size = New System.Drawing.Size(15, 14)
        Me.ChkGrp.TabIndex = 35
        Me.ChkGrp.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(232, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Align Groups:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(151, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "In ObneVel"
        '
        'Ls5
        '
        Me.Ls5.AutoSize = True
        Me.Ls5.Location = New System.Drawing.Point(167, 208)
        Me.Ls5.Name = "Ls5"
        Me.Ls5.Size = New System.Drawing.Size(13, 13)
        Me.Ls5.TabIndex = 32
        Me.Ls5.Text = "0"
        '
        'Ls4
        '
        Me.Ls4.AutoSize = True
        Me.Ls4.Location = New System.Drawing.Point(167, 179)
        Me.Ls4.Name = "Ls4"
        Me.Ls4.Size = New System.Drawing.Size(13, 13)
        Me.Ls4.TabIndex = 31
        Me.Ls4.Text = "0"
        '
        'Ls3
        '
        Me.Ls3.AutoSize = True
        Me.Ls3.Location = New System.Drawing.Point(167, 150)
        Me.Ls3.Name = "Ls3"
        Me.Ls3.Size = New System.Drawing.Size(13, 13)
        Me.Ls3.TabIndex = 30
        Me.Ls3.Text = "0"
        '
        'Ls2
        '
        Me.Ls2.AutoSize = True
        Me.Ls2.Location = New System.Drawing.Point(167, 121)
        Me.Ls2.Name = "Ls2"
        Me.Ls2.Size = New System.Drawing.Size(13, 13)
        Me.Ls2.TabIndex = 29
        Me.Ls2.Text = "0"
        '
        'Ls1
        '
        Me.Ls1.AutoSize = True
        Me.Ls1.Location = New System.Drawing.Point(167, 88)
        Me.Ls1.Name = "Ls1"
        Me.Ls1.Size = New System.Drawing.Size(13, 13)
        Me.Ls1.TabIndex = 28
        Me.Ls1.Text = "0"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefresh.Location = New System.Drawing.Point(93, 19)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(188, 22)
        Me.BtnRefresh.TabIndex = 27
        Me.BtnRefresh.Text = "REFRESH  STATS"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Last File Processed:"
        '
        'LbLastFileProcessed
        '
        Me.LbLastFileProcessed.AutoSize = True
        Me.LbLastFileProcessed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLastFileProcessed.Location = New System.Drawing.Point(114, 268)
        Me.LbLastFileProcessed.Name = "LbLastFileProcessed"
        Me.LbLastFileProcessed.Size = New System.Drawing.Size(11, 13)
        Me.LbLastFileProcessed.TabIndex = 24
        Me.LbLastFileProcessed.Text = "."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(12, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(301, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "_________________________________________________"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(90, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Count"
        '
        'DtDeals
        '
        Me.DtDeals.AutoSize = True
        Me.DtDeals.Location = New System.Drawing.Point(237, 208)
        Me.DtDeals.Name = "DtDeals"
        Me.DtDeals.Size = New System.Drawing.Size(16, 13)
        Me.DtDeals.TabIndex = 19
        Me.DtDeals.Text = "---"
        '
        'DtSpecials
        '
        Me.DtSpecials.AutoSize = True
        Me.DtSpecials.Location = New System.Drawing.Point(237, 179)
        Me.DtSpecials.Name = "DtSpecials"
        Me.DtSpecials.Size = New System.Drawing.Size(16, 13)
        Me.DtSpecials.TabIndex = 18
        Me.DtSpecials.Text = "---"
        '
        'DtPromotions
        '
        Me.DtPromotions.AutoSize = True
        Me.DtPromotions.Location = New System.Drawing.Point(237, 150)
        Me.DtPromotions.Name = "DtPromotions"
        Me.DtPromotions.Size = New System.Drawing.Size(16, 13)
        Me.DtPromotions.TabIndex = 17
        Me.DtPromotions.Text = "---"
        '
        'DtPriceChanges
        '
        Me.DtPriceChanges.AutoSize = True
        Me.DtPriceChanges.Location = New System.Drawing.Point(237, 121)
        Me.DtPriceChanges.Name = "DtPriceChanges"
        Me.DtPriceChanges.Size = New System.Drawing.Size(16, 13)
        Me.DtPriceChanges.TabIndex = 16
        Me.DtPriceChanges.Text = "---"
        '
        'DtObnevel
        '
        Me.DtObnevel.AutoSize = True
        Me.DtObnevel.Location = New System.Drawing.Point(114, 291)
        Me.DtObnevel.Name = "DtObnevel"
        Me.DtObnevel.Size = New System.Drawing.Size(57, 13)
        Me.DtObnevel.TabIndex = 15
        Me.DtObnevel.Text = "Not Found"
        '
        'dDeals
        '
        Me.dDeals.AutoSize = True
        Me.dDeals.Location = New System.Drawing.Point(93, 208)
        Me.dDeals.Name = "dDeals"
        Me.dDeals.Size = New System.Drawing.Size(13, 13)
        Me.dDeals.TabIndex = 13
        Me.dDeals.Text = "0"
        '
        'dSpecials
        '
        Me.dSpecials.AutoSize = True
        Me.dSpecials.Location = New System.Drawing.Point(93, 179)
        Me.dSpecials.Name = "dSpecials"
        Me.dSpecials.Size = New System.Drawing.Size(13, 13)
        Me.dSpecials.TabIndex = 12
        Me.dSpecials.Text = "0"
        '
        'dPromotions
        '
        Me.dPromotions.AutoSize = True
        Me.dPromotions.Location = New System.Drawing.Point(93, 150)
        Me.dPromotions.Name = "dPromotions"
        Me.dPromotions.Size = New System.Drawing.Size(13, 13)
        Me.dPromotions.TabIndex = 11
        Me.dPromotions.Text = "0"
        '
        'dPriceChanges
        '
        Me.dPriceChanges.AutoSize = True
        Me.dPriceChanges.Location = New System.Drawing.Point(93, 121)
        Me.dPriceChanges.Name = "dPriceChanges"
        Me.dPriceChanges.Size = New System.Drawing.Size(13, 13)
        Me.dPriceChanges.TabIndex = 10
        Me.dPriceChanges.Text = "0"
        '
        'dStockItems
        '
        Me.dStockItems.AutoSize = True
        Me.dStockItems.Location = New System.Drawing.Point(93, 88)
        Me.dStockItems.Name = "dStockItems"
        Me.dStockItems.Size = New System.Drawing.Size(13, 13)
        Me.dStockItems.TabIndex = 9
        Me.dStockItems.Text = "0"
        '
        'DtLastImport
        '
        Me.DtLastImport.AutoSize = True
        Me.DtLastImport.Location = New System.Drawing.Point(237, 88)
        Me.DtLastImport.Name = "DtLastImport"
        Me.DtLastImport.Size = New System.Drawing.Size(10, 13)
        Me.DtLastImport.TabIndex = 8
        Me.DtLastImport.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Deals:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Price Changes:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Specials:"
        '
        'lPromotions
        '
        Me.lPromotions.AutoSize = True
        Me.lPromotions.Location = New System.Drawing.Point(6, 150)
        Me.lPromotions.Name = "lPromotions"
        Me.lPromotions.Size = New System.Drawing.Size(62, 13)
        Me.lPromotions.TabIndex = 3
        Me.lPromotions.Text = "Promotions:"
        '
        'lLastImport
        '
        Me.lLastImport.AutoSize = True
        Me.lLastImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLastImport.Location = New System.Drawing.Point(232, 56)
        Me.lLastImport.Name = "lLastImport"
        Me.lLastImport.Size = New System.Drawing.Size(49, 13)
        Me.lLastImport.TabIndex = 2
        Me.lLastImport.Text = "Effective"
        '
        'lStockItems
        '
        Me.lStockItems.AutoSize = True
        Me.lStockItems.Location = New System.Drawing.Point(6, 88)
        Me.lStockItems.Name = "lStockItems"
        Me.lStockItems.Size = New System.Drawing.Size(66, 13)
        Me.lStockItems.TabIndex = 1
        Me.lStockItems.Text = "Stock Items:"
        '
        'lObneVel
        '
        Me.lObneVel.AutoSize = True
        Me.lObneVel.Location = New System.Drawing.Point(6, 291)
        Me.lObneVel.Name = "lObneVel"
        Me.lObneVel.Size = New System.Drawing.Size(53, 13)
        Me.lObneVel.TabIndex = 0
        Me.lObneVel.Text = "ObneVel:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(534, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "mStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportHostFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.LowerShelfToolStripMenuItem, Me.PrintJobsToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ImportHostFileToolStripMenuItem
        '
        Me.ImportHostFileToolStripMenuItem.Name = "ImportHostFileToolStripMenuItem"
        Me.ImportHostFileToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ImportHostFileToolStripMenuItem.Text = "Import Host File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem1.Text = "Check For Dept Errors"
        '
        'LowerShelfToolStripMenuItem
        '
        Me.LowerShelfToolStripMenuItem.Name = "LowerShelfToolStripMenuItem"
        Me.LowerShelfToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.LowerShelfToolStripMenuItem.Text = "Lower Shelf Items"
        '
        'PrintJobsToolStripMenuItem
        '
        Me.PrintJobsToolStripMenuItem.Name = "PrintJobsToolStripMenuItem"
        Me.PrintJobsToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.PrintJobsToolStripMenuItem.Text = "Print Jobs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(244, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem2.Text = "Set all 'No Specials' to ON"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem4.Text = "Set all 'No Specials' to OFF"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem5.Text = "Set all 'No Price Decrease' to ON"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(247, 22)
        Me.ToolStripMenuItem3.Text = "Set all 'No Price Decrease' to OFF"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(244, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.CheckForUpdatesToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripMenuItem6.Text = "Help"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
        '
        'TimerUpdate
        '
        '
        'BtnGO
        '
        Me.BtnGO.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnGO.Enabled = False
        Me.BtnGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGO.ForeColor = System.Drawing.Color.DarkGreen
        Me.BtnGO.Location = New System.Drawing.Point(12, 65)
        Me.BtnGO.Name = "BtnGO"
        Me.BtnGO.Size = New System.Drawing.Size(168, 27)
        Me.BtnGO.TabIndex = 25
        Me.BtnGO.Text = "PROCESS UPDATE"
        Me.BtnGO.UseVisualStyleBackColor = False
        Me.BtnGO.Visible = False
        '
        'BtnDelOld
        '
        Me.BtnDelOld.Location = New System.Drawing.Point(12, 299)
        Me.BtnDelOld.Name = "BtnDelOld"
        Me.BtnDelOld.Size = New System.Drawing.Size(168, 23)
        Me.BtnDelOld.TabIndex = 26
        Me.BtnDelOld.Text = "CLEAR OLD DATA"
        Me.BtnDelOld.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(534, 373)
        Me.Controls.Add(Me.BtnDelOld)
        Me.Controls.Add(Me.BtnGO)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnPriceChange)
        Me.Controls.Add(Me.BtnSpecials)
        Me.Controls.Add(Me.BtnPromotions)
        Me.Controls.Add(Me.BtnDeals)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnKillAll)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.BtnImportfile)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "ObneVel Supplier Interface"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnImportfile As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnKillAll As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnDeals As System.Windows.Forms.Button
    Friend WithEvents BtnPromotions As System.Windows.Forms.Button
    Friend WithEvents BtnSpecials As System.Windows.Forms.Button
    Friend WithEvents TimerLoad As System.Windows.Forms.Timer
    Friend WithEvents lblwait As System.Windows.Forms.Label
    Friend WithEvents BtnPriceChange As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lPromotions As System.Windows.Forms.Label
    Friend WithEvents lLastImport As System.Windows.Forms.Label
    Friend WithEvents lStockItems As System.Windows.Forms.Label
    Friend WithEvents lObneVel As System.Windows.Forms.Label
    Friend WithEvents dPriceChanges As System.Windows.Forms.Label
    Friend WithEvents dStockItems As System.Windows.Forms.Label
    Friend WithEvents DtLastImport As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtPriceChanges As System.Windows.Forms.Label
    Friend WithEvents DtObnevel As System.Windows.Forms.Label
    Friend WithEvents dDeals As System.Windows.Forms.Label
    Friend WithEvents dSpecials As System.Windows.Forms.Label
    Friend WithEvents dPromotions As System.Windows.Forms.Label
    Friend WithEvents DtDeals As System.Windows.Forms.Label
    Friend WithEvents DtSpecials As System.Windows.Forms.Label
    Friend WithEvents DtPromotions As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportHostFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerUpdate As System.Windows.Forms.Timer
    Friend WithEvents BtnGO As System.Windows.Forms.Button
    Friend WithEvents LbLastFileProcessed As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnDelOld As System.Windows.Forms.Button
    Friend WithEvents BtnRefresh As System.Windows.Forms.Button
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Ls5 As System.Windows.Forms.Label
    Friend WithEvents Ls4 As System.Windows.Forms.Label
    Friend WithEvents Ls3 As System.Windows.Forms.Label
    Friend WithEvents Ls2 As System.Windows.Forms.Label
    Friend WithEvents Ls1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LowerShelfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChkGrp As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblNoDec As System.Windows.Forms.Label
    Friend WithEvents LblNoSpec As System.Windows.Forms.Label

End Class
