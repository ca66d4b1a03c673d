' Saves, deletes and reads an employee discount header together with its detail and level lists,
' which DALPR_Employee_DiscountDetail and DALPR_Employee_DiscountLevel handle. Saving writes the
' header first. It then replaces each child list by deleting all rows under the header's ID and
' inserting the supplied list, with every child stamped with that ID. If a child step fails after
' a newly inserted header, the header is deleted again, but after an update the header is kept as
' written. Loading reads the header by ID and then fills both child lists from the same ID.
Imports System.Data.SqlClient
Public Class DALPR_Employee_Discount
    Inherits DALSQL

    ''' <summary>
    ''' The statement depends on s_ID and flagEdit. An empty s_ID inserts under a new ID, a
    ''' non-empty s_ID with flagEdit False inserts under the caller's ID, and any other case updates
    ''' the existing row. The method returns False at the first failing step.
    ''' </summary>
    Public Function UPDATEDB(ByVal m As Model.MPR_Employee_Discount, Optional ByVal flagEdit As Boolean = True) As Boolean
        Dim strUpdate As Boolean = False
        Dim SQL As String
        If m.s_ID = "" Then
            m.s_ID = getNewID()
            SQL = "Insert into [PR_Employee_Discount]([s_ID], [s_Employee_ID], [s_Name], [d_FromDate], [d_ToDate], [s_Note], [b_Valid]) "
            SQL &= " values(@s_ID, @s_Employee_ID, @s_Name, @d_FromDate, @d_ToDate, @s_Note, @b_Valid)"
        Else
            If flagEdit = False Then
                SQL = "Insert into [PR_Employee_Discount]([s_ID], [s_Employee_ID], [s_Name], [d_FromDate], [d_ToDate], [s_Note], [b_Valid]) "
                SQL &= " values(@s_ID, @s_Employee_ID, @s_Name, @d_FromDate, @d_ToDate, @s_Note, @b_Valid)"
            Else
                ' Marks the update path so the failure branches below keep the existing header
                ' instead of deleting it.
                strUpdate = True
                SQL = "Update [PR_Employee_Discount] set "
                SQL &= " [s_Employee_ID]=@s_Employee_ID"
                SQL &= ", [s_Name]=@s_Name"
                SQL &= ", [d_FromDate]=@d_FromDate"
                SQL &= ", [d_ToDate]=@d_ToDate"
                SQL &= ", [s_Note]=@s_Note"
                SQL &= ", [b_Valid]=@b_Valid"
                SQL &= " WHERE [s_ID]=@s_ID "
            End If
        End If

        Dim arrPara(7) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", m.s_ID)
        arrPara(1) = New SqlParameter("@s_Employee_ID", m.s_Employee_ID)
        arrPara(2) = New SqlParameter("@s_Name", m.s_Name)
        arrPara(3) = New SqlParameter("@d_FromDate", m.d_FromDate)
        arrPara(4) = New SqlParameter("@d_ToDate", m.d_ToDate)
        arrPara(5) = New SqlParameter("@s_Note", m.s_Note)
        arrPara(6) = New SqlParameter("@i_Ordinal", m.i_Ordinal)
        arrPara(7) = New SqlParameter("@b_Valid", m.b_Valid)

        If execSQL(SQL, arrPara) = True Then

            ' The delete runs even for a brand-new header, which makes the saved children exactly
            ' the lists on the model.
            Dim _chanedle As New DALPR_Employee_DiscountDetail
            If _chanedle.DELETEDB(m.s_ID) = False Then
                If strUpdate = False Then
                    Me.DELETEDB(m.s_ID)
                End If
                Return False
            End If
            ' A Nothing list leaves the header with no detail rows, since the delete above has
            ' already run. Nothing entries inside the list are not stamped with the header ID.
            If m.ArrDiscountDetail Is Nothing = False Then
                For Each mFunc As Model.MPR_Employee_DiscountDetail In m.ArrDiscountDetail
                    If mFunc Is Nothing = False Then
                        mFunc.s_Discount_ID = m.s_ID
                    End If
                Next
                If _chanedle.UPDATEDB(m.ArrDiscountDetail) = False Then
                    If strUpdate = False Then
                        Me.DELETEDB(m.s_ID)
                    End If
                    Return False
                End If
            End If

            ' Levels follow the same pattern: delete everything under m.s_ID, then insert the
            ' model's list. A failure undoes only a fresh insert.
            Dim _chanedle_DiscountLevel As New DALPR_Employee_DiscountLevel
            If _chanedle_DiscountLevel.DELETEDB(m.s_ID) = False Then
                If strUpdate = False Then
                    Me.DELETEDB(m.s_ID)
                End If
                Return False
            End If

            If m.ArrDiscountLevel Is Nothing = False Then
                For Each mFunc As Model.MPR_Employee_DiscountLevel In m.ArrDiscountLevel
                    If mFunc Is Nothing = False Then
                        mFunc.s_Discount_ID = m.s_ID
                    End If
                Next
                If _chanedle_DiscountLevel.UPDATEDB(m.ArrDiscountLevel) = False Then
                    If strUpdate = False Then
                        Me.DELETEDB(m.s_ID)
                    End If
                    Return False
                End If
            End If
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True for an empty ID without querying. Otherwise it returns True only when a
    ''' PR_Employee_Discount row with that ID exists.
    ''' </summary>
    Public Function CheckDuplicate(ByVal s_ID As String) As Boolean
        If s_ID = "" Then
            Return True
        Else
            Dim SQL As String
            SQL = "SELECT * FROM PR_Employee_Discount WHERE s_ID=@s_ID" & vbCr
            Dim arrPara(0) As SqlParameter
            arrPara(0) = New SqlParameter("@s_ID", s_ID)
            Dim dt As DataTable = getTableSQL(SQL, arrPara)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

#Region "--/ DELETEDB /--"
    ''' <summary>
    ''' Deletion goes through sp_Delete_Employee_Discount, and UPDATEDB also calls it to undo a
    ''' fresh insert after a child failure.
    ''' </summary>
    Public Function DELETEDB(ByVal ID As String) As Boolean
        If CheckDel(ID) = False Then
            Return False
        Else
            Dim SQL As String
            SQL = "Exec sp_Delete_Employee_Discount @s_ID"
            Dim arrPara(0) As SqlParameter
            arrPara(0) = New SqlParameter("@s_ID", ID)
            Return execSQL(SQL, arrPara)
        End If
    End Function
    ''' <summary>
    ''' Returns True for every ID, so DELETEDB always continues to the procedure call.
    ''' </summary>
    Public Function CheckDel(ByVal ID As String) As Boolean
        Return True
    End Function
#End Region

#Region "--/ getList /--"
    ''' <summary>
    ''' Runs the list procedure with an empty parameter array and returns its table unchanged.
    ''' </summary>
    Public Function getList() As DataTable
        Dim SQL As String
        SQL = "Exec sp_getList_Employee_Discount"
        Return getTableSQL(SQL, New SqlParameter() {})
    End Function
#End Region

#Region "--/ getInfo /--"
    ''' <summary>
    ''' If no row matches, the method returns a new, unfilled model and loads no child lists.
    ''' Columns are assigned directly without an IsNull fallback, so a database null in any of them
    ''' fails the conversion. Both child lists are then fetched by the header's s_ID.
    ''' </summary>
    Public Function getInfo(ByVal ID As String) As Model.MPR_Employee_Discount
        Dim SQL As String = "Exec sp_getInfo_Employee_Discount @s_ID"
        Dim arrPara(0) As SqlParameter
        arrPara(0) = New SqlParameter("@s_ID", ID)
        Dim dt As DataTable = getTableSQL(SQL, arrPara)
        Dim m As New Model.MPR_Employee_Discount
        If dt Is Nothing = False Then
            If dt.Rows Is Nothing = False AndAlso dt.Rows.Count > 0 Then
                m.s_ID = dt.Rows(0)("s_ID")
                m.s_Employee_ID = dt.Rows(0)("s_Employee_ID")
                m.s_Name = dt.Rows(0)("s_Name")
                m.d_FromDate = dt.Rows(0)("d_FromDate")
                m.d_ToDate = dt.Rows(0)("d_ToDate")
                m.s_Note = dt.Rows(0)("s_Note")
                m.i_Ordinal = dt.Rows(0)("i_Ordinal")
                m.b_Valid = dt.Rows(0)("b_Valid")

                Dim _chanedle As New DALPR_Employee_DiscountDetail
                m.ArrDiscountDetail = _chanedle.getList(m.s_ID)

                Dim _chanedle_DiscountLevel As New DALPR_Employee_DiscountLevel
                m.ArrDiscountLevel = _chanedle_DiscountLevel.getList(m.s_ID)
            End If
        End If
        Return m
    End Function
#End Region

End Class
