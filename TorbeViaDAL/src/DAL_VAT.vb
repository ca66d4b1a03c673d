' Reads and writes invoice records (the Ls_DanhsachHD header, its PR_ChitietHoadon lines and the
' PR_NumberVAT rows linking it to orders) through the query helpers inherited from DALSQL. getInfo
' builds an M_Hoadon from one header row, can add its lines through GetChitietHoadon, and looks up
' Mauso in ConfigTax. UPDATEDB saves an M_Hoadon inside one transaction in a fixed order: header
' insert or update, order links, order stamping, MST digit columns through UpdateMST_HDVAT, then
' lines through UpdateChitietHoadon, and commits only after every step succeeds. Order rows live
' in tables whose names getTableName reads from v_FullOrder, so every method that stamps an
' invoice number on an order resolves that name first. The remaining methods set or read single
' flags and numbers on the header.
Imports System.Data.SqlClient
Imports TorbeVia.Model
Imports TorbeVia.Ulti
Public Class DAL_VAT
	Inherits DALSQL
	Public Function PaymentTax() As DataTable
		Return getTableSQL("Select * from tbPaymentTax Order by ID")
	End Function
	''' <summary>
	''' arrNumber holds order IDs separated by semicolons. They are written straight into an IN list
	''' as N'...' literals, with each single quote doubled, so "A;B'C" becomes (N'A',N'B''C').
	''' </summary>
	Public Function getProductDetail(ByVal arrNumber As String) As DataTable
		Dim ar() As String = arrNumber.Split(";")
		Dim newList As String = ""
		For Each s As String In ar
			If newList = "" Then
				newList = "N'" & s.Replace("'", "''") & "'"
			Else
				newList &= ",N'" & s.Replace("'", "''") & "'"
			End If
		Next
		If newList = "" Then
			newList = "('-')"
		Else
			newList = "(" & newList & ")"
		End If

		Dim sql As String = ""
		sql = "Select p.s_Product_ID,p.s_Name,p.s_Unit,GroupName=gr.s_Name"
		sql &= " ,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
		' Priced rows are reduced by the per-unit discount, then by both percentage discounts and
		' by the order-level f_Per. For example, price 100, m_Discount 10, f_Discount 10,
		' f_Discount2 0, f_Per 0 and quantity 2 give 90*0.9*2 = 162.
		sql &= " ,Total=SUM((dt.m_Price-dt.m_Discount)*(1-dt.f_Discount/100)*(1-dt.f_Discount2/100)*(1-v.f_Per/100)*dt.f_Quantity)"
		sql &= " from V_FullOrderDetails dt"
		sql &= " JOIN V_FullOrder v ON dt.s_OrderID=v.s_ID"
		sql &= " JOIN LS_Products p ON dt.s_Product_ID=p.s_ID"
		sql &= " Left JOIN LS_ProductGroups gr ON p.s_ProductGroupID=gr.s_ID"
		sql &= " Where dt.m_Price<>0 "
		sql &= " AND dt.s_OrderID in " & newList
		sql &= " Group by p.s_Product_ID,p.s_Name,p.s_Unit,gr.s_Name"
		' The second branch covers rows with m_Price = 0, so its Total is always 0 while Qty is
		' still summed. A product that has both priced and free rows therefore appears twice,
		' because UNION ALL keeps both groups. The final Order by sorts the combined result.
		sql &= " UNION ALL"
		sql &= " Select p.s_Product_ID,p.s_Name,p.s_Unit,GroupName=gr.s_Name"
		sql &= " ,Qty=SUM(dt.f_Convert*dt.f_Quantity)"
		sql &= " ,Total=SUM(dt.m_Price*dt.f_Quantity)"
		sql &= " from V_FullOrderDetails dt"
		sql &= " JOIN LS_Products p ON dt.s_Product_ID=p.s_ID"
		sql &= " Left JOIN LS_ProductGroups gr ON p.s_ProductGroupID=gr.s_ID"
		sql &= " Where dt.m_Price=0 "
		sql &= " AND dt.s_OrderID in " & newList
		sql &= " Group by p.s_Product_ID,p.s_Name,p.s_Unit,gr.s_Name"
		sql &= " Order by GroupName,s_Name"
		Return getTableSQL(sql)
	End Function
	Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
		Dim sql As String = "Select *"
		sql &= " from V_DanhsachHD"
		' Rows are filtered on NgayHoadon and returned with the highest STT first.
		sql &= " where " & getQueryDate(fromDate, toDate, "NgayHoadon")
		sql &= " Order by STT Desc"
		Return getTableSQL(sql)
	End Function
	Public Function getDetail(ByVal ID As String) As DataTable
		Dim sql As String = "Select dt.*"
		sql &= " from PR_ChitietHoadon dt"
		' "", "0" and "-1" all mean there is no saved invoice. The "1=0" branch then returns an
		' empty table that still has the PR_ChitietHoadon columns.
		If ID <> "" AndAlso ID <> "0" AndAlso ID <> "-1" Then
			sql &= " where dt.MaHD=@ID"
		Else
			sql &= " where 1=0"
		End If
		sql &= " Order by dt.STT"
		Return getTableSQL(sql, New SqlParameter("ID", ID))
	End Function
	Public Function FindMCCQThue(ByVal Number_ID As String) As String
		Try
			Dim sql As String = ""
			' Finds the tax authority code of a non-deleted invoice linked to order Number_ID. Any
			' error is logged and the method falls through to return "".
			sql = "Select TOP 1 ls.MCCQThue from Ls_DanhsachHD ls JOIN PR_NumberVAT pr ON ls.s_ID=pr.MaHD where pr.Number_ID=@ID AND isnull(ls.IsDel,0)=0"
			Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@ID", Number_ID))
			If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
				Return dt.Rows(0)("MCCQThue").ToString
			End If
		Catch ex As Exception
			WriteLog(ex.Message)
		End Try
		Return ""
	End Function
	Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean) As M_Hoadon
		Dim sql As String = "Select ObjID=obj.s_Object_ID"
		sql &= ", ls.*,sHisKey=h.sKey"
		sql &= " from Ls_DanhsachHD ls"
		' A self-join reads the sKey of the invoice named by HisID into sHisKey. The second join
		' reads the object code as ObjID.
		sql &= " Left JOIN Ls_DanhsachHD h ON ls.HisID=h.s_ID"
		sql &= " Left JOIN Ls_Objects obj ON ls.Object_ID=obj.s_ID"
		sql &= " where ls.s_ID=@ID"
		Dim dt, dta As DataTable
		dt = getTableSQL(sql, New SqlParameter("ID", ID))
		Dim item As M_Hoadon = New M_Hoadon
		' When no row matches, the caller gets a fresh M_Hoadon with its s_ID unset and no lines.
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			item.transactionID = IsNull(dt.Rows(0)("transactionID"), "")
			item.kqUpload = IsNull(dt.Rows(0)("kqUpload"), "")
			item.s_ID = IsNull(dt.Rows(0)("s_ID"), "")
			item.SoHD = IsNull(dt.Rows(0)("SoHD"), "")
			item.SoHieuHD = IsNull(dt.Rows(0)("SoHieuHD"), "")
			item.PassportNumber = IsNull(dt.Rows(0)("PassportNumber"), "")
			item.RelatedUnitCode = IsNull(dt.Rows(0)("RelatedUnitCode"), "")
			item.Object_ID = IsNull(dt.Rows(0)("Object_ID"), "")
			item.CCCD = IsNull(dt.Rows(0)("CCCD"), "")
			item.ObjID = IsNull(dt.Rows(0)("ObjID"), "")
			item.PayMent = IsNull(dt.Rows(0)("PayMent"), "")
			item.Object_Name = IsNull(dt.Rows(0)("Object_Name"), "")
			item.Address = IsNull(dt.Rows(0)("Address"), "")
			item.MST = IsNull(dt.Rows(0)("MST"), "")
			item.Phone = IsNull(dt.Rows(0)("Phone"), "")
			item.Fax = IsNull(dt.Rows(0)("Fax"), "")
			item.sKey = IsNull(dt.Rows(0)("sKey"), "")
			item.sHisKey = IsNull(dt.Rows(0)("sHisKey"), "")
			item.HisID = IsNull(dt.Rows(0)("HisID"), "")
			item.IsDel = IsNull(dt.Rows(0)("IsDel"), False)
			item.IsUpload = IsNull(dt.Rows(0)("IsUpload"), False)
			item.Email = IsNull(dt.Rows(0)("Email"), "")
			item.Company = IsNull(dt.Rows(0)("Company"), "")
			' Missing dates become 1900-01-01 rather than staying empty.
			item.CreateDate = IsNull(dt.Rows(0)("CreateDate"), CDate("1900-1-1"))
			item.NgayHoadon = IsNull(dt.Rows(0)("NgayHoadon"), CDate("1900-1-1"))
			item.STT = IsNull(dt.Rows(0)("STT"), 0)
			item.Note = IsNull(dt.Rows(0)("Note"), "")
			item.Inwords = IsNull(dt.Rows(0)("Inwords"), "")
			' A NULL VAT becomes -1. UPDATEDB reads that same value as "no VAT" and leaves the
			' column out on insert or sets it to NULL on update, so the -1 keeps the NULL intact
			' across a load and save.
			If IsDBNull(dt.Rows(0)("VAT")) Then
				item.VAT = -1
			Else
				item.VAT = IsNull(dt.Rows(0)("VAT"), 0)
			End If
			' Diengiai is read only when the selected columns include it, so a missing column does
			' not throw.
			If dt.Columns.Contains("Diengiai") Then
				item.Diengiai = IsNull(dt.Rows(0)("Diengiai"), "")
			End If

			item.f_Discount = IsNull(dt.Rows(0)("f_Discount"), 0)
			item.m_Discount = IsNull(dt.Rows(0)("m_Discount"), 0)
			item.m_VAT = IsNull(dt.Rows(0)("m_VAT"), 0)
			item.TotalNoneTax = IsNull(dt.Rows(0)("TotalNoneTax"), 0)
			item.TotalTax = IsNull(dt.Rows(0)("TotalTax"), 0)
			item.dtEdit = IsNull(dt.Rows(0)("dtEdit"), CDate("1900-1-1"))

			item.OrderID = IsNull(dt.Rows(0)("OrderID"), "")
			item.UserCreate = IsNull(dt.Rows(0)("UserCreate"), "")
			item.UserEdit = IsNull(dt.Rows(0)("UserEdit"), "")
			' Lines are loaded only on request, but the Mauso lookup below runs in either case.
			If fullInfo Then
				item.ArrDetail = GetChitietHoadon(item.s_ID)
			End If
			' Mauso comes from ConfigTax by matching Kyhieu to the invoice's SoHieuHD. It stays at
			' its default when no config row matches.
			dta = getTableSQL("Select Mauso from ConfigTax where Kyhieu=@ID", New SqlParameter("@ID", item.SoHieuHD))
			If dta IsNot Nothing AndAlso dta.Rows.Count > 0 Then
				item.Mauso = dta.Rows(0)("Mauso").ToString
			End If
		End If
		Return item
	End Function
	Public Function UpdateMCCQThue(ByVal ID As String, ByVal MCCQThue As String, ByVal ErrThue As String) As Boolean
		Dim sql As String = ""
		sql = "Update Ls_DanhsachHD set MCCQThue=@MCCQThue,ErrThue=@ErrThue where s_ID=@ID"
		Dim ar(2) As SqlParameter
		ar(0) = New SqlParameter("@MCCQThue", MCCQThue)
		ar(1) = New SqlParameter("@ErrThue", ErrThue)
		ar(2) = New SqlParameter("@ID", ID)
		Return execSQL(sql, ar)
	End Function
	Public Function DeleteDB(ByVal ID As String) As Boolean
		' The header, its lines and its order links are removed by three statements sent as one
		' command text that shares @ID.
		Dim sql As String = "delete from Ls_DanhsachHD where s_ID=@ID"
		sql &= " Delete from PR_ChitietHoadon where MaHD=@ID"
		sql &= " Delete from PR_NumberVAT where MaHD=@ID"
		Dim ar(0) As SqlParameter
		ar(0) = New SqlParameter("ID", ID)
		Return execSQL(sql, ar)
	End Function
	''' <summary>
	''' Makes up to 99 attempts to find a key that no invoice uses yet as sKey. Each attempt takes a
	''' new GUID, removes its dashes (32 hex characters) and keeps the first 30.
	''' </summary>
	Private Function getKey() As String
		For i = 1 To 99
			Dim st As String = Guid.NewGuid().ToString().Replace("-", String.Empty)
			If st.Length > 30 Then
				st = st.Substring(0, 30)
			End If
			Dim dt As DataTable = getTableSQL("Select TOP 1 C=1 from Ls_DanhsachHD where sKey=@st", New SqlParameter("@st", st))
			' A failed query returns Nothing, which moves on to the next attempt. After 99
			' attempts without success the method returns "".
			If dt IsNot Nothing AndAlso dt.Rows.Count = 0 Then
				Return st
			End If
		Next
		Return ""
	End Function
	Public Function UPDATEDB(ByVal m As M_Hoadon) As Boolean

		' All statements below run on this one connection and transaction. No change is kept
		' unless cn.Commit is reached.
		Dim cn As M_Connection = CreateTransaction()
		If cn Is Nothing Then
			Return False
		End If
		Dim sql As String, tableName As String
		Dim isUpdate As Boolean
		Dim isSaved As Boolean = False
		Try
			sql = ""
			isUpdate = False
			' An empty s_ID marks a new invoice. It receives a new key, a new ID and, if STT is
			' still 0, the next STT from GetMaxBillPrint.
			If m.s_ID = "" Then
				m.sKey = getKey()
				m.s_ID = getNewID()
				If m.STT = 0 Then
					m.STT = GetMaxBillPrint()
				End If
				sql = "Insert into [Ls_DanhsachHD](PassportNumber,RelatedUnitCode,HisID,CCCD,Diengiai,Email,f_Discount,m_Discount,m_VAT,IsUpload,IsDel,ArrNumber,sKey,OrderID,UserCreate,Inwords,Company,Phone,Fax,[s_ID], [SoHD], [SoHieuHD], [Object_ID], [PayMent], [Object_Name], [Address], [MST], [CreateDate], [NgayHoadon], "
				' When VAT is -1 the VAT column is left out of the insert.
				If m.VAT <> -1 Then
					sql &= " VAT,"
				End If
				sql &= " [STT], [Note],[TotalNoneTax], [TotalTax]) "
				' IsUpload and IsDel start at 0, and CreateDate is taken from the server clock
				' rather than from the model.
				sql &= " values(@PassportNumber,@RelatedUnitCode,@HisID,@CCCD,@Diengiai,@Email,@f_Discount,@m_Discount,@m_VAT,0,0,@ArrNumber,@sKey,@OrderID,@UserCreate,@Inwords,@Company,@Phone,@Fax,@s_ID, @SoHD, @SoHieuHD, @Object_ID, @PayMent, @Object_Name, @Address, @MST, getdate(), @NgayHoadon, "
				If m.VAT <> -1 Then
					sql &= " @VAT,"
				End If
				sql &= " @STT, @Note, @TotalNoneTax, @TotalTax)"
			Else
				isUpdate = True
				' The update branch never rewrites sKey, STT, ArrNumber, HisID, OrderID or
				' UserCreate. It stamps UserEdit and sets dtEdit to the server time.
				sql = "Update [Ls_DanhsachHD] set PassportNumber=@PassportNumber,RelatedUnitCode=@RelatedUnitCode,CCCD=@CCCD,Diengiai=@Diengiai,Email=@Email,f_Discount=@f_Discount,m_Discount=@m_Discount,m_VAT=@m_VAT,UserEdit=@UserEdit,dtEdit=getdate(), Inwords=@Inwords,Company=@Company,Phone=@Phone,Fax=@Fax,[SoHD]=@SoHD, [SoHieuHD]=@SoHieuHD, [Object_ID]=@Object_ID, "
				sql &= " [PayMent]=@PayMent, [Object_Name]=@Object_Name, [Address]=@Address, [MST]=@MST, [NgayHoadon]=@NgayHoadon,[Note]=@Note, "
				If m.VAT <> -1 Then
					sql &= "[VAT]=@VAT,"
				Else
					sql &= "[VAT]=null,"
				End If
				sql &= " [TotalNoneTax]=@TotalNoneTax, [TotalTax]=@TotalTax"
				sql &= "  where s_ID=@s_ID"
				' The existing lines are deleted in the same batch, so UpdateChitietHoadon can
				' insert the full current list without duplicates.
				sql &= " Delete from PR_ChitietHoadon where MaHD=@s_ID"
			End If
			' The order's table name is looked up inside the same transaction. The order row then
			' receives the invoice number and symbol in that same batch. If no table name is
			' found, the stamping is skipped.
			If m.OrderID <> "" Then
				tableName = getTableName(cn, m.OrderID)
				If tableName <> "" Then
					sql &= " Update [" & tableName & "] set s_Invoice=@SoHD,s_SymbolInvoice=@SoHieuHD where s_ID=@OrderID"
				End If
			End If
			' One parameter set of 34 entries serves both the insert and the update text.
			Dim ar(33) As SqlParameter
			ar(0) = New SqlParameter("@s_ID", m.s_ID)
			ar(1) = New SqlParameter("@SoHD", m.SoHD)
			ar(2) = New SqlParameter("@SoHieuHD", m.SoHieuHD)
			ar(3) = New SqlParameter("@Object_ID", m.Object_ID)
			ar(4) = New SqlParameter("@PayMent", m.PayMent)
			ar(5) = New SqlParameter("@Object_Name", m.Object_Name)
			ar(6) = New SqlParameter("@Address", m.Address)
			ar(7) = New SqlParameter("@MST", m.MST)
			ar(8) = New SqlParameter("@CreateDate", m.CreateDate)
			ar(9) = New SqlParameter("@NgayHoadon", m.NgayHoadon)
			ar(10) = New SqlParameter("@STT", m.STT)
			ar(11) = New SqlParameter("@Note", m.Note)
			ar(12) = New SqlParameter("@VAT", m.VAT)
			ar(13) = New SqlParameter("@TotalNoneTax", m.TotalNoneTax)
			ar(14) = New SqlParameter("@TotalTax", m.TotalTax)
			ar(15) = New SqlParameter("@Phone", m.Phone)
			ar(16) = New SqlParameter("@Fax", m.Fax)
			ar(17) = New SqlParameter("@Company", m.Company)
			ar(18) = New SqlParameter("@Inwords", m.Inwords)
			ar(19) = New SqlParameter("@OrderID", m.OrderID)
			ar(20) = New SqlParameter("@UserCreate", m.UserCreate)
			ar(21) = New SqlParameter("@UserEdit", m.UserEdit)
			ar(22) = New SqlParameter("@dtEdit", m.dtEdit)
			ar(23) = New SqlParameter("@sKey", m.sKey)
			ar(24) = New SqlParameter("@ArrNumber", m.ArrNumber)
			ar(25) = New SqlParameter("@m_VAT", m.m_VAT)
			ar(26) = New SqlParameter("@f_Discount", m.f_Discount)
			ar(27) = New SqlParameter("@m_Discount", m.m_Discount)
			ar(28) = New SqlParameter("@Email", m.Email)
			ar(29) = New SqlParameter("@Diengiai", m.Diengiai)
			ar(30) = New SqlParameter("@CCCD", m.CCCD)
			ar(31) = New SqlParameter("@HisID", m.HisID)
			ar(32) = New SqlParameter("@RelatedUnitCode", m.RelatedUnitCode)
			ar(33) = New SqlParameter("@PassportNumber", m.PassportNumber)
			If execSQL(cn, sql, ar) Then
				' Order links are written only for new invoices, and only when HisID is empty.
				' Each non-blank ID in ArrNumber gets a PR_NumberVAT row and, when its table is
				' found, the invoice number is stamped on it.
				If isUpdate = False AndAlso m.ArrNumber <> "" Then
					Dim ar2() As String = m.ArrNumber.Split(";")
					For Each s As String In ar2
						If s.Trim <> "" AndAlso m.HisID = "" Then
							sql = "Insert into PR_NumberVAT(s_ID,Number_ID,MaHD) values(NewID(),@Number_ID,@s_ID)"
							tableName = getTableName(cn, s)
							If tableName <> "" Then
								sql &= " Update [" & tableName & "] set s_Invoice=@SoHD,s_SymbolInvoice=@SoHieuHD where s_ID=@Number_ID"
							End If
							' If any order link fails, the method returns False before Commit.
							If execSQL(cn, sql, New SqlParameter("@Number_ID", s), New SqlParameter("@SoHieuHD", m.SoHieuHD), New SqlParameter("@SoHD", m.SoHD), New SqlParameter("@s_ID", m.s_ID)) = False Then
								Return False
							End If
						End If
					Next
				End If
				' MST digits are written after the header exists, and the lines are written last.
				' Either step failing ends the save without a commit.
				If UpdateMST_HDVAT(cn, m.MST, m.s_ID) = False Then
					Return False
				End If
				If UpdateChitietHoadon(cn, m.s_ID, m.ArrDetail) = False Then
					Return False
				End If
				cn.Commit()
				isSaved = True
				Return True
			End If
		Catch ex As Exception
			' On an exception the transaction is rolled back and the message is shown in a
			' critical message box.
			If cn Is Nothing = False Then
				cn.Rollback()
			End If
			MsgBox(ex.Message, MsgBoxStyle.Critical)
		Finally
			' A new invoice that was not committed gets its empty s_ID back, so a later save inserts it.
			If isUpdate = False AndAlso isSaved = False Then
				m.s_ID = ""
			End If
		End Try
		Return False
	End Function
	Private Function getTableName(ByVal cn As M_Connection, ByVal s_ID As String) As String
		' v_FullOrder maps an order ID to the name of the table that holds that order. The method
		' returns "" when the order is not found.
		Dim sql As String = "Select top 1 s_Tablename from v_FullOrder where s_ID=@s_ID"
		Dim dt As DataTable = getTableSQL(cn, sql, New SqlParameter("@s_ID", s_ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return dt.Rows(0)("s_Tablename").ToString
		End If
		Return ""
	End Function
	Public Function getHoaDonVAT(ByVal ID As String, ByVal s_ID As String) As String
		' Returns the SoHD of another non-deleted invoice that is already linked to order ID. s_ID
		' excludes the invoice being edited, so a non-empty result means a different invoice
		' already covers the order.
		Dim sql As String = "Select TOP 1 ls.SoHD from Ls_DanhsachHD ls JOIN PR_NumberVAT pr ON ls.s_ID=pr.MaHD where pr.Number_ID=@ID AND isnull(ls.IsDel,0)=0"
		sql &= " AND ls.s_ID<>@s_ID"
		Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@ID", ID), New SqlParameter("@s_ID", s_ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return dt.Rows(0)("SoHD")
		End If
		Return ""
	End Function
	Public Function CheckAdjust(ByVal ID As String) As String
		' Looks for an invoice whose HisID points at ID. A failed query returns a fixed error
		' text, a match returns a message ending in that invoice's SoHD, and no match returns "".
		Dim sql As String = "Select TOP 1 ls.SoHD from Ls_DanhsachHD ls"
		sql &= " where ls.HisID=@ID"
		Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@ID", ID))
		If dt Is Nothing Then
			Return "Lỗi kiểm tra dữ liệu"
		End If
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return "đã thay thế ở HĐ: " & dt.Rows(0)("SoHD").ToString
		End If
		Return ""
	End Function
	Public Function getDetailDramevia(ByVal s_ID As String) As DataTable
		Dim sql As String = ""
		sql = "Select *"
		' Lines come from the view for invoice s_ID in i_Ordinal order.
		sql &= " from V_ChitietHoadonDramevia pr where MaHD=@ID"
		sql &= " Order by pr.i_Ordinal"
		Return Me.getTableSQL(sql, New SqlParameter("@ID", s_ID))
	End Function
	Public Function getUploadDramevia(ByVal s_ID As String) As DataTable
		Dim sql As String = ""
		sql = "Select *"
		sql &= " from V_DanhsachHoadonDramevia where s_ID=@ID"
		Return Me.getTableSQL(sql, New SqlParameter("@ID", s_ID))
	End Function
	Public Function WriteEvent(ByVal JsonData As String, ByVal response As String, ByVal Note As String) As Boolean
		' Each call adds one history row with a server-generated ID and server time, storing the
		' sent JSON, the response and a note.
		Dim sql As String = "Insert into PR_HisUploadVAT(s_ID,dtDate,JsonData,response,Note) values(newid(),getdate(),@JsonData,@response,@Note)"
		Return Me.execSQL(sql, New SqlParameter("@JsonData", JsonData), New SqlParameter("@response", response), New SqlParameter("@Note", Note))
	End Function
	Public Function UpdateSoHD(ByVal ID As String, ByVal SoHD As String) As Boolean
		' Nothing becomes "" so that the @SoHD parameter always carries a value.
		If SoHD Is Nothing Then SoHD = ""

		Dim sql As String = ""

		' Each order linked to the invoice is stamped with the new number in its own table. A
		' failed order update does not stop the loop, and only the final header update decides the
		' return value.
		Dim dt As DataTable = getTableSQL("Select Number_ID from PR_NumberVAT where [MaHD]=@ID", New SqlParameter("@ID", ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			For Each dr As DataRow In dt.Rows
				Dim Number_ID As String = dr("Number_ID").ToString
				Dim tableName As String = getTableName(Nothing, Number_ID)
				If tableName <> "" Then
					sql = "Update [" & tableName & "] set s_Invoice=@SoHD"
					sql &= " where s_ID=@Number_ID"
					If Me.execSQL(sql, New SqlParameter("@SoHD", SoHD), New SqlParameter("@Number_ID", Number_ID)) = False Then
						Dim rnd As String = ""
					End If
				End If
			Next
		End If
		'cap nhat So ho don
		sql = "Update Ls_DanhsachHD set SoHD=@SoHD"
		sql &= " where s_ID=@ID"
		Return Me.execSQL(sql, New SqlParameter("SoHD", SoHD), New SqlParameter("ID", ID))
	End Function
	Public Function UpdateIsUpload(ByVal ID As String, ByVal IsUpload As Boolean, ByVal SoHD As String, ByVal transactionID As String, ByVal reservationCode As String, ByVal dtUpdate As Date, ByVal kqUpload As String, ByVal MCCQThue As String) As Boolean
		If MCCQThue Is Nothing Then MCCQThue = ""
		If kqUpload Is Nothing Then kqUpload = ""
		Dim sql As String = ""
		'cap nhat So ho don
		Dim dt As DataTable = getTableSQL("Select Number_ID from PR_NumberVAT where [MaHD]=@ID", New SqlParameter("@ID", ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			For Each dr As DataRow In dt.Rows
				Dim Number_ID As String = dr("Number_ID").ToString
				Dim tableName As String = getTableName(Nothing, Number_ID)
				If tableName <> "" Then
					sql = "Update [" & tableName & "] set s_Invoice=@SoHD"
					sql &= " where s_ID=@Number_ID"
					If Me.execSQL(sql, New SqlParameter("@SoHD", SoHD), New SqlParameter("@Number_ID", Number_ID)) = False Then
						Dim rnd As String = ""
					End If
				End If
			Next
		End If

		sql = "Update Ls_DanhsachHD set IsUpload=@IsUpload,SoHD=@SoHD"
		' On a successful upload only non-empty values overwrite transactionID, reservationCode,
		' kqUpload and MCCQThue, so values stored earlier survive when a field comes back blank.
		If IsUpload Then
			If transactionID <> "" Then
				sql &= " ,transactionID=@transactionID"
			End If
			If reservationCode <> "" Then
				sql &= " ,reservationCode=@reservationCode"
			End If
			If kqUpload <> "" Then
				' A kqUpload longer than 255 characters is cut to 250 and followed by "...". For
				' example, 300 characters become 253.
				If kqUpload.Length > 255 Then
					kqUpload = kqUpload.Substring(0, 250) & "..."
				End If
				sql &= ", kqUpload=@kqUpload"
			End If
			If MCCQThue <> "" Then
				sql &= ", MCCQThue=@MCCQThue"
			End If
		Else
			' Clearing the upload flag also blanks all four upload result columns.
			sql &= " ,transactionID='',reservationCode='',kqUpload='',MCCQThue=''"
		End If
		sql &= " where s_ID=@ID"
		Return Me.execSQL(sql, New SqlParameter("@MCCQThue", MCCQThue), New SqlParameter("@kqUpload", kqUpload),
						  New SqlParameter("@dtUpdate", dtUpdate), New SqlParameter("@reservationCode", reservationCode), New SqlParameter("@transactionID", transactionID),
						  New SqlParameter("SoHD", SoHD), New SqlParameter("IsUpload", IsUpload), New SqlParameter("ID", ID))
	End Function
	Public Function CheckIsUpload(ByVal ID As String) As Boolean
		' Returns False both when the invoice is missing and when IsUpload is NULL.
		Dim dt As DataTable = getTableSQL("Select IsUpload from Ls_DanhsachHD where s_ID=@ID", New SqlParameter("ID", ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return IsNull(dt.Rows(0)("IsUpload"), False)
		End If
		Return False
	End Function
	Public Function CheckIsDel(ByVal ID As String) As Boolean
		Dim dt As DataTable = getTableSQL("Select IsDel from Ls_DanhsachHD where s_ID=@ID", New SqlParameter("ID", ID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return IsNull(dt.Rows(0)("IsDel"), False)
		End If
		Return False
	End Function
	Public Function FindsKeyF0(ByVal ID As String) As String
		Dim cn As M_Connection = CreateTransaction()
		If cn Is Nothing Then
			Return ""
		End If
		Dim Result As String = ""
		Try
			Dim i As Integer = 1
			' Follows HisID links back from the invoice to the oldest one in the chain. Result
			' keeps the sKey of the last row reached, so for C with HisID B and B with HisID A,
			' the method returns A's sKey. An invoice with no HisID returns "".
			Dim dt As DataTable = getTableSQL(cn, "Select sKey,HisID from Ls_DanhsachHD where s_ID=@ID", New SqlParameter("ID", ID))
			If dt Is Nothing Then
				Return ""
			End If
			If dt.Rows.Count > 0 Then
				Dim M_ID As String = dt.Rows(0)("HisID").ToString
				Do While M_ID <> ""
					dt = getTableSQL(cn, "Select sKey,HisID from Ls_DanhsachHD where s_ID=@ID", New SqlParameter("ID", M_ID))
					If dt Is Nothing Then
						Return ""
					End If
					If dt.Rows.Count > 0 Then
						Result = dt.Rows(0)("sKey").ToString
						M_ID = dt.Rows(0)("HisID").ToString
					Else
						M_ID = ""
					End If
					' After more than 200 steps the walk stops and the result is cleared. This
					' ensures that a chain which loops back on itself cannot keep the method
					' running.
					If i > 200 Then
						Result = ""
						M_ID = ""
					End If
					i += 1
				Loop
			End If
			cn.Commit()
		Catch ex As Exception
			cn.Rollback()
			WriteLog(ex.Message)
		Finally
			' If the transaction object is still set after the commit or the catch, it is rolled
			' back here.
			If cn.m_Transaction Is Nothing = False Then
				cn.Rollback()
			End If
		End Try
		Return Result
	End Function
	Public Function getInfoPrint(ByVal ID As String) As System.Data.DataSet
		Dim ds As System.Data.DataSet
		Try
			' Two SELECTs in one batch give a DataSet with two tables: the header row with ObjID
			' first, then its lines in STT order. On error the message is shown and Nothing is
			' returned.
			Dim sql As String = "Select ls.*,ObjID=obj.s_Object_ID"
			sql &= " from Ls_DanhsachHD ls"
			sql &= " left JOIN Ls_Objects obj ON ls.Object_ID=obj.s_ID"
			sql &= " where ls.s_ID=@ID"
			sql &= " Select * from PR_ChitietHoadon"
			sql &= " where MaHD=@ID Order by STT asc"
			ds = getDatasetSQL(sql, New SqlParameter("@ID", ID))
			Return ds
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical)
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' Spreads the tax code one character per column across s1 to s14. For example, "0101" sets
	''' s1='0', s2='1', s3='0', s4='1' and s5 to s14 to ''.
	''' </summary>
	Public Function UpdateMST_HDVAT(ByVal cn As M_Connection, ByVal MST As String, ByVal s_ID As String) As Boolean
		Dim Count As Integer = MST.Length
		Dim sql As String = ""
		' An empty MST returns True without touching the columns, so any digits stored earlier
		' remain.
		If Count = 0 Then
			Return True
		End If
		' Only the first 14 characters are used. The array has Count+1 slots, and the last slot
		' holds @s_ID.
		If Count > 14 Then Count = 14
		Dim ar(Count) As SqlParameter
		Dim N, C As String
		C = ""
		For i = 1 To Count
			If C = "" Then
				C = "s" & i.ToString & "=@s" & i.ToString
			Else
				C &= ",s" & i.ToString & "=@s" & i.ToString
			End If
			N = MST.Substring(i - 1, 1)
			ar(i - 1) = New SqlParameter("@s" & i.ToString, N)
		Next
		For i = Count + 1 To 14
			If C = "" Then
				C = "s" & i.ToString & "=''"
			Else
				C &= ",s" & i.ToString & "=''"
			End If
		Next
		If C <> "" Then
			sql = "Update Ls_DanhsachHD set " & C & " where s_ID=@s_ID"
			ar(Count) = New SqlParameter("@s_ID", s_ID)
			If execSQL(cn, sql, ar) = False Then
				Return False
			End If
		End If
		Return True
	End Function
	Public Function GetMaxBillPrint() As Integer
		' Returns the highest STT plus one, which is 1 when the table is empty. The method returns
		' 0 if the query fails.
		Dim sql As String = "select isnull(max(STT),0) +1 as STT from Ls_DanhsachHD"
		Dim dt As DataTable = getTableSQL(sql)
		If dt IsNot Nothing Then
			Return dt.Rows(0)("STT")
		End If
		Return 0
	End Function
	Private Function UpdateChitietHoadon(ByVal cn As M_Connection, ByVal MaHD As String, ByVal Arr As IList(Of M_ChitietHoadon)) As Boolean
		Dim sql As String = "Insert into [PR_ChitietHoadon](TotalTax,chuanloai,f_VAT,m_VAT,Product_Name2,[s_ID], [MaHD], [Product_ID], [Product_Name], [Unit], [Qty], [Price], [STT], [Note],Total,PriceTax)"
		sql &= " values(@TotalTax,@chuanloai,@f_VAT,@m_VAT,@Product_Name2,@s_ID, @MaHD, @Product_ID, @Product_Name, @Unit, @Qty, @Price, @STT, @Note,@Total,@PriceTax)"
		Dim Stt As Integer = 1
		' Each line receives a new s_ID, which is also written back onto the item. STT is
		' renumbered 1, 2, 3 in list order, and any STT on the item is ignored. An empty list
		' returns True.
		For Each item As M_ChitietHoadon In Arr
			Dim ar(15) As SqlParameter
			item.s_ID = getNewID()
			ar(0) = New SqlParameter("@s_ID", item.s_ID)
			ar(1) = New SqlParameter("@MaHD", MaHD)
			ar(2) = New SqlParameter("@Product_ID", item.Product_ID)
			ar(3) = New SqlParameter("@Product_Name", item.Product_Name)
			ar(4) = New SqlParameter("@Unit", item.Unit)
			ar(5) = New SqlParameter("@Qty", item.Qty)
			ar(6) = New SqlParameter("@Price", item.Price)
			ar(7) = New SqlParameter("@STT", Stt)
			ar(8) = New SqlParameter("@Note", item.Note)
			ar(9) = New SqlParameter("@Product_Name2", item.Product_Name2)
			ar(10) = New SqlParameter("@Total", item.Total)
			ar(11) = New SqlParameter("@PriceTax", item.PriceTax)
			ar(12) = New SqlParameter("@chuanloai", item.chuanloai)
			ar(13) = New SqlParameter("@f_VAT", item.f_VAT)
			ar(14) = New SqlParameter("@m_VAT", item.m_VAT)
			ar(15) = New SqlParameter("@TotalTax", item.TotalTax)
			' The first failed insert returns False, which makes UPDATEDB end without committing.
			If execSQL(cn, sql, ar) = False Then
				Return False
			End If
			Stt += 1
		Next
		Return True
	End Function
	Public Function GetChitietHoadon(ByVal ID As String) As IList(Of M_ChitietHoadon)
		Dim items As IList(Of M_ChitietHoadon) = New List(Of M_ChitietHoadon)
		Dim sql As String = "Select * from PR_ChitietHoadon where MaHD=@ID Order by STT asc"
		Dim dt As DataTable = getTableSQL(sql, New SqlParameter("ID", ID))
		For Each dr As DataRow In dt.Rows
			Dim item As New M_ChitietHoadon
			item.s_ID = IsNull(dr("s_ID"), "")
			item.MaHD = IsNull(dr("MaHD"), "")
			item.Product_ID = IsNull(dr("Product_ID"), "")
			item.Product_Name = IsNull(dr("Product_Name"), "")
			item.chuanloai = IsNull(dr("chuanloai"), "")
			' Product_Name2 is read only when the table has that column.
			If dt.Columns.Contains("Product_Name2") Then
				item.Product_Name2 = IsNull(dr("Product_Name2"), "")
			End If
			item.Unit = IsNull(dr("Unit"), "")
			item.Qty = IsNull(dr("Qty"), 0)
			item.Price = IsNull(dr("Price"), 0)
			item.STT = IsNull(dr("STT"), 0)
			item.Note = IsNull(dr("Note"), "")
			item.Total = IsNull(dr("Total"), 0)
			item.PriceTax = IsNull(dr("PriceTax"), 0)
			item.f_VAT = IsNull(dr("f_VAT"), 0)
			item.m_VAT = IsNull(dr("m_VAT"), 0)
			item.TotalTax = IsNull(dr("TotalTax"), 0)

			items.Add(item)
		Next
		Return items
	End Function
	Public Function GetMaxSoHD() As Integer
		' Returns the highest IDSort in PR_ResOrder plus one, or 1 when that maximum is NULL.
		Dim sql As String = "select max(IDSort) as SoHD from PR_ResOrder"
		Dim dt As DataTable = getTableSQL(sql)
		If dt.Rows.Count > 0 Then
			Return IsNull(dt.Rows(0)("SoHD"), 0) + 1
		End If
		Return 0
	End Function
	Public Function getNextSoHD(ByVal SoHieuHD As String, ByVal nChar As Integer) As String()
		' The result is {number, SoHieuHD}. The number stays "" if the query returns nothing.
		Dim ar(1) As String
		ar(0) = ""
		ar(1) = SoHieuHD
		Dim par(0) As SqlParameter
		par(0) = New SqlParameter("@SoHieuHD", SoHieuHD)
		Dim sql As String = ""
		' Only SoHD values under this symbol that are numeric and contain no '-', '.' or ',' are
		' counted. The next number is their maximum plus one, or 1 when there are none.
		sql = "Select isnull(Max(cast(SoHD as numeric)),0)+1 as M from Ls_DanhsachHD where IsNumeric(SoHD)=1 AND charIndex('-',SoHD,1)=0  AND charIndex('.',SoHD,1)=0  AND charIndex(',',SoHD,1)=0 AND SoHieuHD=@SoHieuHD"
		Dim dt As DataTable = getTableSQL(sql, par)
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			'lay Max So don hang
			Dim M As String = dt.Rows(0)("M").ToString
			'lay du chuoi 0000009966
			Do While M.Length < nChar
				' For example, a maximum of 41 with nChar 7 gives "0000042". A number already
				' longer than nChar is not shortened.
				M = "0" & M
			Loop
			ar(0) = M
			ar(1) = SoHieuHD
		End If
		Return ar
	End Function
	Public Function UpdateStatuHD(ByVal s_ID As String, ByVal Stat As Boolean) As Boolean
		Dim ar(1) As SqlParameter
		ar(0) = New SqlParameter("@s_ID", s_ID)
		ar(1) = New SqlParameter("@Stat", Stat)
		Dim sql As String = ""
		' True restores the invoice by clearing IsDel and DateDel. False marks it deleted and
		' stamps DateDel, and the rows stay in place, unlike DeleteDB.
		If Stat Then
			sql = "Update Ls_DanhsachHD set IsDel=0,DateDel=NULL where s_ID=@s_ID"
		Else
			sql = "Update Ls_DanhsachHD set IsDel=1,DateDel=getdate() where s_ID=@s_ID"
		End If
		Return execSQL(sql, ar)
	End Function
	Public Function TrungHD(ByVal s_ID As String, ByVal SoHD As String, ByVal SoHieuHD As String) As Boolean
		Dim ar(2) As SqlParameter
		ar(0) = New SqlParameter("@s_ID", s_ID)
		ar(1) = New SqlParameter("@SoHD", SoHD)
		ar(2) = New SqlParameter("@SoHieuHD", SoHieuHD)
		' True means another invoice already uses this symbol and number. With an empty s_ID, as
		' for a new invoice, every row is compared.
		Dim sql As String = "Select TOP 1 SoHD  from Ls_DanhsachHD where SoHieuHD=@SoHieuHD AND SoHD=@SoHD"
		If s_ID <> "" Then
			sql &= " and s_ID<>@s_ID"
		End If
		Dim dt As DataTable = getTableSQL(sql, ar)
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return True
		End If
		Return False
	End Function
	Public Function UpdateIsPrint(ByVal s_ID As String) As Boolean
		Dim ar(0) As SqlParameter
		ar(0) = New SqlParameter("@s_ID", s_ID)
		' nPrint counts prints, and a NULL count is treated as 0.
		Dim sql As String = "Update Ls_DanhsachHD set IsPrint=1,nPrint=isnull(nPrint,0)+1 where s_ID=@s_ID"
		Return execSQL(sql, ar)
	End Function
	Public Function CheckIsPrint(ByVal s_ID As String) As Boolean
		Dim ar(0) As SqlParameter
		ar(0) = New SqlParameter("@s_ID", s_ID)
		Dim sql As String = "select count(*) as c from Ls_DanhsachHD where isnull(IsPrint,0)=1 and s_ID=@s_ID"
		Dim dt As DataTable = getTableSQL(sql, ar)
		' A failed query or missing row is reported as already printed.
		If dt Is Nothing OrElse dt.Rows.Count = 0 Then
			Return True
		End If
		If IsNull(dt.Rows(0)("c"), 0) > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
	Public Function CheckTransHD(ByVal OrderID As String) As String
		Dim sql As String = "Select SoHD from Ls_DanhsachHD where OrderID=@OrderID"
		Dim dt As DataTable = getTableSQL(sql, New SqlParameter("@OrderID", OrderID))
		If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
			Return IsNull(dt.Rows(0)("SoHD"), "")
		End If
		Return ""
	End Function
	Public Function GetListProductVAT(ByVal sArrOrder As String) As DataTable
		Dim ar() As String
		' Every returned row starts with IsSelect set to true.
		Dim sql As String = "Select cast(1 as bit) as IsSelect, Product_IDchar,Product_Name,s_Unit,f_Quantity,m_Price,s_Note from V_OrderDetail"
		ar = sArrOrder.Split(";")
		Dim st As String = ""
		For Each s As String In ar
			' Each order ID is quoted as N'...' with single quotes doubled. The trailing comma is
			' removed before the list is placed inside IN (...).
			st &= "N'" & s.Replace("'", "''") & "',"
		Next
		If st <> "" Then
			st = st.Substring(0, st.Length - 1)
			sql &= " where s_OrderID IN (" & st & ")"
		Else
			sql &= " where 1=0"
		End If
		sql &= " Order by Product_Name asc"
		Return getTableSQL(sql)
	End Function

End Class
