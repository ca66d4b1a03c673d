' Business-layer wrapper for SMS message forms, SMS configuration, recipient lists and send
' history. Each call is forwarded with its arguments unchanged to one DAL_SMS instance, held for
' the object's lifetime, and the DAL result is returned as is. DAL errors reach callers only
' through _errorRaise.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Public Class B_SMS
    Dim WithEvents cls As New DAL_SMS()
    Public Event _errorRaise(ByVal messege As String)

    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub


    Public Function getListFormSMS() As DataTable
        Return cls.getListFormSMS()
    End Function

    Public Function DeleteFormDB(ByVal ID As String) As Boolean
        Return cls.DeleteFormDB(ID)
    End Function

    Public Function UpdateFromSMS(ByVal s_ID As String, ByVal Msg As String, ByVal Note As String, ByVal Ordinal As Integer) As Boolean
        Return cls.UpdateFromSMS(s_ID, Msg, Note, Ordinal)
    End Function

    ''' <summary>
    ''' Returns the DAL's MConfigSMS object as is; UpdateConfig takes the same model type back.
    ''' </summary>
    Public Function getInfoConfig() As TorbeVia.Model.MConfigSMS
        Return cls.getInfoConfig
    End Function
    Public Function UpdateConfig(ByVal m As TorbeVia.Model.MConfigSMS) As Boolean
        Return cls.UpdateConfig(m)
    End Function

    ''' <summary>
    ''' chAll is forwarded alongside the dates, and the DAL decides how it combines with the range.
    ''' </summary>
    Public Function getListSMSSend(ByVal chAll As Boolean, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return cls.getListSMSSend(chAll, fromDate, toDate)
    End Function


    Public Function getListGroupObject() As DataTable
        Return cls.getListGroupObject()
    End Function

    Public Function getListObject() As DataTable
        Return cls.getListObject()
    End Function

    ''' <summary>
    ''' This overload maps to the DAL overload that takes iType and GroupID; the parameterless form
    ''' above maps to the DAL's parameterless one.
    ''' </summary>
    Public Function getListObject(ByVal iType As Integer, ByVal GroupID As String) As DataTable
        Return cls.getListObject(iType, GroupID)
    End Function


    Public Function UpdateInfoObj(ByVal s_ID As String, ByVal Phone As String) As Boolean
        Return cls.UpdateInfoObj(s_ID, Phone)
    End Function


    ''' <summary>
    ''' Passes a whole DataTable plus one TypeCode and UserName; the overload below logs a single
    ''' object, phone number and message.
    ''' </summary>
    Public Function InsertHisSMS(ByVal tb As DataTable, ByVal TypeCode As Integer, ByVal UserName As String) As Boolean
        Return cls.InsertHisSMS(tb, TypeCode, UserName)
    End Function
    Public Function InsertHisSMS(ByVal Object_ID As String, ByVal Object_name As String, ByVal Phone As String, ByVal MSG As String, ByVal TypeCode As Integer, ByVal UserName As String) As Boolean
        Return cls.InsertHisSMS(Object_ID, Object_name, Phone, MSG, TypeCode, UserName)
    End Function

    Public Function DeleteSendSMS(ByVal ID As String) As Boolean
        Return cls.DeleteSendSMS(ID)
    End Function
End Class
