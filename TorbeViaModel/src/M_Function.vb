''' <summary>
''' Function IDs of the rights table, as passed to getPermitFunc (the same numbers the other
''' screens pass as literals: 28 quote, 29 purchase order, 30 sale, 35 purchase import, 36 import,
''' 40 transfer, 42 price update).
''' </summary>
Public Enum M_Function
    BanHang_DatHang = 28
    MuaHang_DatHang = 29
    BanHang_BanHang = 30
    NhapKho_NhapMua = 35
    NhapKho_Nhap = 36
    HangHoa_ChuyenKho = 40
    KeToan_CapNhatGia = 42
End Enum
