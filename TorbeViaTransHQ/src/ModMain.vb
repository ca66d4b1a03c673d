Imports System.Data.SqlClient
Imports TorbeVia.DAL
Imports TorbeVia.BLL
Imports TorbeVia.TransHQ.WebServiceHQ
Public Module ModMain
    Public m_KetNoiActivate As String = ""
    Public m_CoSoActivate As Integer
    ''' <summary>
    ''' Set only by clsInit.SetInfoConnectDB, after the config has been saved.
    ''' </summary>
    Public m_SRV As String = ""
    Public m_DB As String = ""
    Public m_UID As String = ""
    Public m_PWD As String = ""
    ''' <summary>
    ''' Store number stays "1" until an InitURL overload replaces it.
    ''' </summary>
    Public m_StoreID As String = "1"
    
    'Kết nối thông qua WEB Service
    Public www As New Service
    'frmMain
    Public m_VChungTu As String
    Public m_VChungTu_New As String
    'clsNNTinh
    Public m_NgayCK As DateTime
    Public m_NgayLV As DateTime

    Public m_LoaiToanBo_Checked As Boolean
    Public m_LoaiCoTonKho_Checked As Boolean
    Public m_LoaiDoiTuGiaTon_Checked As Boolean
    Public m_DonGiaBangKho As Boolean

    Public m_NgayCK_NH As String
    Public m_VChungTu_NH As String
    'frmTaoPhieuNhapHQ
    Public m_NhomNCC As Integer

    Public m_TuNgayCT As DateTime
    Public m_DenNgayCT As DateTime
    Public m_TuNgayNhap As String
    Public m_DenNgayNhap As String

    Public vBDate As DateTime
    Public vEDate As DateTime

    Public m_TuNgayHT As DateTime
    Public m_DenNgayHT As DateTime

    ''' <summary>The ClsUpload built last; each ClsUpload sets it to itself.</summary>
    Public clUpload As ClsUpload
    ''' <summary>Functions whose head-office record count differs from this store's (CheckDataDiff).</summary>
    Public tbDatadiff As DataTable
    ''' <summary>
    ''' When True, data taken from head office also overwrites the codes (IDs shown to users) of
    ''' records that already exist here; when False they keep their local codes.
    ''' </summary>
    Public m_UpdateCodeSystem As Boolean = False

    ''' <summary>
    ''' ExpReplace when Exp is DBNull, else Exp itself (Nothing is returned as is).
    ''' </summary>
    Public Function IsNull(ByVal Exp As Object, ByVal ExpReplace As Object) As Object
        If IsDBNull(Exp) Then Return ExpReplace
        Return Exp
    End Function

End Module
