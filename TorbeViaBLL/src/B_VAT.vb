' Pass-through business layer over one DAL_VAT per instance, grouping the DAL's calls on M_Hoadon
' records and their details, SoHD values, print and upload flags, and WriteEvent. Each method
' returns the DAL result unchanged and adds no validation. Checks such as CheckIsUpload,
' CheckIsDel, CheckIsPrint or TrungHD therefore run only when a caller invokes them before the
' matching update or delete. DAL _error messages are re-raised as _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model

Public Class B_VAT
    ''' <summary>
    ''' The field is built with the object and held WithEvents, so cls__error is wired to this
    ''' instance and each B_VAT owns its own DAL_VAT.
    ''' </summary>
    Private WithEvents cls As New DAL_VAT
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function PaymentTax() As DataTable
        Return cls.PaymentTax
    End Function
    Public Function getProductDetail(ByVal arrNumber As String) As DataTable
        Return cls.getProductDetail(arrNumber)
    End Function
    Public Function getList(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getList(fromDate, toDate)
    End Function
    Public Function getDetail(ByVal ID As String) As DataTable
        Return cls.getDetail(ID)
    End Function
    ''' <summary>
    ''' fullInfo is forwarded as given; the wrapper does not decide how much of the M_Hoadon gets
    ''' filled.
    ''' </summary>
    Public Function getInfo(ByVal ID As String, ByVal fullInfo As Boolean) As Model.M_Hoadon
        Return cls.getInfo(ID, fullInfo)
    End Function
    Public Function DeleteDB(ByVal ID As String) As Boolean
        Return cls.DeleteDB(ID)
    End Function
    Public Function FindMCCQThue(ByVal Number_ID As String) As String
        Return cls.FindMCCQThue(Number_ID)
    End Function
    Public Function UPDATEDB(ByVal m As M_Hoadon) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function getHoaDonVAT(ByVal ID As String, ByVal s_ID As String) As String
        Return cls.getHoaDonVAT(ID, s_ID)
    End Function
    Public Function CheckAdjust(ByVal ID As String) As String
        Return cls.CheckAdjust(ID)
    End Function
    Public Function UpdateMCCQThue(ByVal ID As String, ByVal MCCQThue As String, ByVal ErrThue As String) As Boolean
        Return cls.UpdateMCCQThue(ID, MCCQThue, ErrThue)
    End Function
    ''' <summary>
    ''' The three strings go to the DAL untouched: the wrapper neither parses JsonData nor trims
    ''' response.
    ''' </summary>
    Public Function WriteEvent(ByVal JsonData As String, ByVal response As String, ByVal Note As String) As Boolean
        Return cls.WriteEvent(JsonData, response, Note)
    End Function
    Public Function getDetailDramevia(ByVal s_ID As String) As DataTable
        Return cls.getDetailDramevia(s_ID)
    End Function
    Public Function getUploadDramevia(ByVal s_ID As String) As DataTable
        Return cls.getUploadDramevia(s_ID)
    End Function
    Public Function UpdateSoHD(ByVal ID As String, ByVal SoHD As String) As Boolean
        Return cls.UpdateSoHD(ID, SoHD)
    End Function

    ''' <summary>
    ''' Eight values go to the DAL in this order. A caller that omits MCCQThue still sends the
    ''' declared default, so the DAL call always receives all eight.
    ''' </summary>
    Public Function UpdateIsUpload(ByVal ID As String, ByVal IsUpload As Boolean, ByVal SoHD As String, ByVal transactionID As String, ByVal reservationCode As String, _
                                    ByVal dtUpdate As DateTime, ByVal kqUpload As String, Optional ByVal MCCQThue As String = "") As Boolean
        Return cls.UpdateIsUpload(ID, IsUpload, SoHD, transactionID, reservationCode, dtUpdate, kqUpload, MCCQThue)
    End Function
    Public Function CheckIsUpload(ByVal ID As String) As Boolean
        Return cls.CheckIsUpload(ID)
    End Function
    Public Function CheckIsDel(ByVal ID As String) As Boolean
        Return cls.CheckIsDel(ID)
    End Function
    Public Function getInfoPrint(ByVal ID As String) As DataSet
        Return cls.getInfoPrint(ID)
    End Function

    Public Function FindsKeyF0(ByVal ID As String) As String
        Return cls.FindsKeyF0(ID)
    End Function

    ''' <summary>
    ''' Only MST and s_ID come from the caller. The DAL's leading parameter is always filled with
    ''' Nothing here, so callers cannot supply it through this wrapper.
    ''' </summary>
    Public Function UpdateMST_HDVAT(ByVal MST As String, ByVal s_ID As String) As Boolean
        Return cls.UpdateMST_HDVAT(Nothing, MST, s_ID)
    End Function
    Public Function GetMaxBillPrint() As Integer
        Return cls.GetMaxBillPrint()
    End Function
    Public Function GetChitietHoadon(ByVal ID As String) As IList(Of M_ChitietHoadon)
        Return cls.GetChitietHoadon(ID)
    End Function
    Public Function GetMaxSoHD() As Integer
        Return cls.GetMaxSoHD()
    End Function
    ''' <summary>
    ''' The DAL's String array is returned as it is, whatever its length or even if it is Nothing.
    ''' SoHieuHD and nChar are not checked.
    ''' </summary>
    Public Function getNextSoHD(ByVal SoHieuHD As String, ByVal nChar As Integer) As String()
        Return cls.getNextSoHD(SoHieuHD, nChar)
    End Function
    Public Function UpdateStatuHD(ByVal s_ID As String, ByVal Stat As Boolean) As Boolean
        Return cls.UpdateStatuHD(s_ID, Stat)
    End Function
    ''' <summary>
    ''' The wrapper does not run this check before UpdateSoHD or UpdateIsUpload; a caller that wants
    ''' it must call it first.
    ''' </summary>
    Public Function TrungHD(ByVal s_ID As String, ByVal SoHD As String, ByVal SoHieuHD As String) As Boolean
        Return cls.TrungHD(s_ID, SoHD, SoHieuHD)
    End Function
    Public Function UpdateIsPrint(ByVal s_ID As String) As Boolean
        Return cls.UpdateIsPrint(s_ID)
    End Function
    Public Function CheckIsPrint(ByVal s_ID As String) As Boolean
        Return cls.CheckIsPrint(s_ID)
    End Function
    Public Function CheckTransHD(ByVal OrderID As String) As String
        Return cls.CheckTransHD(OrderID)
    End Function

    Public Function GetListProductVAT(ByVal sArrOrder As String) As DataTable
        Return cls.GetListProductVAT(sArrOrder)
    End Function

End Class
