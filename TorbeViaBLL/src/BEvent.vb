Imports TorbeVia.DAL

''' <summary>
''' Forwards to one DALEvent: WriteHis* keeps a snapshot of a document under an event, getHisInfo*
''' reads the live document beside its snapshot. _error messages are relayed as _errorRaise.
''' </summary>
Public Class BEvent
    ''' <summary>
    ''' Created with the BEvent and kept for its whole life; WithEvents lets the Handles clause
    ''' below attach to its _error event without an AddHandler call.
    ''' </summary>
    Private WithEvents cls As New DALEvent
    Public Event _errorRaise(ByVal messege As String)
    ''' <summary>
    ''' The message text is passed on unchanged; callers see data-layer messages only by handling
    ''' _errorRaise on this object.
    ''' </summary>
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>
    ''' Every WriteHis* method passes ID first and Event_ID second, both strings, so swapped
    ''' arguments still compile; the Boolean comes straight from the DALEvent method of the same
    ''' name.
    ''' </summary>
    Public Function WriteHisOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisOrder(ID, Event_ID)
    End Function
    ''' <summary>
    ''' Every getHisInfo* method takes only Event_ID, with no document ID, and returns DALEvent's
    ''' DataSet as is, without checking it for Nothing.
    ''' </summary>
    Public Function getHisInfoOrder(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoOrder(Event_ID)
    End Function

    ''' <summary>
    ''' Order and PurchaseOrder are separate pairs, as are Import and PurchaseImport further down;
    ''' each call goes to the DALEvent method of exactly the same name.
    ''' </summary>
    Public Function WriteHisPurchaseOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisPurchaseOrder(ID, Event_ID)
    End Function
    Public Function getHisInfoPurchaseOrder(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoPurchaseOrder(Event_ID)
    End Function

    Public Function WriteHisImportReturn(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisImportReturn(ID, Event_ID)
    End Function
    Public Function getHisInfoImportReturn(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoImportReturn(Event_ID)
    End Function

    ''' <summary>
    ''' Trans and TransCurr below are distinct pairs with their own DALEvent methods; choosing the
    ''' wrong one still compiles because the signatures are identical.
    ''' </summary>
    Public Function WriteHisTrans(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisTrans(ID, Event_ID)
    End Function
    Public Function getHisInfoTrans(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoTrans(Event_ID)
    End Function

    Public Function WriteHisOtherOrder(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisOtherOrder(ID, Event_ID)
    End Function
    Public Function getHisInfoOtherOrder(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoOtherOrder(Event_ID)
    End Function

    Public Function WriteHisOtherImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisOtherImport(ID, Event_ID)
    End Function
    Public Function getHisInfoOtherImport(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoOtherImport(Event_ID)
    End Function

    Public Function WriteHisIncome(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisIncome(ID, Event_ID)
    End Function
    Public Function getHisInfoIncome(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoIncome(Event_ID)
    End Function

    Public Function WriteHisOutcome(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisOutcome(ID, Event_ID)
    End Function
    Public Function getHisInfoOutcome(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoOutcome(Event_ID)
    End Function

    Public Function WriteHisTransCurr(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisTransCurr(ID, Event_ID)
    End Function
    Public Function getHisInfoTransCurr(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoTransCurr(Event_ID)
    End Function

    Public Function WriteHisImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisImport(ID, Event_ID)
    End Function
    Public Function getHisInfoImport(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoImport(Event_ID)
    End Function

    Public Function WriteHisPurchaseImport(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisPurchaseImport(ID, Event_ID)
    End Function
    Public Function getHisInfoPurchaseImport(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoPurchaseImport(Event_ID)
    End Function

    Public Function WriteHisOrderReturn(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisOrderReturn(ID, Event_ID)
    End Function
    Public Function getHisInfoOrderReturn(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoOrderReturn(Event_ID)
    End Function

    Public Function WriteHisQuote(ByVal ID As String, ByVal Event_ID As String) As Boolean
        Return cls.WriteHisQuote(ID, Event_ID)
    End Function
    Public Function getHisInfoQuote(ByVal Event_ID As String) As DataSet
        Return cls.getHisInfoQuote(Event_ID)
    End Function
End Class
