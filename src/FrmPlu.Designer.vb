<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlu))
        Me.TabObneVel = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tEcrDesc = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.tGst = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Tfamily = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Tgroup = New System.Windows.Forms.TextBox
        Me.ListBarcode = New System.Windows.Forms.ListBox
        Me.ListMargins = New System.Windows.Forms.ListBox
        Me.ListPrices = New System.Windows.Forms.ListBox
        Me.ListAreas = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TsupplierCode = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Tcost = New System.Windows.Forms.TextBox
        Me.tunit = New System.Windows.Forms.TextBox
        Me.TDesc = New System.Windows.Forms.TextBox
        Me.Tplu = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabLocal = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.TlFreightFee = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TlRRPMultiple = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TlGst = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.tlMinreOrder = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TlRRP = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TlCtnCost = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TlCtnQty = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TlSupplier = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TlBarcode = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TlCost = New System.Windows.Forms.TextBox
        Me.tlDesc = New System.Windows.Forms.TextBox
        Me.TlOrderCode = New System.Windows.Forms.TextBox
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.TlSubDepartment = New System.Windows.Forms.ComboBox
        Me.TlDepartment = New System.Windows.Forms.ComboBox
        Me.TabObneVel.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabLocal.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabObneVel
        '
        Me.TabObneVel.Controls.Add(Me.TabPage1)
        Me.TabObneVel.Location = New System.Drawing.Point(16, 12)
        Me.TabObneVel.Name = "TabObneVel"
        Me.TabObneVel.SelectedIndex = 0
        Me.TabObneVel.Size = New System.Drawing.Size(490, 238)
        Me.TabObneVel.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.tEcrDesc)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.tGst)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Tfamily)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Tgroup)
        Me.TabPage1.Controls.Add(Me.ListBarcode)
        Me.TabPage1.Controls.Add(Me.ListMargins)
        Me.TabPage1.Controls.Add(Me.ListPrices)
        Me.TabPage1.Controls.Add(Me.ListAreas)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TsupplierCode)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Tcost)
        Me.TabPage1.Controls.Add(Me.tunit)
        Me.TabPage1.Controls.Add(Me.TDesc)
        Me.TabPage1.Controls.Add(Me.Tplu)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(482, 212)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ObneVel"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(376, 107)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 13)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = "Barcodes"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(196, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 13)
        Me.Label27.TabIndex = 71
        Me.Label27.Text = "Margin %"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(137, 107)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 70
        Me.Label26.Text = "Price"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 107)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 13)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "Sales Area"
        '
        'tEcrDesc
        '
        Me.tEcrDesc.BackColor = System.Drawing.Color.White
        Me.tEcrDesc.Location = New System.Drawing.Point(6, 72)
        Me.tEcrDesc.MaxLength = 18
        Me.tEcrDesc.Name = "tEcrDesc"
        Me.tEcrDesc.ReadOnly = True
        Me.tEcrDesc.Size = New System.Drawing.Size(113, 20)
        Me.tEcrDesc.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 13)
        Me.Label24.TabIndex = 68
        Me.Label24.Text = "ECR Desc"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(420, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 66
        Me.Label23.Text = "Gst"
        '
        'tGst
        '
        Me.tGst.BackColor = System.Drawing.Color.White
        Me.tGst.Location = New System.Drawing.Point(423, 72)
        Me.tGst.Name = "tGst"
        Me.tGst.ReadOnly = True
        Me.tGst.Size = New System.Drawing.Size(37, 20)
        Me.tGst.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(281, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Family"
        '
        'Tfamily
        '
        Me.Tfamily.BackColor = System.Drawing.Color.White
        Me.Tfamily.Location = New System.Drawing.Point(284, 72)
        Me.Tfamily.Name = "Tfamily"
        Me.Tfamily.ReadOnly = True
        Me.Tfamily.Size = New System.Drawing.Size(130, 20)
        Me.Tfamily.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(131, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Group"
        '
        'Tgroup
        '
        Me.Tgroup.BackColor = System.Drawing.Color.White
        Me.Tgroup.Location = New System.Drawing.Point(134, 72)
        Me.Tgroup.Name = "Tgroup"
        Me.Tgroup.ReadOnly = True
        Me.Tgroup.Size = New System.Drawing.Size(130, 20)
        Me.Tgroup.TabIndex = 6
        '
        'ListBarcode
        '
        Me.ListBarcode.FormattingEnabled = True
        Me.ListBarcode.Location = New System.Drawing.Point(376, 123)
        Me.ListBarcode.Name = "ListBarcode"
        Me.ListBarcode.Size = New System.Drawing.Size(84, 82)
        Me.ListBarcode.TabIndex = 12
        '
        'ListMargins
        '
        Me.ListMargins.FormatString = "N0"
        Me.ListMargins.FormattingEnabled = True
        Me.ListMargins.Location = New System.Drawing.Point(199, 123)
        Me.ListMargins.Name = "ListMargins"
        Me.ListMargins.Size = New System.Drawing.Size(37, 82)
        Me.ListMargins.TabIndex = 11
        '
        'ListPrices
        '
        Me.ListPrices.FormatString = "C2"
        Me.ListPrices.FormattingEnabled = True
        Me.ListPrices.Location = New System.Drawing.Point(137, 123)
        Me.ListPrices.Name = "ListPrices"
        Me.ListPrices.Size = New System.Drawing.Size(56, 82)
        Me.ListPrices.TabIndex = 10
        '
        'ListAreas
        '
        Me.ListAreas.FormattingEnabled = True
        Me.ListAreas.Location = New System.Drawing.Point(6, 123)
        Me.ListAreas.Name = "ListAreas"
        Me.ListAreas.Size = New System.Drawing.Size(130, 82)
        Me.ListAreas.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(404, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Supplier Code"
        '
        'TsupplierCode
        '
        Me.TsupplierCode.BackColor = System.Drawing.Color.White
        Me.TsupplierCode.Location = New System.Drawing.Point(404, 33)
        Me.TsupplierCode.Name = "TsupplierCode"
        Me.TsupplierCode.ReadOnly = True
        Me.TsupplierCode.Size = New System.Drawing.Size(65, 20)
        Me.TsupplierCode.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(345, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Cost"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(289, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Unit"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Description"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "PLU"
        '
        'Tcost
        '
        Me.Tcost.BackColor = System.Drawing.Color.White
        Me.Tcost.Location = New System.Drawing.Point(348, 33)
        Me.Tcost.MaxLength = 10
        Me.Tcost.Name = "Tcost"
        Me.Tcost.ReadOnly = True
        Me.Tcost.Size = New System.Drawing.Size(50, 20)
        Me.Tcost.TabIndex = 3
        Me.Tcost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tunit
        '
        Me.tunit.BackColor = System.Drawing.Color.White
        Me.tunit.Location = New System.Drawing.Point(292, 33)
        Me.tunit.Name = "tunit"
        Me.tunit.ReadOnly = True
        Me.tunit.Size = New System.Drawing.Size(50, 20)
        Me.tunit.TabIndex = 2
        '
        'TDesc
        '
        Me.TDesc.BackColor = System.Drawing.Color.White
        Me.TDesc.Location = New System.Drawing.Point(76, 33)
        Me.TDesc.Name = "TDesc"
        Me.TDesc.ReadOnly = True
        Me.TDesc.Size = New System.Drawing.Size(210, 20)
        Me.TDesc.TabIndex = 1
        '
        'Tplu
        '
        Me.Tplu.BackColor = System.Drawing.Color.White
        Me.Tplu.Location = New System.Drawing.Point(5, 33)
        Me.Tplu.Name = "Tplu"
        Me.Tplu.ReadOnly = True
        Me.Tplu.Size = New System.Drawing.Size(65, 20)
        Me.Tplu.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "SUPPLIER FILE"
        '
        'TabLocal
        '
        Me.TabLocal.Controls.Add(Me.TabPage2)
        Me.TabLocal.Location = New System.Drawing.Point(16, 256)
        Me.TabLocal.Name = "TabLocal"
        Me.TabLocal.SelectedIndex = 0
        Me.TabLocal.Size = New System.Drawing.Size(490, 187)
        Me.TabLocal.TabIndex = 42
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TlDepartment)
        Me.TabPage2.Controls.Add(Me.TlSubDepartment)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.TlFreightFee)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TlRRPMultiple)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TlGst)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.tlMinreOrder)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.TlRRP)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TlCtnCost)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.TlCtnQty)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.TlSupplier)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TlBarcode)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TlCost)
        Me.TabPage2.Controls.Add(Me.tlDesc)
        Me.TabPage2.Controls.Add(Me.TlOrderCode)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(482, 161)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Supplier File"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(144, 123)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 68
        Me.Label22.Text = "Freight Fee"
        '
        'TlFreightFee
        '
        Me.TlFreightFee.BackColor = System.Drawing.Color.White
        Me.TlFreightFee.Location = New System.Drawing.Point(145, 138)
        Me.TlFreightFee.MaxLength = 10
        Me.TlFreightFee.Name = "TlFreightFee"
        Me.TlFreightFee.ReadOnly = True
        Me.TlFreightFee.Size = New System.Drawing.Size(50, 20)
        Me.TlFreightFee.TabIndex = 67
        Me.TlFreightFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(307, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "RRP Muliple"
        '
        'TlRRPMultiple
        '
        Me.TlRRPMultiple.BackColor = System.Drawing.Color.White
        Me.TlRRPMultiple.Location = New System.Drawing.Point(306, 137)
        Me.TlRRPMultiple.Name = "TlRRPMultiple"
        Me.TlRRPMultiple.ReadOnly = True
        Me.TlRRPMultiple.Size = New System.Drawing.Size(50, 20)
        Me.TlRRPMultiple.TabIndex = 65
        Me.TlRRPMultiple.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(78, 122)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "Gst Code"
        '
        'TlGst
        '
        Me.TlGst.BackColor = System.Drawing.Color.White
        Me.TlGst.Location = New System.Drawing.Point(79, 137)
        Me.TlGst.Name = "TlGst"
        Me.TlGst.ReadOnly = True
        Me.TlGst.Size = New System.Drawing.Size(50, 20)
        Me.TlGst.TabIndex = 63
        Me.TlGst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 122)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Min Reorder"
        '
        'tlMinreOrder
        '
        Me.tlMinreOrder.BackColor = System.Drawing.Color.White
        Me.tlMinreOrder.Location = New System.Drawing.Point(9, 137)
        Me.tlMinreOrder.Name = "tlMinreOrder"
        Me.tlMinreOrder.ReadOnly = True
        Me.tlMinreOrder.Size = New System.Drawing.Size(50, 20)
        Me.tlMinreOrder.TabIndex = 61
        Me.tlMinreOrder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(373, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "RRP"
        '
        'TlRRP
        '
        Me.TlRRP.BackColor = System.Drawing.Color.White
        Me.TlRRP.Location = New System.Drawing.Point(376, 137)
        Me.TlRRP.MaxLength = 10
        Me.TlRRP.Name = "TlRRP"
        Me.TlRRP.ReadOnly = True
        Me.TlRRP.Size = New System.Drawing.Size(50, 20)
        Me.TlRRP.TabIndex = 59
        Me.TlRRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(303, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Ctn Cost"
        '
        'TlCtnCost
        '
        Me.TlCtnCost.BackColor = System.Drawing.Color.White
        Me.TlCtnCost.Location = New System.Drawing.Point(306, 99)
        Me.TlCtnCost.MaxLength = 10
        Me.TlCtnCost.Name = "TlCtnCost"
        Me.TlCtnCost.ReadOnly = True
        Me.TlCtnCost.Size = New System.Drawing.Size(50, 20)
        Me.TlCtnCost.TabIndex = 57
        Me.TlCtnCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(244, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Ctn Qty"
        '
        'TlCtnQty
        '
        Me.TlCtnQty.BackColor = System.Drawing.Color.White
        Me.TlCtnQty.Location = New System.Drawing.Point(246, 99)
        Me.TlCtnQty.Name = "TlCtnQty"
        Me.TlCtnQty.ReadOnly = True
        Me.TlCtnQty.Size = New System.Drawing.Size(50, 20)
        Me.TlCtnQty.TabIndex = 55
        Me.TlCtnQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Supplier"
        '
        'TlSupplier
        '
        Me.TlSupplier.BackColor = System.Drawing.Color.White
        Me.TlSupplier.Location = New System.Drawing.Point(9, 99)
        Me.TlSupplier.Name = "TlSupplier"
        Me.TlSupplier.ReadOnly = True
        Me.TlSupplier.Size = New System.Drawing.Size(217, 20)
        Me.TlSupplier.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(201, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Sub-Department"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Department"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(373, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Barcode"
        '
        'TlBarcode
        '
        Me.TlBarcode.BackColor = System.Drawing.Color.White
        Me.TlBarcode.Location = New System.Drawing.Point(376, 21)
        Me.TlBarcode.Name = "TlBarcode"
        Me.TlBarcode.ReadOnly = True
        Me.TlBarcode.Size = New System.Drawing.Size(84, 20)
        Me.TlBarcode.TabIndex = 47
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(373, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Cost"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(76, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Description"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Order Code"
        '
        'TlCost
        '
        Me.TlCost.BackColor = System.Drawing.Color.White
        Me.TlCost.Location = New System.Drawing.Point(376, 99)
        Me.TlCost.MaxLength = 10
        Me.TlCost.Name = "TlCost"
        Me.TlCost.ReadOnly = True
        Me.TlCost.Size = New System.Drawing.Size(50, 20)
        Me.TlCost.TabIndex = 43
        Me.TlCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tlDesc
        '
        Me.tlDesc.BackColor = System.Drawing.Color.White
        Me.tlDesc.Location = New System.Drawing.Point(79, 21)
        Me.tlDesc.Name = "tlDesc"
        Me.tlDesc.ReadOnly = True
        Me.tlDesc.Size = New System.Drawing.Size(266, 20)
        Me.tlDesc.TabIndex = 42
        '
        'TlOrderCode
        '
        Me.TlOrderCode.BackColor = System.Drawing.Color.White
        Me.TlOrderCode.Location = New System.Drawing.Point(8, 21)
        Me.TlOrderCode.Name = "TlOrderCode"
        Me.TlOrderCode.ReadOnly = True
        Me.TlOrderCode.Size = New System.Drawing.Size(65, 20)
        Me.TlOrderCode.TabIndex = 41
        '
        'TimerLoad
        '
        Me.TimerLoad.Enabled = True
        Me.TimerLoad.Interval = 20
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(405, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 21)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'TlSubDepartment
        '
        Me.TlSubDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TlSubDepartment.FormattingEnabled = True
        Me.TlSubDepartment.Location = New System.Drawing.Point(204, 60)
        Me.TlSubDepartment.Name = "TlSubDepartment"
        Me.TlSubDepartment.Size = New System.Drawing.Size(222, 21)
        Me.TlSubDepartment.TabIndex = 69
        '
        'TlDepartment
        '
        Me.TlDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TlDepartment.FormattingEnabled = True
        Me.TlDepartment.Location = New System.Drawing.Point(8, 59)
        Me.TlDepartment.Name = "TlDepartment"
        Me.TlDepartment.Size = New System.Drawing.Size(185, 21)
        Me.TlDepartment.TabIndex = 70
        '
        'FrmPlu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 455)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabLocal)
        Me.Controls.Add(Me.TabObneVel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPlu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TabObneVel.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabLocal.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabObneVel As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ListBarcode As System.Windows.Forms.ListBox
    Friend WithEvents ListMargins As System.Windows.Forms.ListBox
    Friend WithEvents ListPrices As System.Windows.Forms.ListBox
    Friend WithEvents ListAreas As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TsupplierCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tcost As System.Windows.Forms.TextBox
    Friend WithEvents tunit As System.Windows.Forms.TextBox
    Friend WithEvents TDesc As System.Windows.Forms.TextBox
    Friend WithEvents Tplu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabLocal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TlBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TlCost As System.Windows.Forms.TextBox
    Friend WithEvents tlDesc As System.Windows.Forms.TextBox
    Friend WithEvents TlOrderCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Tfamily As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tgroup As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TlCtnQty As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TlSupplier As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tGst As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TlFreightFee As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TlRRPMultiple As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TlGst As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tlMinreOrder As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TlRRP As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TlCtnCost As System.Windows.Forms.TextBox
    Friend WithEvents TimerLoad As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tEcrDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TlSubDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents TlDepartment As System.Windows.Forms.ComboBox
End Class
