' Holds one product record as a mutable set of get/set properties. No property validates, converts
' or derives a value, so each read returns the last value stored or the field's initializer.
' Scalars start at zero, an empty string or a fixed Boolean. ArrPrice, ArrMakeProduct and ArrColor
' start as empty lists, while ArrPackage, ArrUnitPrice, ArrUnit and Photo start as Nothing.
' dt_Create and dt_LastUpdate take the clock time when the instance is constructed, and properties
' can otherwise be set in any order.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Public Class MProduct
#Region "DisEmp"
    ''' <summary>
    ''' DisEmp starts at 0 and is stored exactly as given; nothing here limits its range, so
    ''' negative or very large values pass through unchanged.
    ''' </summary>
    Private _DisEmp As Double = 0
    Public Property DisEmp() As Double
        Get
            Return _DisEmp
        End Get
        Set(ByVal value As Double)
            _DisEmp = value
        End Set
    End Property
#End Region
#Region "i_Netweight"
    ''' <summary>
    ''' i_Netweight and i_Grossweight are independent fields; the class does not compare them, so
    ''' any rule about which must be larger is left to callers.
    ''' </summary>
    Private m_i_Netweight As Double = 0
    Public Property i_Netweight() As Double
        Get
            Return m_i_Netweight
        End Get
        Set(ByVal value As Double)
            m_i_Netweight = value
        End Set
    End Property
#End Region
#Region "i_Grossweight"
    Private m_i_Grossweight As Double = 0
    Public Property i_Grossweight() As Double
        Get
            Return m_i_Grossweight
        End Get
        Set(ByVal value As Double)
            m_i_Grossweight = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' These are the backing fields for s_ID and s_Product_ID, which are declared further down.
    ''' Both start as empty strings rather than Nothing, so string comparisons on a fresh instance
    ''' need no null check.
    ''' </summary>
    Private m_s_ID As String = ""
    Private m_s_Product_ID As String = ""
#Region "IsMobi"
    ''' <summary>
    ''' IsMobi defaults to False, so a new instance has it cleared until a caller sets it.
    ''' </summary>
    Private _IsMobi As Boolean = False
    Public Property IsMobi() As Boolean
        Get
            Return _IsMobi
        End Get
        Set(ByVal value As Boolean)
            _IsMobi = value
        End Set
    End Property

#End Region

#Region "IsFromImportExcel"
    ''' <summary>
    ''' The backing field is named _IsFromImport while the property is IsFromImportExcel, so search
    ''' by both names when tracing its use.
    ''' </summary>
    Private _IsFromImport As Boolean = False
    Public Property IsFromImportExcel() As Boolean
        Get
            Return _IsFromImport
        End Get
        Set(ByVal value As Boolean)
            _IsFromImport = value
        End Set
    End Property
#End Region
#Region "UpdateMakeProduct"
    ''' <summary>
    ''' UpdateMakeProduct is one of six flags that default to True, along with b_Visible, isSerial,
    ''' b_IsMaterial, b_isTax and b_Stock. A new instance has all six set unless a caller clears
    ''' them. Every other Boolean in the class starts False.
    ''' </summary>
    Private _UpdateMakeProduct As Boolean = True
    Public Property UpdateMakeProduct() As Boolean
        Get
            Return _UpdateMakeProduct
        End Get
        Set(ByVal value As Boolean)
            _UpdateMakeProduct = value
        End Set
    End Property

#End Region
#Region "f_DiscountBuy"
    ''' <summary>
    ''' f_DiscountBuy is stored separately from f_Discount and f_Discount2; setting one never
    ''' changes the others.
    ''' </summary>
    Private m_f_DiscountBuy As Double = 0.0
    Public Property f_DiscountBuy() As Double
        Get
            Return m_f_DiscountBuy
        End Get
        Set(ByVal value As Double)
            m_f_DiscountBuy = value
        End Set
    End Property
#End Region
#Region "IsUpdate"
    ''' <summary>
    ''' IsUpdate starts False and is never changed by the class itself, so only callers move it to
    ''' True.
    ''' </summary>
    Private m_IsUpdate As Boolean = False
    Public Property IsUpdate() As Boolean
        Get
            Return m_IsUpdate
        End Get
        Set(ByVal value As Boolean)
            m_IsUpdate = value
        End Set
    End Property
#End Region
#Region "b_isSend"
    ''' <summary>
    ''' b_isSend starts False; no setter in this class touches it as a side effect.
    ''' </summary>
    Private m_b_isSend As Boolean = False
    Public Property b_isSend() As Boolean
        Get
            Return m_b_isSend
        End Get
        Set(ByVal value As Boolean)
            m_b_isSend = value
        End Set
    End Property
#End Region


#Region "ItemCode"
    ''' <summary>
    ''' ItemCode is independent of s_ID and s_Product_ID, and the class does not keep them in step.
    ''' </summary>
    Private m_ItemCode As String = ""
    Public Property ItemCode() As String
        Get
            Return m_ItemCode
        End Get
        Set(ByVal value As String)
            m_ItemCode = value
        End Set
    End Property
#End Region

#Region "s_NoteTemp"
    ''' <summary>
    ''' s_NoteTemp is one of four separate note strings, with s_NoteOrder, s_NoteImport and s_Note.
    ''' Each starts empty, and none is copied into another.
    ''' </summary>
    Private m_s_NoteTemp As String = ""
    Public Property s_NoteTemp() As String
        Get
            Return m_s_NoteTemp
        End Get
        Set(ByVal value As String)
            m_s_NoteTemp = value
        End Set
    End Property
#End Region


#Region "s_Level_ID"
    ''' <summary>
    ''' s_Level_ID holds its identifier as a string; an empty string is the unset state, not
    ''' Nothing.
    ''' </summary>
    Private m_s_Level_ID As String = ""
    Public Property s_Level_ID() As String
        Get
            Return m_s_Level_ID
        End Get
        Set(ByVal value As String)
            m_s_Level_ID = value
        End Set
    End Property
#End Region
#Region "s_Color_ID"
    ''' <summary>
    ''' s_Color_ID, the s_Color text and the ArrColor list are three separate members, and nothing
    ''' here keeps them consistent with each other.
    ''' </summary>
    Private m_s_Color_ID As String = ""
    Public Property s_Color_ID() As String
        Get
            Return m_s_Color_ID
        End Get
        Set(ByVal value As String)
            m_s_Color_ID = value
        End Set
    End Property
#End Region
#Region "f_NumEndPro"
    ''' <summary>
    ''' f_NumEndPro is not tied to b_IsEndProduct; either can be set without the other changing.
    ''' </summary>
    Private m_f_NumEndPro As Double = 0
    Public Property f_NumEndPro() As Double
        Get
            Return m_f_NumEndPro
        End Get
        Set(ByVal value As Double)
            m_f_NumEndPro = value
        End Set
    End Property
#End Region
#Region "b_Visible"
    ''' <summary>
    ''' b_Visible defaults to True, so a freshly built product has it set.
    ''' </summary>
    Private m_b_Visible As Boolean = True
    Public Property b_Visible() As Boolean
        Get
            Return m_b_Visible
        End Get
        Set(ByVal value As Boolean)
            m_b_Visible = value
        End Set
    End Property
#End Region
#Region "s_NoteOrder"
    Private m_s_NoteOrder As String = ""
    Public Property s_NoteOrder() As String
        Get
            Return m_s_NoteOrder
        End Get
        Set(ByVal value As String)
            m_s_NoteOrder = value
        End Set
    End Property
#End Region
#Region "s_NoteImport"
    Private m_s_NoteImport As String = ""
    Public Property s_NoteImport() As String
        Get
            Return m_s_NoteImport
        End Get
        Set(ByVal value As String)
            m_s_NoteImport = value
        End Set
    End Property
#End Region
#Region "s_Object_ID"
    Private m_s_Object_ID As String = ""
    Public Property s_Object_ID() As String
        Get
            Return m_s_Object_ID
        End Get
        Set(ByVal value As String)
            m_s_Object_ID = value
        End Set
    End Property
#End Region
#Region "b_IsService"
    ''' <summary>
    ''' b_IsService, b_IsEndProduct and b_IsMaterial are independent Booleans. A new instance has
    ''' b_IsMaterial set and the other two cleared, and nothing prevents more than one being True at
    ''' once.
    ''' </summary>
    Private m_b_IsService As Boolean = False
    Public Property b_IsService() As Boolean
        Get
            Return m_b_IsService
        End Get
        Set(ByVal value As Boolean)
            m_b_IsService = value
        End Set
    End Property
#End Region
#Region "isSerial"
    ''' <summary>
    ''' isSerial defaults to True, unlike most other flags here.
    ''' </summary>
    Private m_isSerial As Boolean = True
    Public Property isSerial() As Boolean
        Get
            Return m_isSerial
        End Get
        Set(ByVal value As Boolean)
            m_isSerial = value
        End Set
    End Property
#End Region
#Region "b_IsEndProduct"
    Private m_b_IsEndProduct As Boolean = False
    Public Property b_IsEndProduct() As Boolean
        Get
            Return m_b_IsEndProduct
        End Get
        Set(ByVal value As Boolean)
            m_b_IsEndProduct = value
        End Set
    End Property
#End Region

#Region "b_IsMaterial"
    Private m_b_IsMaterial As Boolean = True

    Public Property b_IsMaterial() As Boolean
        Get
            Return m_b_IsMaterial
        End Get
        Set(ByVal value As Boolean)
            m_b_IsMaterial = value
        End Set
    End Property
#End Region
#Region "Photo"
    ''' <summary>
    ''' m_Photo has no initializer, so Photo returns Nothing until a caller assigns it;
    ''' dereferencing it on a fresh instance throws NullReferenceException.
    ''' </summary>
    Private m_Photo As MPR_PhotoProducts

    Public Property Photo() As MPR_PhotoProducts
        Get
            Return m_Photo
        End Get
        Set(ByVal value As MPR_PhotoProducts)
            m_Photo = value
        End Set
    End Property
#End Region

    Public Property s_ID() As String
        Get
            Return m_s_ID
        End Get
        Set(ByVal value As String)
            m_s_ID = value
        End Set
    End Property

    Public Property s_Product_ID() As String
        Get
            Return m_s_Product_ID
        End Get
        Set(ByVal value As String)
            m_s_Product_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Dim at class level declares a Private field, so these fields have the same access as the
    ''' ones declared with Private above.
    ''' </summary>
    Dim m_s_Name As String = ""
    Public Property s_Name() As String
        Get
            Return m_s_Name
        End Get
        Set(ByVal value As String)
            m_s_Name = value
        End Set
    End Property
#Region "NameEng"
    ''' <summary>
    ''' NameEng is stored apart from s_Name and s_SName; setting one name does not fill the others.
    ''' </summary>
    Private _NameEng As String = ""
    Public Property NameEng() As String
        Get
            Return _NameEng
        End Get
        Set(ByVal value As String)
            _NameEng = value
        End Set
    End Property
#End Region
    Dim m_s_SName As String = ""
    Public Property s_SName() As String
        Get
            Return m_s_SName
        End Get
        Set(ByVal value As String)
            m_s_SName = value
        End Set
    End Property


    Dim m_s_Unit As String = ""
    Public Property s_Unit() As String
        Get
            Return m_s_Unit
        End Get
        Set(ByVal value As String)
            m_s_Unit = value
        End Set
    End Property

    ''' <summary>
    ''' m_UnitPurchase and m_UnitPrice are Decimal, while f_UnitPrice further down is a Double.
    ''' Copying between them is a type conversion. For example, a Decimal of 0.1 becomes the nearest
    ''' Double, which is not exactly 0.1.
    ''' </summary>
    Dim m_m_UnitPurchase As Decimal = 0
    Public Property m_UnitPurchase() As Decimal
        Get
            Return m_m_UnitPurchase
        End Get
        Set(ByVal value As Decimal)
            m_m_UnitPurchase = value
        End Set
    End Property


    Dim m_m_UnitPrice As Decimal = 0
    Public Property m_UnitPrice() As Decimal
        Get
            Return m_m_UnitPrice
        End Get
        Set(ByVal value As Decimal)
            m_m_UnitPrice = value
        End Set
    End Property

    Dim m_s_Specification As String = ""
    Public Property s_Specification() As String
        Get
            Return m_s_Specification
        End Get
        Set(ByVal value As String)
            m_s_Specification = value
        End Set
    End Property

    Dim m_s_Quantification As String = ""
    Public Property s_Quantification() As String
        Get
            Return m_s_Quantification
        End Get
        Set(ByVal value As String)
            m_s_Quantification = value
        End Set
    End Property
    Dim m_s_Color As String = ""
    Public Property s_Color() As String
        Get
            Return m_s_Color
        End Get
        Set(ByVal value As String)
            m_s_Color = value
        End Set
    End Property

    ''' <summary>
    ''' f_MinInstock and f_MaxInstock both start at 0 and are not checked against each other, so a
    ''' minimum above the maximum is accepted as given.
    ''' </summary>
    Dim m_f_MinInstock As Double = 0
    Public Property f_MinInstock() As Double
        Get
            Return m_f_MinInstock
        End Get
        Set(ByVal value As Double)
            m_f_MinInstock = value
        End Set
    End Property

    Dim m_f_MaxInstock As Double = 0
    Public Property f_MaxInstock() As Double
        Get
            Return m_f_MaxInstock
        End Get
        Set(ByVal value As Double)
            m_f_MaxInstock = value
        End Set
    End Property

#Region "f_Discount"
    Private m_f_Discount As Double = 0
    Public Property f_Discount() As Double
        Get
            Return m_f_Discount
        End Get
        Set(ByVal value As Double)
            m_f_Discount = value
        End Set
    End Property
#End Region
#Region "Discount2"
    ''' <summary>
    ''' _fDis2 is the backing field for f_Discount2, which sits beside f_Discount and f_DiscountBuy.
    ''' </summary>
    Private _fDis2 As Double = 0
    Public Property f_Discount2() As Double
        Get
            Return _fDis2
        End Get
        Set(ByVal value As Double)
            _fDis2 = value
        End Set
    End Property
#End Region

    Dim m_s_Note As String = ""
    Public Property s_Note() As String
        Get
            Return m_s_Note
        End Get
        Set(ByVal value As String)
            m_s_Note = value
        End Set
    End Property

    ''' <summary>
    ''' i_Ordinal is declared Decimal, so it can hold fractional values such as 1.5 even though it
    ''' uses the i_ prefix.
    ''' </summary>
    Dim m_i_Ordinal As Decimal = 0
    Public Property i_Ordinal() As Decimal
        Get
            Return m_i_Ordinal
        End Get
        Set(ByVal value As Decimal)
            m_i_Ordinal = value
        End Set
    End Property

    Dim m_s_ProductGroupID As String = ""
    Public Property s_ProductGroupID() As String
        Get
            Return m_s_ProductGroupID
        End Get
        Set(ByVal value As String)
            m_s_ProductGroupID = value
        End Set
    End Property
#Region "i_nOrverDate"
    ''' <summary>
    ''' i_nOrverDate is an Integer starting at 0; any fractional value assigned to it is converted
    ''' by the caller.
    ''' </summary>
    Dim m_i_nOrverDate As Integer = 0
    Public Property i_nOrverDate() As Integer
        Get
            Return m_i_nOrverDate
        End Get
        Set(ByVal value As Integer)
            m_i_nOrverDate = value
        End Set
    End Property
#End Region
#Region "f_taxImport"
    ''' <summary>
    ''' f_taxImport, f_taxExcise and f_taxVAT each default to 0 and are only stored. The class
    ''' computes no tax from them.
    ''' </summary>
    Dim m_f_taxImport As Double = 0
    Public Property f_taxImport() As Double
        Get
            Return m_f_taxImport
        End Get
        Set(ByVal value As Double)
            m_f_taxImport = value
        End Set
    End Property
#End Region

#Region "f_taxExcise"
    Dim m_f_taxExcise As Double = 0
    Public Property f_taxExcise() As Double
        Get
            Return m_f_taxExcise
        End Get
        Set(ByVal value As Double)
            m_f_taxExcise = value
        End Set
    End Property
#End Region

#Region "f_taxVAT"
    Dim m_f_taxVAT As Double = 0
    Public Property f_taxVAT() As Double
        Get
            Return m_f_taxVAT
        End Get
        Set(ByVal value As Double)
            m_f_taxVAT = value
        End Set
    End Property
#End Region
#Region "b_isTax"
    ''' <summary>
    ''' b_isTax defaults to True regardless of the three tax values above; the class never derives
    ''' it from them.
    ''' </summary>
    Dim m_b_isTax As Boolean = True
    Public Property b_isTax() As Boolean
        Get
            Return m_b_isTax
        End Get
        Set(ByVal value As Boolean)
            m_b_isTax = value
        End Set
    End Property
#End Region
#Region "ArrPackage"
    ''' <summary>
    ''' m_ArrPackage has no initializer, so ArrPackage is Nothing on a new instance. Callers must
    ''' assign a list before calling Add or iterating, or a NullReferenceException follows.
    ''' </summary>
    Dim m_ArrPackage As IList(Of MPR_Package)
    Public Property ArrPackage() As IList(Of MPR_Package)
        Get
            Return m_ArrPackage
        End Get
        Set(ByVal value As IList(Of MPR_Package))
            m_ArrPackage = value
        End Set
    End Property
#End Region
#Region "ArrUnitPrice"
    ''' <summary>
    ''' ArrUnitPrice also starts as Nothing, with the same precondition as ArrPackage.
    ''' </summary>
    Dim m_ArrUnitPrice As IList(Of MPR_Product_UnitPrices)
    Public Property ArrUnitPrice() As IList(Of MPR_Product_UnitPrices)
        Get
            Return m_ArrUnitPrice
        End Get
        Set(ByVal value As IList(Of MPR_Product_UnitPrices))
            m_ArrUnitPrice = value
        End Set
    End Property
#End Region
#Region "ArrPrice"
    ''' <summary>
    ''' ArrPrice starts as an empty List, so callers can add to it at once. The setter stores the
    ''' caller's list reference, so later changes made through that reference show here. Assigning
    ''' Nothing replaces the empty list.
    ''' </summary>
    Dim m_ArrPrice As IList(Of MPR_PriceLevel_Detail) = New List(Of MPR_PriceLevel_Detail)
    Public Property ArrPrice() As IList(Of MPR_PriceLevel_Detail)
        Get
            Return m_ArrPrice
        End Get
        Set(ByVal value As IList(Of MPR_PriceLevel_Detail))
            m_ArrPrice = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Collections.Generic.IList is the same type as the IList used elsewhere, because System is
    ''' imported. ArrUnit starts as Nothing.
    ''' </summary>
    Dim m_ArrUnit As Collections.Generic.IList(Of MPR_Product_Units)
    Public Property ArrUnit() As Collections.Generic.IList(Of MPR_Product_Units)
        Get
            Return m_ArrUnit
        End Get
        Set(ByVal value As Collections.Generic.IList(Of MPR_Product_Units))
            m_ArrUnit = value
        End Set
    End Property

    ''' <summary>
    ''' ArrMakeProduct starts as an empty list; the setter accepts any list, including Nothing.
    ''' </summary>
    Dim m_ArrMakeProduct As Collections.Generic.IList(Of MPR_MakeProduct) = New Collections.Generic.List(Of MPR_MakeProduct)

    Public Property ArrMakeProduct() As Collections.Generic.IList(Of MPR_MakeProduct)
        Get
            Return m_ArrMakeProduct
        End Get
        Set(ByVal value As Collections.Generic.IList(Of MPR_MakeProduct))
            m_ArrMakeProduct = value
        End Set
    End Property
    ''' <summary>
    ''' ArrColor starts as an empty list and is not linked to s_Color or s_Color_ID.
    ''' </summary>
    Dim m_ArrColor As IList(Of MPR_Product_Color) = New List(Of MPR_Product_Color)
    Public Property ArrColor() As IList(Of MPR_Product_Color)
        Get
            Return m_ArrColor
        End Get
        Set(ByVal value As IList(Of MPR_Product_Color))
            m_ArrColor = value
        End Set
    End Property
#Region "f_TemplNum"
    ''' <summary>
    ''' f_TemplNum is a plain stored Double starting at 0.
    ''' </summary>
    Dim m_f_TemplNum As Double = 0
    Public Property f_TemplNum() As Double
        Get
            Return m_f_TemplNum
        End Get
        Set(ByVal value As Double)
            m_f_TemplNum = value
        End Set
    End Property
#End Region
#Region "b_Stock"
    ''' <summary>
    ''' b_Stock defaults to True.
    ''' </summary>
    Dim m_b_Stock As Boolean = True
    Public Property b_Stock() As Boolean
        Get
            Return m_b_Stock
        End Get
        Set(ByVal value As Boolean)
            m_b_Stock = value
        End Set
    End Property
#End Region
#Region "f_UnitPrice"
    ''' <summary>
    ''' f_UnitPrice is a Double kept separate from the Decimal m_UnitPrice, so the two can hold
    ''' different values at the same time.
    ''' </summary>
    Private m_f_UnitPrice As Double = 0
    Public Property f_UnitPrice() As Double
        Get
            Return m_f_UnitPrice
        End Get
        Set(ByVal value As Double)
            m_f_UnitPrice = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' s_UserCreate starts empty; the class never fills it.
    ''' </summary>
    Dim m_s_UserCreate As String = ""
    Public Property s_UserCreate() As String
        Get
            Return m_s_UserCreate
        End Get
        Set(ByVal value As String)
            m_s_UserCreate = value
        End Set
    End Property

    ''' <summary>
    ''' Now is evaluated once when each instance is constructed, in local time. For example, an
    ''' object built at 10:00 and filled from stored data at 10:05 keeps 10:00 until dt_Create is
    ''' assigned.
    ''' </summary>
    Dim m_dt_Create As DateTime = Now
    Public Property dt_Create() As DateTime
        Get
            Return m_dt_Create
        End Get
        Set(ByVal value As DateTime)
            m_dt_Create = value
        End Set
    End Property
    ''' <summary>
    ''' s_UserEdit is never updated by the class when other properties change.
    ''' </summary>
    Dim m_s_UserEdit As String = ""
    Public Property s_UserEdit() As String
        Get
            Return m_s_UserEdit
        End Get
        Set(ByVal value As String)
            m_s_UserEdit = value
        End Set
    End Property

    ''' <summary>
    ''' dt_LastUpdate also takes Now at construction and is not refreshed by any setter here, so
    ''' edits leave it unchanged unless callers set it.
    ''' </summary>
    Dim m_dt_LastUpdate As DateTime = Now
    Public Property dt_LastUpdate() As DateTime
        Get
            Return m_dt_LastUpdate
        End Get
        Set(ByVal value As DateTime)
            m_dt_LastUpdate = value
        End Set
    End Property

End Class
