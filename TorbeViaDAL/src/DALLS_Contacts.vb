' Stores contacts in LS_Contacts under a string s_ID, which getNewID generates for new records.
' UPDATEDB checks the contact code for duplicates, then builds an INSERT or UPDATE that names the
' position, department, type and district columns only when those values are set. CheckDelete
' counts references in the order, import, return, purchase and quote tables. DELETEDB also removes
' PR_Object_Contact links. The getList* helpers wrap other DAL classes, and the type, position and
' department lists get a leading row with ID 0, which matches UPDATEDB treating 0 as "not set".
Imports System.Data.SqlClient
Public Class DALLS_Contacts
    Inherits DALSQL
#Region "update"
    Public Function UPDATEDB(ByVal m As Model.MLS_Contacts) As Boolean
        Dim strsql As String
        Dim Values As String = ""
        Dim castole As String = ""
        If CheckDulicate(m.s_Contact_ID, m.s_ID) = True Then Return False
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            strsql = "Insert into [LS_Contacts]"
            Values = "@s_ID, @s_Contact_ID, @s_Name,  @s_Address, @s_Phone1, @s_Phone2, @s_Fax, @s_Email, @s_Note"
            castole = "[s_ID], [s_Contact_ID], [s_Name],  [s_Address],  [s_Phone1], [s_Phone2], [s_Fax], [s_Email], [s_Note]"

            ' The optional columns are appended in pairs so that castole and Values stay aligned.
            ' For example, position 3, department 0, type 0 and district "-1" add only
            ' ",[i_Position_ID]" and ",@i_Position_ID".
            If m.i_Position_ID <> 0 Then
                castole += ",[i_Position_ID]"
                Values += ",@i_Position_ID"
            End If
            If m.i_Department_ID <> 0 Then
                castole += ",[i_Department_ID]"
                Values += ",@i_Department_ID"
            End If
            If m.i_ContactType_ID <> 0 Then
                castole += ",[i_ContactType_ID]"
                Values += ",@i_ContactType_ID"
            End If
            ' Both "" and "-1" count as "no district", so in either case the column is left out.
            If (m.s_DistrictID <> "" And m.s_DistrictID <> "-1") Then
                castole += ",[s_DistrictID]"
                Values += ",@s_DistrictID"
            End If
            strsql += "(" + castole + ")values(" + Values + ")"
        Else
            ' The update applies the same optional rule, so an unset lookup leaves the stored
            ' column value as it was instead of clearing it.
            strsql = "Update [LS_Contacts] set [s_Contact_ID]=@s_Contact_ID, [s_Name]=@s_Name, [s_Address]=@s_Address,  [s_Phone1]=@s_Phone1, [s_Phone2]=@s_Phone2, [s_Fax]=@s_Fax, [s_Email]=@s_Email, [s_Note]=@s_Note"
            If m.i_Position_ID <> 0 Then
                strsql += ",[i_Position_ID]=@i_Position_ID"
            End If
            If m.i_Department_ID <> 0 Then
                strsql += ",[i_Department_ID]=@i_Department_ID"
            End If
            If m.i_ContactType_ID <> 0 Then
                strsql += ",[i_ContactType_ID]=@i_ContactType_ID"
            End If
            If (m.s_DistrictID <> "" And m.s_DistrictID <> "-1") Then
                strsql += ",[s_DistrictID]=@s_DistrictID"
            End If
            strsql += " where [s_ID]=@s_ID"
        End If

        ' All fourteen parameters are added every time, whichever columns the built statement
        ' actually names.
        Dim args(13) As SqlParameter
        args(0) = New SqlParameter("@s_ID", m.s_ID)
        args(1) = New SqlParameter("@s_Contact_ID", m.s_Contact_ID)
        args(2) = New SqlParameter("@s_Name", m.s_Name)
        args(3) = New SqlParameter("@i_Position_ID", m.i_Position_ID)
        args(4) = New SqlParameter("@i_Department_ID", m.i_Department_ID)
        args(5) = New SqlParameter("@i_ContactType_ID", m.i_ContactType_ID)
        args(6) = New SqlParameter("@s_Address", m.s_Address)
        args(7) = New SqlParameter("@s_DistrictID", m.s_DistrictID)
        args(8) = New SqlParameter("@s_Phone1", m.s_Phone1)
        args(9) = New SqlParameter("@s_Phone2", m.s_Phone2)
        args(10) = New SqlParameter("@s_Fax", m.s_Fax)
        args(11) = New SqlParameter("@s_Email", m.s_Email)
        args(12) = New SqlParameter("@s_Note", m.s_Note)
        args(13) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        If Not execSQL(strsql, args) Then
            Return False
        Else
            m = getInfo(m.s_ID)
            Return True
        End If
    End Function
#End Region
    ''' <summary>
    ''' Returns True only when the first row's "c" count from sp_CheckDulicate_Contact is above 0. A
    ''' Nothing result counts as no duplicate.
    ''' </summary>
    Public Function CheckDulicate(ID As String, s_ID As String) As Boolean
        Dim strsql As String = "Exec sp_CheckDulicate_Contact @s_ID,@ID"
        Dim args(1) As SqlParameter
        args(0) = New SqlParameter("@ID", ID)
        args(1) = New SqlParameter("@s_ID", s_ID)

        Dim dt As DataTable = getTableSQL(strsql, args)
        If dt Is Nothing Then
            Return False
        Else
            If dt.Rows(0).Item("c") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' UNION ALL returns one count row per table, in this order: orders, import returns, purchase
    ''' imports, purchase orders, quotes. For example, counts 0,2,0,0,0 return False at the second
    ''' row. A Nothing result also returns False.
    ''' </summary>
    Public Function CheckDelete(ID As String) As Boolean
        Dim strsql As String = "select count(*)as c From v_fullorder where s_ContactID=@s_ID"
        strsql += " Union all select count(*)as c from Ls_ImportReturns where s_Contact_ID=@s_ID"
        strsql += " Union all select count(*)as c From Ls_purchaseImports where s_ContactID=@s_ID"
        strsql += " Union all select count(*)as c From ls_PurchaseOrders where s_contactID=@s_ID"
        strsql += " Union all select count(*)as c From ls_quote where s_ContactID=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)

        Dim dt As DataTable = getTableSQL(strsql, args)
        If dt Is Nothing Then
            Return False
        Else
            For Each row As DataRow In dt.Rows
                If row("c") > 0 Then Return False
            Next
            Return True
        End If
    End Function
#Region "Delete"
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Dim strsql As String = "Exec sp_Delete_Contact @s_ID"
        strsql += " Delete from [PR_Object_Contact] where [s_Contact_ID]=@s_ID "
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)
        Return execSQL(strsql, args)
    End Function
#End Region
    ''' <summary>
    ''' Every contact is returned, sorted by name. Left joins keep contacts whose type, department,
    ''' position or district is missing, with null names for those. The nation is reached through
    ''' district, then province, so a missing district also leaves the province and nation names
    ''' null.
    ''' </summary>
    Public Function getList(ByVal isNonObj As Boolean, objectID As String) As DataTable
        Dim strsql As String = ""
        strsql = "SELECT ct.s_Name AS TypeName, ps.s_Name AS PositionName, dp.s_Name AS DepartmentName,"
        strsql += " d.s_Name AS DistrictName, p.s_Name AS ProvinceName, n.s_Name AS NationName,"
        strsql += " ls.s_ID, ls.s_Contact_ID, ls.s_Name, ls.i_Position_ID, ls.i_Department_ID,"
        strsql += " ls.i_ContactType_ID, ls.s_Address, ls.s_DistrictID, ls.s_Phone1,"
        strsql += " ls.s_Phone2, ls.s_Fax, ls.s_Email, ls.s_Note, ls.i_Ordinal,"
        strsql += " N'' as s_Object_ID"
        strsql += " FROM dbo.LS_Contacts ls"
        strsql += " Left JOIN dbo.LS_ContactType ct ON ct.i_ID = ls.i_ContactType_ID "
        strsql += " Left JOIN dbo.LS_Department dp ON ls.i_Department_ID = dp.i_ID"
        strsql += " Left JOIN dbo.LS_Position ps ON ls.i_Position_ID = ps.i_ID"
        strsql += " LEFT JOIN dbo.LS_Districts d ON ls.s_DistrictID = d.s_ID"
        strsql += " LEFT JOIN dbo.LS_Provinces p ON p.s_ID = d.s_Province_ID"
        strsql += " LEFT JOIN  dbo.LS_Nationalities n ON p.s_Nation_ID = n.s_ID"
        strsql += " Order by ls.s_Name asc"

        Dim args(-1) As SqlParameter
        Dim dt As DataTable = getTableSQL(strsql, args)
        Return dt
    End Function
    ''' <summary>
    ''' The contact filter sits in the inner join's condition, so only objects linked to contactId
    ''' through Pr_Object_Contact are returned.
    ''' </summary>
    Public Function getListDetail(ByVal contactId As String) As DataTable
        Dim strsql As String = "select o.s_Object_ID,o.s_Name,o.s_Address,o.s_Phone1"
        strsql += " from Pr_Object_Contact pr inner join ls_objects o on pr.s_Object_ID=o.s_ID and pr.s_Contact_ID=@contactId"
        Return getTableSQL(strsql, New SqlParameter("@contactId", contactId))

    End Function

#Region "Get info"
    ''' <summary>
    ''' Adds the position and department names through left joins. When no row matches, the model
    ''' keeps s_ID as set by its defaults, and each column is read through IsNull with "" or 0 as
    ''' the fallback.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As Model.MLS_Contacts
        Dim m As New Model.MLS_Contacts
        Dim strsql As String = " select ls.*,lsp.s_Name as PositionName,lsd.s_Name as DepartmentName"
        strsql += " from LS_Contacts ls left join ls_Position lsp on ls.i_Position_ID=lsp.i_ID"
        strsql += " left join ls_Department lsd on ls.i_Department_ID=lsd.i_ID"
        strsql += " where ls.s_ID=@s_ID"
        Dim args(0) As SqlParameter
        args(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(strsql, args)
        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                m.s_ID = IsNull(dt.Rows(0).Item("s_ID"), "")
                m.s_Contact_ID = IsNull(dt.Rows(0).Item("s_Contact_ID"), "")
                m.s_Name = IsNull(dt.Rows(0).Item("s_Name"), "")
                m.i_Position_ID = IsNull(dt.Rows(0).Item("i_Position_ID"), 0)
                m.PositionName = IsNull(dt.Rows(0).Item("PositionName"), "")
                m.i_Department_ID = IsNull(dt.Rows(0).Item("i_Department_ID"), 0)
                m.DepartmentName = IsNull(dt.Rows(0).Item("DepartmentName"), "")
                m.i_ContactType_ID = IsNull(dt.Rows(0).Item("i_ContactType_ID"), 0)
                m.s_Address = IsNull(dt.Rows(0).Item("s_Address"), "")
                m.s_DistrictID = IsNull(dt.Rows(0).Item("s_DistrictID"), "")
                m.s_Phone1 = IsNull(dt.Rows(0).Item("s_Phone1"), "")
                m.s_Phone2 = IsNull(dt.Rows(0).Item("s_Phone2"), "")
                m.s_Fax = IsNull(dt.Rows(0).Item("s_Fax"), "")
                m.s_Email = IsNull(dt.Rows(0).Item("s_Email"), "")
                m.s_Note = IsNull(dt.Rows(0).Item("s_Note"), "")
                m.i_Ordinal = IsNull(dt.Rows(0).Item("i_Ordinal"), 0)
            End If
        End If
        Return m
    End Function
#End Region
    ''' <summary>
    ''' Inserts a row with i_ID "0" and s_Name m_AddNew at index 0. If Dal.getList returns Nothing,
    ''' Nothing is passed straight back.
    ''' </summary>
    Public Function getListType() As DataTable
        Dim Dal As New DALLS_ContactType
        Dim dt As DataTable = Dal.getList()
        If Not IsNothing(dt) Then
            Dim r As DataRow = dt.NewRow
            r("i_ID") = "0" : r("s_Name") = m_AddNew
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>
    ''' Same leading-row pattern as getListType, applied to the positions from DALLS_Position.
    ''' </summary>
    Public Function getListPosition() As DataTable
        Dim Dal As New DALLS_Position
        Dim dt As DataTable = Dal.getList()
        If Not IsNothing(dt) Then
            Dim r As DataRow = dt.NewRow
            r("i_ID") = "0" : r("s_Name") = m_AddNew
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>
    ''' Same leading-row pattern as getListType, applied to the departments from DALLS_Department.
    ''' </summary>
    Public Function getListDepartment() As DataTable
        Dim Dal As New DALLS_Department
        Dim dt As DataTable = Dal.getList()
        If Not IsNothing(dt) Then
            Dim r As DataRow = dt.NewRow
            r("i_ID") = "0" : r("s_Name") = m_AddNew
            dt.Rows.InsertAt(r, 0)
        End If
        Return dt
    End Function
    ''' <summary>
    ''' The nation, province and district lists are returned as given, with no leading row.
    ''' </summary>
    Public Function getListNation() As DataTable
        Dim Dal As New DALLS_Provinces
        Dim dt As DataTable = Dal.getListNation()
        Return dt
    End Function
    Public Function getListProvince() As DataTable
        Dim Dal As New DALDistrict
        Dim dt As DataTable = Dal.getListProvince()
        Return dt
    End Function
    Public Function getListDistrict() As DataTable
        Dim Dal As New DALLS_Objects
        Return Dal.getListDistrict()

    End Function
    ''' <summary>
    ''' Delegates to DALPR_Object_Contact.UPDATE, passing Nothing as its first argument.
    ''' </summary>
    Public Function UpdateObject_Contact(ByVal m As Model.MLS_Contacts) As Boolean
        Dim Dal As New DALPR_Object_Contact
        Return Dal.UPDATE(Nothing, m)
    End Function

End Class
