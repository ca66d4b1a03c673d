''' <summary>
''' Language of the program (ModMain.m_Lang): 1 is Vietnamese, the language the screens are built in.
''' The screens name it in several ways.
''' </summary>
Public Enum Language
    VN = 1
    VIE = 1
End Enum
Public Enum Lang
    VN = 1
End Enum
Public Enum e_Lang
    VN = 1
End Enum
Public Enum eLanguage
    VN = 1
End Enum
Public Enum enumLANG
    VN = 1
End Enum
Public Enum EnumLanguage
    VN = 1
End Enum
Public Enum TypeLanguate
    vn = 1
End Enum
Public Enum FormLanguage
    VIETNAMESE = 1
End Enum

''' <summary>
''' Function numbers of the rights table (PR_FunRight.FuncID), as frmMain checks them.
''' </summary>
Public Enum eFunction
    BrandProducts = 8
    Products = 10
End Enum
Public Enum TYFUNCTION
    PRODUCT = 10
End Enum
Public Enum enumFunc
    FmNewObject = 11
    FmNewPaymentTerm = 24
    FmNewEmployee = 27
End Enum
Public Enum FuncEnum
    NhanVien = 27
End Enum
Public Enum ModuleID
    Mod_NewEmployeeInfor = 27
End Enum
Public Enum Main_Message
    OtherInput = 21
    Currency = 25
End Enum
Public Enum FuncSale
    EditPrice = 78
    EditDiscount = 82
End Enum
Public Enum TypePermitFunc
    DEL_NewIncome = 32
End Enum
Public Enum NumFunctions
    LevelProductDef = 70
End Enum
Public Enum FunctionID
    Incoming = 38
End Enum

''' <summary>Help topics for OpenHelp.</summary>
Public Enum eHelpTopic
    Product = 10
End Enum

''' <summary>FrmObject's filter: 1 lists the customers.</summary>
Public Enum Vis
    Yes = 1
End Enum

''' <summary>
''' Kinds of work (MaNghiepVu) in the head-office download log that frmAlarmList replays:
''' O_ sales papers, PO_ purchase papers, DW_ downloaded lists.
''' </summary>
Public Enum VNGHIEPVUTRANSHQ
    O_Quatation = 1
    O_Docket = 2
    O_Order = 3
    O_OrderReturn = 4
    PO_Docket = 5
    PO_Import = 6
    PO_Order = 7
    PO_Stock = 8
    DW_OtherCome = 9
    DW_OtherSpend = 10
    DW_PaymentImport = 11
    DW_PaymentOrder = 12
    DW_Currency = 13
    DW_Bank = 14
    DW_PaymentTerm = 15
    DW_ProductGroup = 16
    DW_ProductType = 17
    DW_Product = 18
    DW_Employee = 19
    DW_GroupObject = 20
    DW_Object = 21
    DW_PriceLevel = 22
End Enum

''' <summary>Message numbers (tblLangMsg) of frmAlarmList.</summary>
Public Enum VMSG
    msg_0022 = 22
    msg_0023 = 23
    msg_0024 = 24
    msg_0025 = 25
    msg_0026 = 26
    msg_0027 = 27
    msg_0028 = 28
    msg_0029 = 29
    msg_0030 = 30
    msg_0031 = 31
    msg_0032 = 32
    msg_0033 = 33
    msg_0034 = 34
    msg_0035 = 35
    msg_0038 = 38
End Enum

''' <summary>Message and event text numbers (tblLangMsg, tblLangEvent) of the purchase import.</summary>
Public Enum MsgText
    txtPayment = 1
    txtPaymentSpend = 2
    txtDeposit = 3
    txtError1 = 4
    txtError2 = 5
    txtEpdate = 6
    txtAddNew = 7
End Enum

Public Module mdlConst
    Public Const Lang_MsgCode_UpdateUnSuccess As Integer = 1
End Module

''' <summary>Kinds of system message.</summary>
Public Class clsSysError
    Public Enum TypeError
        InValidate = 1
    End Enum
End Class
