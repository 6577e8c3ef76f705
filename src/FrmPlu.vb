''' <summary>
''' Shows the stock record for the order code in LastOrderCode and, when a matching item exists in
''' the SAMPOSDATALOCATION database, its till details too. TimerLoad_Tick does the one-time load: it
''' fills the department list, reads the Stock row from DATABASE, then finds a PLUID in the second
''' database and fills the till tab from it. When no PLUID is found, the till tab is hidden and the
''' form shrinks instead. Once loaded, changing the department or sub-department combo writes the
''' chosen codes straight back to that Stock row, keyed on the order code shown.
''' </summary>
Public Class FrmPlu
    ''' <summary>
    ''' Lbarcode holds the Stock row's PLU as a number. PLUID is the item key in the second
    ''' database, and 0 means no item was found.
    ''' </summary>
    Dim PLUID, Lbarcode As Long

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Sub TimerLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLoad.Tick
        Dim SQL As String
        Dim PDesc As String
        Dim PUnit As String
        Dim PSupplierCode As String
        Dim LDepartment As String
        Dim LSubDepartment As String
        Dim Con1 As JetDbExt
        Dim DTable As DataTable
        Dim Row As DataRow
        Dim LGroup As String
        Dim LFamily As String
        Dim ctnCost As Double
        Dim ctnQty As Long
        Dim Cost As Double
        Dim EqDesc As String
        Dim Gst As String
        Dim LmargIN As Long
        Dim LPRICE As Double
        Dim Lcost1 As Double
        Dim LPlu As Long
        Dim Con2 As JetDbExt
        Dim ObneVelFound As Boolean
        Dim supplier As String
        Me.Cursor = Cursors.WaitCursor
        ' The timer is switched off first so the load runs once. Otherwise each tick would add the
        ' departments and list entries again.
        TimerLoad.Enabled = False
        ' With no order code there is nothing to show, so the form closes at once.
        If LastOrderCode = "" Then
            Me.Close()
            Exit Sub
        End If

        ' ObneVelFound is only ever assigned by this call. If it stays False, the till tab is
        ' hidden below.
        Con2 = New JetDbExt(SAMPOSDATALOCATION, "Admin", "PASSWORD", "Mode=Read", ObneVelFound, True)
        Con1 = New JetDbExt(DATABASE, "Admin", "", "Mode=Read", True, True)

        DTable = Con1.GetDataTable("Select DepartmentName FROM DepartmentRecord ORDER BY DepartmentName")
        For Each Row In DTable.Rows
            TlDepartment.Items.Add(Row.Item("DepartmentName").ToString)
        Next

        LPlu = 0
        PDesc = ""
        PUnit = ""
        Lcost1 = 0
        PSupplierCode = LastOrderCode
        LGroup = ""
        LFamily = ""
        Gst = ""
        EqDesc = ""
        LmargIN = 0
        LDepartment = ""
        PLUID = 0
        DTable = Nothing
        Row = Nothing
        ' If more than one Stock row has this order code, each row overwrites the controls, so the
        ' last row's values are the ones shown.
        SQL = "Select PLU, OrderCode, [Description], packSize, MinOrderQty, CartonQty AS CtnQty, CartonCost as CtnCost, RRPMultiple, RRP, Family, GstCode, FreightFeeValue, Department, [Sub-Dept] AS SubDept, supplier From Stock" _
        & " WHERE Ordercode = '" & SqlText(LastOrderCode) & "';"

        DTable = Con1.GetDataTable(SQL)
        For Each Row In DTable.Rows
            TlRRP.Text = String.Format("$#.##")
            TlFreightFee.Text = String.Format("$#.##")
            TlOrderCode.Text = Row.Item("OrderCode").ToString
            tlDesc.Text = Row.Item("Description").ToString & " " & Row.Item("packsize").ToString
            TlBarcode.Text = Nz(Row.Item("PLU").ToString)
            Lbarcode = Nz(Row.Item("PLU").ToString)
            ctnQty = Val(Row.Item("ctnqty").ToString)
            ctnCost = Val(Row.Item("ctncost").ToString)
            ' Unit cost is cut down, not rounded, to whole cents. For example, carton cost 10 over
            ' 3 units gives 3.333…, which becomes 333 and then 3.33.
            Cost = ctnCost / ctnQty
            Cost = Int(Cost * 100)
            Cost = Cost / 100


            TlCtnQty.Text = ctnQty.ToString
            TlCtnCost.Text = Format$((ctnCost), "$##0.00")
            TlCost.Text = Format$((Cost), "$##0.00")
            TlRRPMultiple.Text = Nz(Row.Item("rrpmultiple").ToString)
            TlRRP.Text = Format(Row.Item("rrp"), "$##0.00")
            TlFreightFee.Text = Format(Row.Item("FreightfeeValue"), "$##0.00")
            LDepartment = Row.Item("Department").ToString
            LSubDepartment = Row.Item("subdept").ToString
            TlGst.Text = Row.Item("Gstcode").ToString
            tlMinreOrder.Text = Row.Item("MinOrderqty").ToString
            supplier = Row.Item("Supplier").ToString
            supplier = Con1.Dlookup("SupplierName", "SupplierRecord", True, False, "SupplierCode = '" & SqlText(supplier) & "'")
            TlSupplier.Text = supplier
            TlDepartment.Text = Con1.Dlookup("DepartmentName", "Departmentrecord", True, False, "DepartmentCode = '" & SqlText(LDepartment) & "'")
            TlSubDepartment.Text = Con1.Dlookup("SubDepartmentName", "SubDepartmentrecord", True, False, "SubDepartmentCode = '" & SqlText(LSubDepartment) & "'")

        Next



        If ObneVelFound = True Then
            ' Only a PLU longer than 6 digits is tried as a barcode. A 13-digit value is looked up
            ' in Plu Barcode, while 12345 skips straight to the supplier-code match below.
            If Lbarcode.ToString.Length > 6 Then
                PLUID = Con2.Dlookup("PluId", "Plu Barcode", False, False, "Barcode = '" & Lbarcode & "'")
            End If
            If PLUID = 0 Then
                ' This is the fallback when no barcode matched: a PLU whose SupplierCode equals
                ' the order code.
                PLUID = Con2.Dlookup("PLUID", "PLU", False, False, "SupplierCode = '" & SqlText(LastOrderCode) & "'")
            End If
            If PLUID <> 0 Then
                ' Fixed height that leaves room for both tabs when the till item exists.
                Me.Height = 482
                SQL = "Select PLU, Longdescription, Unit, FamilyId, DeptID, SupplierCode From [Plu] Where [PLUID] = " & PLUID & ";"
                DTable = Nothing
                DTable = Con2.GetDataTable(SQL)
                For Each Row In DTable.Rows
                    LPlu = Row.Item("PLU").ToString
                    PDesc = Row.Item("Longdescription").ToString
                    PUnit = Row.Item("unit").ToString
                    PSupplierCode = Row.Item("supplierCode").ToString


                    ' DeptId and FamilyID are numeric keys, so they go into the lookups unquoted
                    ' and are swapped for their names.
                    LGroup = Row.Item("deptid").ToString
                    LGroup = Con2.Dlookup("Dept", "Dept", True, False, "DeptId = " & LGroup)


                    LFamily = Row.Item("FamilyID").ToString
                    LFamily = Con2.Dlookup("Family", "Family", True, False, "FamilyID = " & LFamily)
                Next
                Tplu.Text = CStr(LPlu)
                TDesc.Text = PDesc
                tunit.Text = PUnit
                TsupplierCode.Text = PSupplierCode
                Tgroup.Text = LGroup
                Tfamily.Text = LFamily

                DTable = Nothing
                Row = Nothing
                ListPrices.FormattingEnabled = True
                SQL = "SELECT [Price List Areas].AreaID, [Price List Areas].Active, [Price List Areas].Cost, "
                SQL = SQL & "[Price List Areas].Price1, Area.Area, [Price List Areas].Par "
                SQL = SQL & "FROM Area INNER JOIN [Price List Areas] ON Area.AreaID = [Price List Areas].AreaID "
                SQL = SQL & "WHERE ((([Price List Areas].PLUID)= " & PLUID & "));"
                DTable = Con2.GetDataTable(SQL)
                For Each Row In DTable.Rows
                    Lcost1 = Row.Item("cost").ToString
                    ListAreas.Items.Add(Row.Item("Area").ToString)


                    ' Inactive areas still get blank entries in ListPrices and ListMargins. This
                    ' keeps all three lists lined up by index with ListAreas.
                    If Row!Active = True Then
                        LPRICE = Row!Price1
                        ListPrices.Items.Add(Format$((LPRICE), "$##0.00"))
                        ' This default of 100 stays only when the price is zero or less, which
                        ' also avoids dividing by zero.
                        LmargIN = 100

                        If LPRICE > 0 Then

                            ' Margin is a percentage of the price, stored in a Long, so it is
                            ' rounded to a whole number. For example, price 5 and cost 3.5 give
                            ' 30, and price 3 and cost 2 give 33.33, stored as 33.
                            LmargIN = (LPRICE - Lcost1) * 100 / LPRICE
                        End If

                        ListMargins.Items.Add(LmargIN.ToString)
                    Else
                        ListPrices.Items.Add("")
                        ListMargins.Items.Add("")
                    End If
                Next

                DTable = Nothing
                Row = Nothing
                SQL = "Select RegisterDesc, TaxableByTable1 From [Samsung PLU] Where Pluid = " & PLUID
                DTable = Con2.GetDataTable(SQL)
                For Each Row In DTable.Rows

                    ' If several rows come back, the GST flag and register description of the last
                    ' row win.
                    If Row("TaxableByTable1") = True Then
                        Gst = "Yes"
                    Else
                        Gst = "No"
                    End If

                    EqDesc = Row.Item("Registerdesc").ToString

                Next
                tEcrDesc.Text = EqDesc
                tGst.Text = Gst
                Tcost.Text = Format$((Lcost1), "$##0.00")

                DTable = Nothing
                Row = Nothing
                SQL = "Select Barcode From [Plu barcode] where PLUId = " & PLUID
                DTable = Con2.GetDataTable(SQL)
                ' When the item has no barcodes, the list is hidden instead of shown empty.
                If DTable.Rows.Count > 0 Then


                    For Each Row In DTable.Rows
                        ListBarcode.Items.Add(Row.Item("Barcode"))

                    Next
                Else
                    ListBarcode.Visible = False

                End If
            Else
                ' No till item was found, so the till tab is hidden, the local tab moves into its
                ' place, and the form is sized to end 50 pixels below it.
                TabObneVel.Visible = False
                TabLocal.Top = TabObneVel.Top
                Me.Height = TabLocal.Top + TabLocal.Height + 50
            End If
        Else
            ' Same layout as above, used when ObneVelFound came back False from opening the second
            ' database.
            TabObneVel.Visible = False
            TabLocal.Top = TabObneVel.Top
            Me.Height = TabLocal.Top + TabLocal.Height + 50
        End If

        Con2 = Nothing
        Con1 = Nothing
        DTable = Nothing
        Row = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FrmPlu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TlDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlDepartment.SelectedIndexChanged
        Dim LgroupCode As String
        Dim DTable As DataTable
        ' This connection is opened in a sharing mode, not read mode, because the handler runs an
        ' update.
        Dim CONN As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
        Dim Row As DataRow
        Dim ItemCount As Long
        Dim SubGroupCode As String = ""
        Dim SubLoaded As Boolean
        'Load Sub Groups that Match Group
        LgroupCode = CONN.Dlookup("DepartmentCode", "Departmentrecord", True, False, "Departmentname = '" & SqlText(TlDepartment.Text) & "'")
        SubLoaded = False

        DTable = CONN.GetDataTable("Select SubDepartmentCode, SubDepartmentName FROM SubDepartmentRecord WHERE DepartmentCode = '" & SqlText(LgroupCode) & "' ORDER BY SubDepartmentName")
        ItemCount = DTable.Rows.Count
        TlSubDepartment.Items.Clear()
        ' The first sub-department in name order becomes the selection and supplies SubGroupCode.
        ' If the department has none, SubGroupCode stays "" and Stock gets an empty Sub-Dept.
        If ItemCount > 0 Then

            For Each Row In DTable.Rows
                TlSubDepartment.Items.Add(Row.Item("SubDepartmentName").ToString)
                If SubLoaded = False Then
                    SubLoaded = True

                    SubGroupCode = Row.Item("SubDepartmentcode").ToString
                    ' Setting Text can also raise TlSubDepartment_SelectedIndexChanged, which
                    ' writes the same sub-department code on its own connection.
                    TlSubDepartment.Text = Row.Item("SubDepartmentName").ToString


                End If
            Next
        End If
        ' Department and sub-department are written together, so the Stock row never keeps a
        ' sub-department from the old department.
        CONN.RunSql("Update Stock Set Department = '" & SqlText(LgroupCode) & "',[Sub-Dept] = '" & SqlText(SubGroupCode) & "'  Where OrderCode = '" & SqlText(TlOrderCode.Text) & "'")
        CONN = Nothing
        DTable = Nothing
        Row = Nothing
    End Sub

    Private Sub TlSubDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlSubDepartment.SelectedIndexChanged
        Dim CONN As New JetDbExt(DATABASE, "Admin", "", "Mode=Share Deny None", True, False)
        Dim SubDeptCode As String

        ' The code is found by name, so the match depends on SubDepartmentName as shown in the
        ' combo.
        SubDeptCode = CONN.Dlookup("SubDepartmentCode", "subDepartmentrecord", True, False, "SubDepartmentname = '" & SqlText(TlSubDepartment.Text) & "'")


        ' Only Sub-Dept changes here; the Department column keeps whatever the department handler
        ' last wrote.
        CONN.RunSql("Update Stock Set [Sub-Dept] = '" & SqlText(SubDeptCode) & "'  Where OrderCode = '" & SqlText(TlOrderCode.Text) & "'")

        CONN = Nothing
    End Sub
End Class
