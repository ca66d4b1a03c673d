' Business-layer facade for discount product records, built over four data-access objects: one for
' the main records and three for the enclose and level detail rows. Most methods forward straight
' to the main object. UpdateKM and UPDATEDBLevel replace a detail's child rows in a fixed order:
' delete every existing row for the detail ID, stamp that ID on each incoming item, then save the
' list. If the delete returns False, nothing is saved. Errors from all four objects go through one
' handler into _errorRaise.
Imports TorbeVia.Model
Imports TorbeVia.DAL
Imports System.Collections.Generic
Imports System.Data

Public Class BDiscount_Product
    Dim WithEvents cls As New DALLS_Discount_Product
    Dim WithEvents clsPr As new DALPR_Discount_ProductDetail
    Dim WithEvents clsPrKM As new DALPR_Discount_ProductDetail_Enclose
    Dim WithEvents clsLevel As new DALPR_Discount_ProductDetail_Level
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' One handler serves all four data objects, so a subscriber to _errorRaise cannot tell which
    ''' object sent the message.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error, clsPr._error, clsPrKM._error, clsLevel._error
        RaiseEvent _errorRaise(message)
    End Sub

    Public Function ImportLevel(ByVal ID As String, ByVal tbData As DataTable) As Boolean
        Return cls.ImportLevel(ID, tbData)
    End Function
    Public Function ImportHangKM_Kemtheo(ByVal ID As String, ByVal tb As DataTable) As Boolean
        Return cls.ImportHangKM_Kemtheo(ID, tb)
    End Function

    Public Function UPDATEDB(ByVal m As MLS_Discount_Product) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function checkDulicate(ByVal m As MLS_Discount_Product) As Boolean
        Return cls.checkDulicate(m)
    End Function
    Public Function getList() As DataTable
        Return cls.getList
    End Function
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(fromDate, toDate)
    End Function

   
    Public Function getListArr() As IList(Of MLS_Discount_Product)
        Return cls.getListArr
    End Function
    Public Function getListArr(ByVal fromDate As Date, ByVal toDate As Date) As IList(Of MLS_Discount_Product)
        Return cls.getListArr(fromDate, toDate)
    End Function
    ''' <summary>
    ''' fullInfo is passed on unchanged, and the data class decides how much of the record to load.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean) As MLS_Discount_Product
        Return cls.getInfo(ID, fullInfo)
    End Function
    Public Function LoadInfoProduct(ByVal ID As String) As DataTable
        Return cls.LoadInfoProduct(ID)
    End Function
    Public Function getListGroup() As DataTable
        Return cls.getListGroup
    End Function
    Public Function GetProductLevel(ByVal s_ID As String) As DataTable
        Return cls.GetProductLevel(s_ID)
    End Function
    Public Function GetProductEnclose(ByVal s_ID As String, ByVal s_Product_ID As String) As DataTable
        Return cls.GetProductEnclose(s_ID, s_Product_ID)
    End Function


    Public Function UpdateKM(ByVal Detail_ID As String, ByVal ArrKM As IList(Of MPR_Discount_ProductDetail_Enclose)) As Boolean
        ' Deleting first makes the saved list replace the old rows rather than add to them.
        If (clsPrKM.DELETEDB(Detail_ID, True)) Then
            ' Sets s_DiscountDetail_ID on each caller-supplied item in place, so the caller's
            ' objects carry Detail_ID afterwards. An empty list leaves the detail with no enclose
            ' rows once the delete has succeeded.
            For Each Khuyenmai As MPR_Discount_ProductDetail_Enclose In ArrKM
                Khuyenmai.s_DiscountDetail_ID = Detail_ID
            Next
            Return clsPrKM.UPDATEDB(ArrKM, True)
        Else
            Return False
        End If
    End Function

    Public Function getInfoKM(ByVal Detail_ID As String) As IList(Of MPR_Discount_ProductDetail_Enclose)
        Return clsPrKM.getInfo(Detail_ID, True)
    End Function

    '--------------LEVEL--------------------------

    Public Function Delete_Item_Level(ByVal s_ID As String) As  Boolean
        Return clsLevel.Delete_Item(s_ID, True)
    End Function

    ''' <summary>
    ''' Despite its name, this deletes a single enclose row by that row's own ID, not all rows of a
    ''' detail.
    ''' </summary>
    Public Function detail_Item_KM(ByVal s_ID As String) As  Boolean
        Return clsPrKM.DELETEDB_Item(s_ID, True)
    End Function
    Public Function UPDATEDBLevel(ByVal Detail_ID As String, ByVal ArrLV As IList(Of MPR_Discount_ProductDetail_Level)) As Boolean
        ' Uses the same delete, stamp and save order as UpdateKM, applied to level rows.
        If (clsLevel.DELETEDB(Detail_ID, True)) Then
            For Each Level As MPR_Discount_ProductDetail_Level In ArrLV
                Level.s_DiscountDetail_ID = Detail_ID
            Next
            Return clsLevel.UPDATEDB(ArrLV, True)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces one level row: the row matching it.s_ID is deleted, then written again with
    ''' Detail_ID as its parent. For this reason it.s_ID must already be set.
    ''' </summary>
    Public Function UPDATEDBItemLevel(ByVal Detail_ID As String, ByVal it As MPR_Discount_ProductDetail_Level) As Boolean
        If (clsLevel.Delete_Item(it.s_ID, True)) Then
                it.s_DiscountDetail_ID = Detail_ID
                Return clsLevel.UPDATE_Item(it, True)
        Else
            Return False
        End If
    End Function

   
    Public Function getInfoLevel(ByVal Detail_ID As String) As IList(Of MPR_Discount_ProductDetail_Level)
        Return clsLevel.getInfo(Detail_ID, True)
    End Function

 
End Class
