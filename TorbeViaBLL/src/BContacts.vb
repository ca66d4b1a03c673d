''' <summary>
''' Forwards contact operations, with arguments and results unchanged, to one DALLS_Contacts object
''' created with each instance, and checks nothing itself. Errors from that object come back only
''' through its _error event, which is re-raised here as _errorRaise, so a caller that needs the
''' message must handle that event as well as read the Boolean or table result. Two save paths,
''' UPDATEDB and UpdateObject_Contact, both take an MLS_Contacts model but go to different
''' data-layer methods, and getList passes its isNonObj flag and objectID on as given.
''' </summary>
Public Class BContacts
    Private WithEvents cls As New TorbeVia.DAL.DALLS_Contacts
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

#Region " Function "
    Public Function UPDATEDB(ByVal m As Model.MLS_Contacts) As Boolean
        Return cls.UPDATEDB(m)
    End Function
    Public Function CheckDulicate(ByVal ID As String, ByVal s_ID As String) As Boolean
        Return cls.CheckDulicate(ID, s_ID)
    End Function
    Public Function CheckDelete(ByVal ID As String) As Boolean
        Return cls.CheckDelete(ID)
    End Function
    Public Function DELETEDB(ByVal ID As String) As Boolean
        Return cls.DELETEDB(ID)
    End Function
    Public Function getList(ByVal isNonObj As Boolean, ByVal objectID As String) As DataTable
        Return cls.getList(isNonObj, objectID)
    End Function
    Public Function getListDetail(ByVal contactId As String) As DataTable
        Return cls.getListDetail(contactId)
    End Function
    Public Function getInfo(ByVal ID As String) As Model.MLS_Contacts
        Return cls.getInfo(ID)
    End Function
    Public Function getListType() As DataTable
        Return cls.getListType()
    End Function
    Public Function getListPosition() As DataTable
        Return cls.getListPosition()
    End Function
    Public Function getListDepartment() As DataTable
        Return cls.getListDepartment()
    End Function

    Public Function getListNation() As DataTable
        Return cls.getListNation()
    End Function
    Public Function getListProvince() As DataTable
        Return cls.getListProvince()
    End Function
    Public Function getListDistrict() As DataTable
        Return cls.getListDistrict()
    End Function
    Public Function UpdateObject_Contact(ByVal m As Model.MLS_Contacts) As Boolean
        Return cls.UpdateObject_Contact(m)
    End Function
#End Region
End Class
