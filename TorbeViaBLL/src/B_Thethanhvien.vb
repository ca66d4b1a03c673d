' Pass-through business layer over one DAL_Thethanhvien per instance, grouping that DAL's calls
' into the families the method names share, such as TypeCard, Loaithe, Quatang, The and
' QuidoiDiem. Each method hands its arguments on unchanged and returns the DAL result. Several
' families pair a CheckDelete method with a Delete method, but no Delete here calls its check
' first, so a caller that needs the check must run it itself. DAL _error messages are re-raised as
' _errorRaise on the same instance.
Imports TorbeVia.DAL
Imports TorbeVia.Model

Public Class B_Thethanhvien
    ''' <summary>
    ''' The field is created with each object and declared WithEvents, so the Handles clause on
    ''' cls__error attaches to it.
    ''' </summary>
    Private WithEvents cls As New DAL_Thethanhvien
    ''' <summary>
    ''' Nested enum with explicit values 0, 1 and 2. DanhSachThe takes one and hands it to the DAL
    ''' unchanged, so changing a value here changes what the DAL receives for that name.
    ''' </summary>
    Enum trangthaithe
        Tatca = 0
        Cohieuluc = 1
        Khonghieuluc = 2
    End Enum
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub
    Public Function getListTypeCard() As DataTable
        Return cls.getListTypeCard
    End Function
    Public Function getListObject() As DataTable
        Return cls.getListObject
    End Function
    Public Function getOrdinalTypeCard() As Integer
        Return cls.getOrdinalTypeCard
    End Function
    ''' <summary>
    ''' This takes a whole DataTable, so saving several rows is a single DAL call. UpdateQuatang,
    ''' UpdateThe and the tbThe argument of CapNhatQuidoiDiem follow the same pattern.
    ''' </summary>
    Public Function UpdateTypeCard(ByVal tb As DataTable) As Boolean
        Return cls.UpdateTypeCard(tb)
    End Function
    Public Function DeleteTypeCard(ByVal ID As String) As Boolean
        Return cls.DeleteTypeCard(ID)
    End Function
    Public Function CheckDeleteTypeCard(ByVal ID As String) As Boolean
        Return cls.CheckDeleteTypeCard(ID)
    End Function
    Public Function DanhSachLoaithe() As DataTable
        Return cls.DanhSachLoaithe
    End Function
    ''' <summary>
    ''' The M_Loaithe model and its product table are sent in one call; the wrapper does not match
    ''' one against the other.
    ''' </summary>
    Public Function UpdateLoaiThe(ByVal m As M_Loaithe, ByVal tbProduct As DataTable) As Boolean
        Return cls.UpdateLoaiThe(m, tbProduct)
    End Function
    Public Function DanhsachMathangGiam(ByVal Loaithe_ID As Integer) As DataTable
        Return cls.DanhsachMathangGiam(Loaithe_ID)
    End Function
    Public Function DeleteLoaithe(ByVal ID As Integer) As Boolean
        Return cls.DeleteLoaithe(ID)
    End Function
    ''' <summary>
    ''' Name and ID are both passed as given; no trimming or case rule is applied to Name here.
    ''' </summary>
    Public Function KiemtraTrungloaithe(ByVal Name As String, ByVal ID As Integer) As Boolean
        Return cls.KiemtraTrungloaithe(Name, ID)
    End Function
    ''' <summary>
    ''' CheckDeleteLoaithe is overloaded: an Integer ID binds here and a String ID binds to the
    ''' version further down. The choice is made by the argument's static type, and each version
    ''' calls the DAL with its own ID as given.
    ''' </summary>
    Public Function CheckDeleteLoaithe(ByVal ID As Integer) As Boolean
        Return cls.CheckDeleteLoaithe(ID)
    End Function
    Public Function getInfoLoaithe(ByVal ID As Integer) As M_Loaithe
        Return cls.getInfoLoaithe(ID)
    End Function
    ''' <summary>
    ''' This lookup takes a String Mathe, unlike getInfoLoaithe, which takes an Integer ID.
    ''' </summary>
    Public Function getInfoLoaithe2(ByVal Mathe As String) As M_Loaithe
        Return cls.getInfoLoaithe2(Mathe)
    End Function
    ''' <summary>
    ''' mDis is ByRef here, so if the DAL call also takes it by reference, whatever that call leaves
    ''' in it lands in the caller's variable. This wrapper itself neither reads nor sets it; the
    ''' Double result is the DAL's return value.
    ''' </summary>
    Public Function GiamgiaMathang(ByVal Loaithe_ID As Integer, ByVal Product_ID As String, ByRef mDis As Double) As Double
        Return cls.GiamgiaMathang(Loaithe_ID, Product_ID, mDis)
    End Function

    Public Function DanhSachQuatang() As DataTable
        Return cls.DanhSachQuatang
    End Function
    Public Function UpdateQuatang(ByVal tb As DataTable) As Boolean
        Return cls.UpdateQuatang(tb)
    End Function
    Public Function DeleteQuatang(ByVal ID As Integer) As Boolean
        Return cls.DeleteQuatang(ID)
    End Function
    Public Function CheckDeleteQuatang(ByVal ID As Integer) As Boolean
        Return cls.CheckDeleteQuatang(ID)
    End Function
    ''' <summary>
    ''' The enum value goes to the DAL as received; the wrapper applies no default filter.
    ''' </summary>
    Public Function DanhSachThe(ByVal trangthai As trangthaithe) As DataTable
        Return cls.DanhSachThe(trangthai)
    End Function
    Public Function DanhSachThe_Nangcap() As DataTable
        Return cls.DanhSachThe_Nangcap
    End Function
    Public Function NangCapThe(ByVal tb As DataTable, ByVal Ngaynangcap As Date, ByVal Dotnangcap As String) As Boolean
        Return cls.NangCapThe(tb, Ngaynangcap, Dotnangcap)
    End Function
    Public Function CreateCardFromObject() As Boolean
        Return cls.CreateCardFromObject
    End Function
    Public Function DoanhsoDK(ByVal Object_ID As String) As Double
        Return cls.DoanhsoDK(Object_ID)
    End Function
    Public Function UpdateThe(ByVal tb As DataTable) As Boolean
        Return cls.UpdateThe(tb)
    End Function
    Public Function CheckDeleteThe(ByVal ID As String) As Boolean
        Return cls.CheckDeleteThe(ID)
    End Function
    Public Function DeleteThe(ByVal ID As String) As Boolean
        Return cls.DeleteThe(ID)
    End Function
    Public Function CheckDeleteLoaithe(ByVal ID As String) As Boolean
        Return cls.CheckDeleteLoaithe(ID)
    End Function
    ''' <summary>
    ''' sMsg is ByRef, so if the DAL's parameter is ByRef too, text written to it reaches the caller
    ''' alongside the Boolean result.
    ''' </summary>
    Public Function KiemTraCapThe(ByVal ID As String, ByRef sMsg As String) As Boolean
        Return cls.KiemTraCapThe(ID, sMsg)
    End Function

    Public Function CapThe(ByVal ID As String, ByVal Object_ID As String) As Boolean
        Return cls.CapThe(ID, Object_ID)
    End Function
    Public Function UpdateValidCard(ByVal ID As String, ByVal Valid As Boolean) As Boolean
        Return cls.UpdateValidCard(ID, Valid)
    End Function
    Public Function ResetCard(ByVal ID As String, ByVal ngayReset As DateTime) As Boolean
        Return cls.ResetCard(ID, ngayReset)
    End Function
    ''' <summary>
    ''' ArrID is a single String, not an array. The wrapper does not split it, so its layout is
    ''' whatever the DAL call expects.
    ''' </summary>
    Public Function ResetListCard(ByVal ArrID As String, ByVal ngayReset As DateTime) As Boolean
        Return cls.ResetListCard(ArrID, ngayReset)
    End Function
    Public Function DoanhSoTheTrongNam(ByVal CardID As String, ByVal Y As Integer) As Double
        Return cls.DoanhSoTheTrongNam(CardID, Y)
    End Function
    Public Function CapnhatGhichuNhanqua(ByVal IDSort As Integer, ByVal Dot_ID As Integer, ByVal Note As String) As Boolean
        Return cls.CapnhatGhichuNhanqua(IDSort, Dot_ID, Note)
    End Function
    ''' <summary>
    ''' Seven arguments pass through in the same order. IsTime travels beside fromDate and toDate,
    ''' and the wrapper does not check any of them against the others.
    ''' </summary>
    Public Function CapNhatQuidoiDiem(ByVal ID As Integer, ByVal dtDate As DateTime, ByVal IsTime As Boolean, ByVal fromDate As DateTime, ByVal toDate As DateTime, ByVal Note As String, ByVal tbThe As DataTable) As Boolean
        Return cls.CapNhatQuidoiDiem(ID, dtDate, IsTime, fromDate, toDate, Note, tbThe)
    End Function
    Public Function DanhSachQuidoiDiem() As DataTable
        Return cls.DanhSachQuidoiDiem
    End Function
    Public Function ThongtinPhieuQuidoi(ByVal ID As Integer) As DataTable
        Return cls.ThongtinPhieuQuidoi(ID)
    End Function
    Public Function ChitietTheQuidoiDiem(ByVal ID As Integer) As DataTable
        Return cls.ChitietTheQuidoiDiem(ID)
    End Function

    Public Function XoaTangQuaQuidoidiem(ByVal ID As Integer) As Boolean
        Return cls.XoaTangQuaQuidoidiem(ID)
    End Function
    ''' <summary>
    ''' Dot_ID and the date range are forwarded together, and the order of fromDate and toDate is
    ''' not checked here.
    ''' </summary>
    Public Function DanhSachTheDiemTheoNgay(ByVal Dot_ID As Integer, ByVal fromDate As DateTime, ByVal toDate As DateTime) As DataTable
        Return cls.DanhSachTheDiemTheoNgay(Dot_ID, fromDate, toDate)
    End Function
    Public Function DanhSachThe_Doidiem(ByVal Dot_ID As Integer) As DataTable
        Return cls.DanhSachThe_Doidiem(Dot_ID)
    End Function

End Class
