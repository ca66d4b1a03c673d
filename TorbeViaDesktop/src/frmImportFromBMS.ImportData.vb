' Copies master data and opening balances from the DataSet ds into the application's own tables
' through the business-layer classes, one source table after another. Each section builds a model
' object from a source row, saves it with UPDATEDB and writes the resulting key back into that
' row's s_IDKey column. Later sections find earlier keys by selecting on the original source ID in
' the same DataSet. The section order is therefore a dependency order: groups before products,
' nations before provinces before districts, then object groups, districts and employees before
' customers, customers before opening debts, and products and stores before opening stock. Per-row
' failures are gathered into one message shown at the end, while a single progress counter runs
' across all sections.
#Region "Imports"

Imports TorbeVia.BLL
Imports TorbeVia.Model
#End Region

Partial Public Class frmImportFromBMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import on the calling thread. An exception at any row stops all remaining
    ''' sections, and this method undoes nothing that was already saved.
    ''' </summary>
    Private Sub ImportData()
        Try
            ' With no DataSet the method warns and returns before the buttons are disabled, so
            ' this path needs no re-enable.
            If ds Is Nothing Then
                MessageBox.Show("Không có số liệu !", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' Turns off the Windows Forms check for control access from a non-UI thread for the
            ' whole process. PB and the buttons can then be updated from whichever thread runs
            ' this method.
            Control.CheckForIllegalCrossThreadCalls = False
            ' The buttons are disabled here and re-enabled both at the normal end and in the Catch
            ' block.
            EnableButton(False)

            PB.Value = 0
            PB.Step = 10

            Dim n As Integer = 0

            ' The total row count sets the progress scale. It includes rows marked Deleted and the
            ' rows of every table in ds, not only the tables imported below, so the bar can finish
            ' below 100.
            For Each tb As DataTable In ds.Tables
                If Not tb Is Nothing Then n += tb.Rows.Count
            Next

            ' nn is the number of rows per progress step, about one hundredth of the total. The
            ' division is floating point, and the assignment to Integer rounds half to even: 1000
            ' rows give 10, 250 give 2 and 350 give 4. Fifty rows or fewer give 0, which the next
            ' line raises to 1.
            Dim nn As Integer = n / 100
            If nn = 0 Then nn = 1

            ' iii counts rows since the last progress step and is shared by every section, so
            ' steps carry across table boundaries. N_i supplies running ordinals to some sections.
            Dim iii As Integer = 1
            Dim N_i As Integer = 1
            ' Each failed row appends one line ending in vbCr. Whether this text is empty decides
            ' at the end between the error list and the success message.
            Dim s_Msg As String = ""

            '---------------------------------------------------------------- Nhóm hàng

            Dim _BGroupProducts As New BProductGroup
            For Each rdr As DataRow In ds.Tables("Ls_GroupProduct").Rows
                ' Reading fields of a row in Deleted state throws an exception, so such rows are
                ' skipped before any access. The skip also bypasses the progress counter, so
                ' deleted rows never advance the bar.
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mGroup As New MLS_ProductGroups
                ' The key comes from getCode on the source Group_ID, while the source ID itself is
                ' kept in s_ProductGroup_ID.
                mGroup.s_ID = _BGroupProducts.getCode(rdr("Group_ID"))
                mGroup.s_Name = rdr("Group_Name")
                mGroup.s_Note = rdr("Description")
                mGroup.s_ProductGroup_ID = rdr("Group_ID")

                If Not _BGroupProducts.UPDATEDB(mGroup, False) Then
                    s_Msg += ("Không cập nhật được nhóm hàng :" & mGroup.s_Name) & vbCr
                Else
                    ' Only a successful save records the key. Products read this column by
                    ' Group_ID, so a group that failed to save leaves its products with whatever
                    ' s_IDKey that row already held.
                    rdr("s_IDKey") = mGroup.s_ID
                End If
                ' Every nn rows the bar moves by one point after a 200 ms pause, and it stops
                ' moving at 100. With 1000 rows, nn is 10: iii climbs from 1 on the first row, so
                ' the tenth row triggers the first step. At most 100 steps means at most about 20
                ' seconds of pauses across the whole import. The same block closes every section
                ' below.
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '---------------------------------------------------------------- Mặt hàng

            Dim _BProducts As New BProduct
            For Each rdr As DataRow In ds.Tables("Ls_Products").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim s_IDKey As String = ""
                ' A non-empty key from getCode is treated as an existing product. No model is
                ' built or saved; the Else branch only copies the key into s_IDKey, so
                ' opening-stock rows can still find the product.
                s_IDKey = _BProducts.getCode(rdr("Product_ID"), "")
                If s_IDKey = String.Empty Then
                    Dim mProduct As New MProduct
                    mProduct.s_ID = _BProducts.getCode(rdr("Product_ID"), "")
                    mProduct.s_Name = rdr("Product_Name")
                    mProduct.s_Note = rdr("Note")
                    mProduct.s_Product_ID = rdr("Product_ID")
                    ' Single quotes in the source ID are doubled for the DataTable.Select
                    ' expression, so a Group_ID of A'B filters on 'A''B'. Only the first matching
                    ' group row is used. With no match, s_ProductGroupID stays unset.
                    Dim rdrP() As DataRow = ds.Tables("Ls_GroupProduct").Select("Group_ID='" & rdr("Group_ID").ToString.Replace("'", "''") & "'")
                    If rdrP.Length > 0 Then mProduct.s_ProductGroupID = rdrP(0)("s_IDKey")
                    mProduct.s_Unit = rdr("Unit")
                    mProduct.m_UnitPrice = IsNull(rdr("UnitPrice"), 0)
                    mProduct.m_UnitPurchase = IsNull(rdr("giamua"), 0)
                    mProduct.f_MinInstock = IsNull(rdr("HangTonMin"), 0)
                    mProduct.f_MaxInstock = IsNull(rdr("HangTonMax"), 0)
                    ' Every product created by this import is flagged as material, and as neither
                    ' an end product nor a service.
                    mProduct.b_IsEndProduct = False
                    mProduct.b_IsMaterial = True
                    mProduct.b_IsService = False
                    mProduct.s_UserCreate = m_UIDLogin
                    ' A second unit is attached only when Ofunit holds text. That unit belongs to
                    ' the new product's key and uses QuantityPerUnit as its conversion quantity.
                    If IsNull(rdr("Ofunit"), "") <> "" Then
                        Dim l As New List(Of MPR_Product_Units)
                        Dim mUnit As New MPR_Product_Units
                        mUnit.s_Product_ID = mProduct.s_ID
                        mUnit.s_Unit = IsNull(rdr("Ofunit"), "")
                        mUnit.f_ConvertedQuantity = IsNull(rdr("QuantityPerUnit"), 0)
                        l.Add(mUnit)
                        mProduct.ArrUnit = l
                    End If
                    If Not _BProducts.UPDATEDB(mProduct, False) Then
                        s_Msg += ("Không cập nhật được mặt hàng :" & mProduct.s_Name) & vbCr
                    Else
                        rdr("s_IDKey") = mProduct.s_ID
                    End If
                Else
                    rdr("s_IDKey") = s_IDKey
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '---------------------------------------------------------------- Quoc gia

            Dim _BNationalities As New BNationalities
            ' DeleteAllNation runs once, before any nationality from the source is saved.
            _BNationalities.DeleteAllNation()
            For Each rdr As DataRow In ds.Tables("LS_Nationality").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mNation As New TorbeVia.Model.MLS_Nationalities
                mNation.s_ID = _BNationalities.getCode(rdr("Nationality_ID").ToString)
                ' ToString turns DBNull cells into empty strings. From this section on, missing
                ' text columns do not raise cast errors the way the direct assignments in the
                ' product sections can.
                mNation.s_Name = rdr("Nationality_Name").ToString
                mNation.s_Note = rdr("Note").ToString
                mNation.s_Nation_ID = rdr("Nationality_ID").ToString
                mNation.s_SName = rdr("Nation_Name").ToString
                mNation.i_Ordinal = IsNull(rdr("Ordinal"), 0)
                If Not _BNationalities.UPDATEDB(mNation) Then
                    s_Msg &= ("Không cập nhật được Quốc gia :" & mNation.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mNation.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '----------------------------------------------------------------- Tinh thanh

            Dim _BProvinces As New BProvinces
            For Each rdr As DataRow In ds.Tables("LS_Province").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mProvinces As New TorbeVia.Model.MLS_Provinces
                mProvinces.s_ID = _BProvinces.getCode(rdr("Province_ID").ToString)
                mProvinces.s_Name = rdr("Province_Name").ToString
                mProvinces.s_Note = rdr("Note").ToString
                mProvinces.s_Province_ID = rdr("Province_ID").ToString
                ' Every province receives the key of the first nationality row, whatever the
                ' province row itself holds. With no nationality rows, s_Nation_ID is left unset.
                If ds.Tables("LS_Nationality").Rows.Count > 0 Then mProvinces.s_Nation_ID = ds.Tables("LS_Nationality").Rows(0)("s_IDKey")
                mProvinces.i_Ordinal = IsNull(rdr("Ordinal"), 0)
                If Not _BProvinces.UPDATEDB(mProvinces) Then
                    s_Msg &= ("Không cập nhật được Tỉnh thành :" & mProvinces.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mProvinces.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '----------------------------------------------------------------- Huyen quan

            Dim _Bdistrict As New BDistrict
            For Each rdr As DataRow In ds.Tables("LS_District").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mDistrict As New TorbeVia.Model.MDistrict
                mDistrict.s_ID = _Bdistrict.getCode(rdr("District_ID").ToString)
                mDistrict.s_Name = rdr("District_Name").ToString
                mDistrict.s_Note = rdr("tNote").ToString
                mDistrict.s_District_ID = rdr("District_ID").ToString
                mDistrict.i_Ordinal = IsNull(rdr("Ordinal"), 0)
                ' Districts find their province by source Province_ID. An unmatched province
                ' leaves s_Province_ID unset. A province that failed to save passes on whatever
                ' its s_IDKey held before.
                Dim rdrP() As DataRow = ds.Tables("LS_Province").Select("Province_ID='" & rdr("Province_ID").ToString.Replace("'", "''") & "'")
                If rdrP.Length > 0 Then mDistrict.s_Province_ID = rdrP(0)("s_IDKey").ToString
                If Not _Bdistrict.UPDATEDB(mDistrict) Then
                    s_Msg &= ("Không cập nhật được Quận - Huyện :" & mDistrict.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mDistrict.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '---------------------------------------------------------------- Nhan vien

            Dim _BEmployees As New BEmployees
            For Each rdr As DataRow In ds.Tables("Ls_Employees").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim [mE] As New TorbeVia.Model.MLS_Employees
                [mE].s_ID = _BEmployees.getCode(rdr("EmployeeId").ToString)
                [mE].s_Name = rdr("FullName").ToString
                [mE].s_Note = rdr("Descr").ToString
                [mE].s_Employee_ID = rdr("EmployeeId").ToString
                ' Ordinals follow table order and count only rows that are not deleted, because
                ' Continue For skips the increment at the loop end. Rows A, deleted B and C get
                ' ordinals 1 and 2.
                [mE].i_Ordinal = N_i
                [mE].s_Phone1 = rdr("phone").ToString
                [mE].s_Phone2 = rdr("phone2").ToString
                [mE].s_UserCreate = m_UIDLogin
                [mE].b_IsActive = True
                If Not _BEmployees.UPDATEDB([mE]) Then
                    s_Msg &= ("Không cập nhật được nhân viên :" & [mE].s_Name) & vbCr
                Else
                    rdr("s_IDKey") = [mE].s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
                N_i += 1
            Next

            '---------------------------------------------------------------- Nhom khach hang

            Dim _BObjectGroup As New BObjectGroups
            For Each rdr As DataRow In ds.Tables("Ls_ObjectGroup").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mG As New TorbeVia.Model.MLS_ObjectGroups
                mG.s_ID = _BObjectGroup.getCode(rdr("ObjectGroup_ID").ToString)
                mG.s_Name = rdr("ObjectGroup_Name").ToString
                mG.s_Note = rdr("Description").ToString
                mG.s_ObjectGroup_ID = rdr("ObjectGroup_ID").ToString
                If Not _BObjectGroup.UPDATEDB(mG, False) Then
                    s_Msg &= ("Không cập nhật được nhóm khách hàng :" & mG.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mG.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '---------------------------------------------------------------- Khach hang

            Dim _BObjects As New BObject
            For Each rdr As DataRow In ds.Tables("Ls_Object").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                ' As with products, a key returned here means the customer already exists. The key
                ' is only copied to s_IDKey and nothing is saved for that row.
                Dim s_IDKey As String = _BObjects.getCode(rdr("Object_ID").ToString)
                If s_IDKey = String.Empty Then
                    Dim mObj As New TorbeVia.Model.MLS_Objects
                    mObj.s_ID = s_IDKey
                    mObj.s_Name = rdr("Object_Name").ToString
                    mObj.s_Note = rdr("Note1").ToString
                    mObj.s_Object_ID = rdr("Object_ID").ToString
                    ' Three lookups by source ID link the customer to the keys saved earlier for
                    ' its object group, district and employee. Each link stays unset when no row
                    ' matches.
                    Dim rdrC() As DataRow = ds.Tables("Ls_ObjectGroup").Select("ObjectGroup_ID='" & rdr("ObjectGroup_ID").ToString.Replace("'", "''") & "'")
                    If rdrC.Length > 0 Then mObj.s_ObjectGroup_ID = rdrC(0)("s_IDKey")
                    mObj.s_Address = rdr("Address").ToString
                    mObj.s_Phone1 = rdr("Phone1").ToString
                    mObj.s_Phone2 = rdr("Phone2").ToString
                    mObj.s_Fax = rdr("Fax").ToString
                    mObj.s_Email = rdr("E_mail").ToString
                    mObj.s_TaxNo = rdr("TaxnoID").ToString
                    ' Customer and Supplier are assigned straight to boolean flags, so both
                    ' columns must hold values convertible to Boolean or the whole import stops in
                    ' the Catch block.
                    mObj.b_Customer = rdr("Customer")
                    mObj.b_Supplier = rdr("Supplier")
                    mObj.b_valid = True
                    mObj.s_UserCreate = m_UIDLogin

                    rdrC = ds.Tables("LS_District").Select("District_ID='" & rdr("District_ID").ToString.Replace("'", "''") & "'")
                    If rdrC.Length > 0 Then mObj.s_District_ID = rdrC(0)("s_IDKey")

                    rdrC = ds.Tables("Ls_Employees").Select("EmployeeId='" & rdr("EmployeeId").ToString.Replace("'", "''") & "'")
                    If rdrC.Length > 0 Then mObj.s_Employee_ID = rdrC(0)("s_IDKey")

                    If Not _BObjects.UPDATEDB(mObj, False) Then
                        s_Msg &= ("Không cập nhật được khách hàng :" & mObj.s_Name) & vbCr
                    Else
                        rdr("s_IDKey") = mObj.s_ID
                    End If
                Else
                    rdr("s_IDKey") = s_IDKey
                End If

                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '-----------------------------------------Cong no dau ky
            For Each rdr As DataRow In ds.Tables("Congno").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                'Cập nhật công nợ đầu kỳ
                Dim rdrC() As DataRow = ds.Tables("Ls_Object").Select("Object_ID='" & rdr("Object_ID").ToString.Replace("'", "''") & "'")
                ' Opening debts reach the database only through the matching customer's s_IDKey,
                ' so this loop depends on the customer section above. A missing customer is
                ' reported by its source Object_ID instead.
                If rdrC.Length > 0 Then
                    ' The amounts come from the columns named 331 and 131, followed by a fixed 0
                    ' as the last argument.
                    If Not _BObjects.UpdateBeginDebt(rdrC(0)("s_IDKey"), IsNull(rdr("331"), 0), IsNull(rdr("131"), 0), 0) Then
                        s_Msg &= "Không cập nhật được công nợ đầu kỳ khách hàng :" & rdrC(0)("Object_Name") & vbCr
                    End If
                Else
                    s_Msg &= "Không tìm thấy thông tin công nợ đầu kỳ khách hàng :" & rdr("Object_ID") & vbCr
                End If


                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next

            '----------------------------------------------------------------- Danh muc thu khac

            N_i = 1
            ' N_i was reset to 1 just before this line, so other-income items get ordinals 1, 2, 3
            ' in table order, independent of how many employees came before.
            Dim _BOtherIncome As New BOtherIncome
            For Each rdr As DataRow In ds.Tables("Ls_ThuKhacList").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mTK As New TorbeVia.Model.MOtherItem
                mTK.s_ID = _BOtherIncome.getCode(rdr("ItemID").ToString)
                mTK.s_Name = rdr("ItemName").ToString
                mTK.OrderNo_i = N_i
                mTK.s_Note = rdr("GhiChu").ToString
                mTK.s_IDKH = rdr("ItemID").ToString
                If Not _BOtherIncome.UPDATEDB(mTK) Then
                    s_Msg &= ("Không cập nhật được danh mục thu khác :" & mTK.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mTK.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
                N_i += 1
            Next

            '-----------------------------------------------------------------DanhmucChi khac 
            N_i = 1
            ' Expense items use the same model type as other-income items and a fresh ordinal
            ' sequence starting at 1.
            Dim _BOtherOutcome As New BOtherOutcome
            For Each rdr As DataRow In ds.Tables("Ls_ChiPhiList").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mC As New TorbeVia.Model.MOtherItem
                mC.s_ID = _BOtherOutcome.getCode(rdr("ItemID"))
                mC.s_Name = rdr("ItemName").ToString
                mC.OrderNo_i = N_i
                mC.s_Note = rdr("GhiChu").ToString
                mC.s_IDKH = rdr("ItemID").ToString
                If Not _BOtherOutcome.UPDATEDB(mC) Then
                    s_Msg &= ("Không cập nhật được danh mục chi khác :" & mC.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mC.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
                N_i += 1
            Next

            '-----------------------------------------------------------------DanhmucaNh hang
            N_i = 1
            Dim _BBank As New BBank
            For Each rdr As DataRow In ds.Tables("Ls_Banks").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mC As New TorbeVia.Model.MBank
                ' Banks start with an opening balance of 0 and the currency in m_KeySysCur.
                ' Account_Name is stored as the note.
                mC.s_ID = _BBank.getCode(rdr("BankID").ToString)
                mC.s_Name = rdr("Bank_Name").ToString
                mC.i_Ordinal = N_i
                mC.s_Note = rdr("Account_Name").ToString
                mC.m_Begin = 0
                mC.s_Bank_ID = rdr("BankID").ToString
                mC.i_Currency = m_KeySysCur
                If Not _BBank.UPDATEDB(mC) Then
                    s_Msg &= ("Không cập nhật được danh mục tài khoản :" & mC.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mC.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
                N_i += 1
            Next

            '------------------------------------------------------------- Danh muc kho hang
            Dim _BStores As New BLs_Store
            For Each rdr As DataRow In ds.Tables("LS_Store").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mS As New TorbeVia.Model.MLS_Stores
                ' Stores keep the ordinal from the source instead of a running number.
                mS.s_ID = _BStores.getCode(rdr("Store_ID").ToString)
                mS.s_Name = rdr("Store_Name").ToString
                mS.s_Address = rdr("Store_Add").ToString
                mS.i_Ordinal = IsNull(rdr("ordinal"), 0)
                mS.s_Store_ID = rdr("Store_ID").ToString
                mS.s_Phone = rdr("Store_Phone").ToString
                If Not _BStores.UPDATEDB(mS) Then
                    s_Msg &= ("Không cập nhật được kho hàng :" & mS.s_Name) & vbCr
                Else
                    rdr("s_IDKey") = mS.s_ID
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
            Next


            '---------------------------------------------------------------- Hang hoa dau ky do ke toan
            Dim _BStockProduct As New BPR_Product_Store
            Dim dtStockList As DataTable
            ' The existing stock list is read once, before the loop. It lets a product-and-store
            ' pair already present in the list reuse its stored key instead of taking one from
            ' getCode.
            dtStockList = _BStockProduct.getListForImportfromBMS
            For Each rdr As DataRow In ds.Tables("Pr_Product_KHo").Rows
                If rdr.RowState = DataRowState.Deleted Then Continue For
                Dim mStockProduct As MPr_Product_Store
                Dim s_Product_ID As String = ""
                Dim s_Store_ID As String = ""
                Dim rdrP() As DataRow
                ' Both keys come from the s_IDKey values written in the product and store
                ' sections, including products that already existed and were only looked up.
                rdrP = ds.Tables("Ls_Products").Select("Product_ID='" & rdr("Product_ID").ToString.Replace("'", "''") & "'")
                If rdrP.Length > 0 Then s_Product_ID = rdrP(0)("s_IDKey")
                rdrP = ds.Tables("LS_Store").Select("Store_ID='" & rdr("Store_ID").ToString.Replace("'", "''") & "'")
                If rdrP.Length > 0 Then s_Store_ID = rdrP(0)("s_IDKey")

                ' A row is saved only when both keys were found and are not empty. Otherwise it is
                ' reported with its source product and store IDs.
                If s_Product_ID <> "" And s_Store_ID <> "" Then
                    mStockProduct = New MPr_Product_Store
                    ' If the stock list came back as Nothing, every pair takes its key from
                    ' getCode.
                    If Not dtStockList Is Nothing Then
                        ' The filter uses the product and the store. Only an existing stock record
                        ' for that product in that store supplies the key.
                        Dim rsP() As DataRow = dtStockList.Select("s_Product_ID='" & s_Product_ID.Replace("'", "''") & "' AND s_Store_ID='" & s_Store_ID.Replace("'", "''") & "'")
                        If rsP.Length > 0 Then
                            mStockProduct.s_ID = rsP(0)("s_ID").ToString
                        Else
                            mStockProduct.s_ID = _BStockProduct.getCode(s_Product_ID, s_Store_ID)
                        End If
                    Else
                        mStockProduct.s_ID = _BStockProduct.getCode(s_Product_ID, s_Store_ID)
                    End If
                    mStockProduct.s_Product_ID = s_Product_ID
                    mStockProduct.s_Store_ID = s_Store_ID
                    mStockProduct.s_Unit = rdr("Unit")
                    ' The opening quantity fills the current stock, the opening quantity and the
                    ' original-unit quantity. The opening price fills both price fields.
                    mStockProduct.f_CurInstock = rdr("UnitsBegin")
                    mStockProduct.f_QuantityBegin = rdr("UnitsBegin")
                    mStockProduct.m_PriceBegin = rdr("BeginPrice")
                    mStockProduct.QtyOriginUnit = rdr("UnitsBegin")
                    mStockProduct.PriceOriginUnit = rdr("BeginPrice")
                    If Not _BStockProduct.UPDATEDB(mStockProduct) Then
                        s_Msg &= ("Không cập nhật được hàng hóa đầu kỳ :" & rdr("Product_ID") & ";" & rdr("Store_ID")) & vbCr
                    Else
                        rdr("s_IDKey") = mStockProduct.s_ID
                    End If
                Else
                    s_Msg &= ("Không tìm thấy thông tin hàng hóa đầu kỳ :" & rdr("Product_ID") & ";" & rdr("Store_ID")) & vbCr
                End If
                If iii >= nn Then
                    iii = 1
                    If PB.Value < 100 Then
                        System.Threading.Thread.Sleep(200)
                        PB.Value += 1
                    End If
                Else : iii += 1
                End If
                N_i += 1
            Next

            ' All per-row failures are shown together in one message. Rows that saved successfully
            ' stay saved in either case.
            If s_Msg <> "" Then
                ShowMsg(s_Msg, m_MsgCaption)
            Else
                ShowMsgInfo("Dữ liệu đã được import", m_MsgCaption)
            End If
            ' The bar is cleared only on the normal path. In the Catch block it keeps the position
            ' it had reached.
            PB.Value = 0
            EnableButton(True)
        Catch ex As Exception
            ' The exception text is shown as a critical message. Sections after the failing row
            ' never run.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            EnableButton(True)
        End Try
    End Sub

End Class
