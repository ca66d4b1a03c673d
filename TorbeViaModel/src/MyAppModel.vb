''' <summary>
''' Defines eight small data-carrier classes, each a set of read-write properties over private
''' fields with no logic or validation. POModel groups header values with a List of PODetailModel
''' lines. Its list field starts as Nothing, so a caller must assign a list before adding lines, and
''' its Total is stored rather than summed from the lines. Most fields here have no initializer, so
''' strings start as Nothing rather than empty. The exceptions are ItemModel.ItemUnit, which starts
''' as the string "-1", and RouterModel, whose fields start at 0 and an empty string. RevenueModel's
''' Ordinal property reads and writes m_STT.
''' </summary>
Public Class ClientModel
    Private m_ID As String
    Private m_ClientCode As String
    Private m_FullName As String
    Private m_Phone As String
    Private m_Address As String
    Public Property ID As String
        Get
            Return m_ID
        End Get
        Set(ByVal value As String)
            m_ID = value
        End Set
    End Property
    Public Property ClientCode As String
        Get
            Return m_ClientCode
        End Get
        Set(ByVal value As String)
            m_ClientCode = value
        End Set
    End Property
    Public Property FullName As String
        Get
            Return m_FullName
        End Get
        Set(ByVal value As String)
            m_FullName = value
        End Set
    End Property
    Public Property Phone As String
        Get
            Return m_Phone
        End Get
        Set(ByVal value As String)
            m_Phone = value
        End Set
    End Property
    Public Property Address As String
        Get
            Return m_Address
        End Get
        Set(ByVal value As String)
            m_Address = value
        End Set
    End Property
End Class
Public Class InDebtModel
    Private m_Code As String
    Private m_CreateDate As Date
    Private m_ClientName As String
    Private m_Total As Double
    Public Property Code As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            m_Code = value
        End Set
    End Property
    Public Property CreateDate As Date
        Get
            Return m_CreateDate
        End Get
        Set(ByVal value As Date)
            m_CreateDate = value
        End Set
    End Property
    Public Property ClientName As String
        Get
            Return m_ClientName
        End Get
        Set(ByVal value As String)
            m_ClientName = value
        End Set
    End Property
    Public Property Total As Double
        Get
            Return m_Total
        End Get
        Set(ByVal value As Double)
            m_Total = value
        End Set
    End Property
End Class
Public Class ItemModel
    Private m_ItemId As String
    Private m_ItemCode As String
    Private m_ItemName As String
    Private m_ItemUnit As String = "-1"
    Private m_ItemBuy As Double
    Private m_ItemSale As Double
    Public Property ItemId As String
        Get
            Return m_ItemId
        End Get
        Set(ByVal value As String)
            m_ItemId = value
        End Set
    End Property
    Public Property ItemCode As String
        Get
            Return m_ItemCode
        End Get
        Set(ByVal value As String)
            m_ItemCode = value
        End Set
    End Property
    Public Property ItemName As String
        Get
            Return m_ItemName
        End Get
        Set(ByVal value As String)
            m_ItemName = value
        End Set
    End Property
    Public Property ItemUnit As String
        Get
            Return m_ItemUnit
        End Get
        Set(ByVal value As String)
            m_ItemUnit = value
        End Set
    End Property
    Public Property ItemBuy As Double
        Get
            Return m_ItemBuy
        End Get
        Set(ByVal value As Double)
            m_ItemBuy = value
        End Set
    End Property
    Public Property ItemSale As Double
        Get
            Return m_ItemSale
        End Get
        Set(ByVal value As Double)
            m_ItemSale = value
        End Set
    End Property
End Class
Public Class OrderModel
    Private m_ID As String
    Private m_Code As String
    Private m_CreateDate As Date
    Private m_Total As Double
    Public Property ID As String
        Get
            Return m_ID
        End Get
        Set(ByVal value As String)
            m_ID = value
        End Set
    End Property
    Public Property Code As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            m_Code = value
        End Set
    End Property
    Public Property CreateDate As Date
        Get
            Return m_CreateDate
        End Get
        Set(ByVal value As Date)
            m_CreateDate = value
        End Set
    End Property
    Public Property Total As Double
        Get
            Return m_Total
        End Get
        Set(ByVal value As Double)
            m_Total = value
        End Set
    End Property
End Class
Public Class POModel
    Private m_POCode As String
    Private m_ClientId As String
    Private m_EmpId As String
    Private m_UserId As String
    Private m_Total As Double
    Private m_Note As String
    Private m_lstItem As List(Of PODetailModel)
    Public Property Code As String
        Get
            Return m_POCode
        End Get
        Set(ByVal value As String)
            m_POCode = value
        End Set
    End Property
    Public Property ClientId As String
        Get
            Return m_ClientId
        End Get
        Set(ByVal value As String)
            m_ClientId = value
        End Set
    End Property
    Public Property EmpId As String
        Get
            Return m_EmpId
        End Get
        Set(ByVal value As String)
            m_EmpId = value
        End Set
    End Property
    Public Property UserId As String
        Get
            Return m_UserId
        End Get
        Set(ByVal value As String)
            m_UserId = value
        End Set
    End Property
    Public Property Total As Double
        Get
            Return m_Total
        End Get
        Set(ByVal value As Double)
            m_Total = value
        End Set
    End Property
    Public Property Note As String
        Get
            Return m_Note
        End Get
        Set(ByVal value As String)
            m_Note = value
        End Set
    End Property
    Public Property lstItem As List(Of PODetailModel)
        Get
            Return m_lstItem
        End Get
        Set(ByVal value As List(Of PODetailModel))
            m_lstItem = value
        End Set
    End Property
End Class
Public Class PODetailModel
    Private m_ItemId As String
    Private m_ItemCode As String
    Private m_ItemName As String
    Private m_ItemUnit As String
    Private m_ItemPrice As Double
    Private m_ItemQty As Double
    Private m_ItemNote As String
    Public Property ItemId As String
        Get
            Return m_ItemId
        End Get
        Set(ByVal value As String)
            m_ItemId = value
        End Set
    End Property
    Public Property ItemCode As String
        Get
            Return m_ItemCode
        End Get
        Set(ByVal value As String)
            m_ItemCode = value
        End Set
    End Property
    Public Property ItemName As String
        Get
            Return m_ItemName
        End Get
        Set(ByVal value As String)
            m_ItemName = value
        End Set
    End Property
    Public Property ItemUnit As String
        Get
            Return m_ItemUnit
        End Get
        Set(ByVal value As String)
            m_ItemUnit = value
        End Set
    End Property
    Public Property ItemPrice As Double
        Get
            Return m_ItemPrice
        End Get
        Set(ByVal value As Double)
            m_ItemPrice = value
        End Set
    End Property
    Public Property ItemQty As Double
        Get
            Return m_ItemQty
        End Get
        Set(ByVal value As Double)
            m_ItemQty = value
        End Set
    End Property
    Public Property ItemNote As String
        Get
            Return m_ItemNote
        End Get
        Set(ByVal value As String)
            m_ItemNote = value
        End Set
    End Property
End Class
Public Class RevenueModel
    Private m_STT As Integer
    Private m_Code As String
    Private m_SaleDate As Date
    Private m_ClientName As String
    Private m_Total As Double
    Private m_State As String
    Public Property Ordinal As Integer
        Get
            Return m_STT
        End Get
        Set(ByVal value As Integer)
            m_STT = value
        End Set
    End Property
    Public Property Code As String
        Get
            Return m_Code
        End Get
        Set(ByVal value As String)
            m_Code = value
        End Set
    End Property
    Public Property SaleDate As Date
        Get
            Return m_SaleDate
        End Get
        Set(ByVal value As Date)
            m_SaleDate = value
        End Set
    End Property
    Public Property ClientName As String
        Get
            Return m_ClientName
        End Get
        Set(ByVal value As String)
            m_ClientName = value
        End Set
    End Property
    Public Property Total As Double
        Get
            Return m_Total
        End Get
        Set(ByVal value As Double)
            m_Total = value
        End Set
    End Property
    Public Property State As String
        Get
            Return m_State
        End Get
        Set(ByVal value As String)
            m_State = value
        End Set
    End Property
End Class
Public Class RouterModel
    Private m_Id As Integer = 0
    Private m_RouterName As String = ""
    Public Property RouterId As Integer
        Get
            Return m_Id
        End Get
        Set(ByVal value As Integer)
            m_Id = value
        End Set
    End Property
    Public Property RouterName As String
        Get
            Return m_RouterName
        End Get
        Set(ByVal value As String)
            m_RouterName = value
        End Set
    End Property
End Class
