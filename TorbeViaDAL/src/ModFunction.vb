''' <summary>
''' Values the data classes share with the program: the logged-in user (rights and stock checks
''' filter by it), the branch settings, the captions of the "all" and "new" rows added on top of
''' combo lists, and the path of the connection file.
''' </summary>
Public Module ModFunction
    Public m_UIDLogin As String = ""
    Public m_Multichinhanh As Boolean = False
    Public m_Machinhanh As Integer = 0
    Public m_SelectAll As String = "Tất cả"
    Public m_AddNew As String = "Thêm mới"
    ''' <summary>
    ''' Config.dat with the connection; DALSQL puts it beside the program when it is still empty.
    ''' </summary>
    Public sPathFileConfig As String = ""

    ''' <summary>
    ''' Vietnamese text without its accents, e.g. for search keys: "Hà Nội" gives "Ha Noi".
    ''' </summary>
    Public Function ConvertUniocode2None(ByVal s As String) As String
        Return New TorbeVia.Ulti.ClsUti().Unicode2None(s)
    End Function
End Module
