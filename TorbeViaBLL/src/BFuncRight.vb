Imports System.Data.SqlClient
Imports TorbeVia.DAL

''' <summary>
''' The help notes of the program's functions (Ls_Fun.s_Note), which the rights screens show.
''' </summary>
Public Class BFuncRight
    Private WithEvents cls As New DALSQL
    Public Event _errorRaise(ByVal messege As String)
    Private Sub cls__error(ByVal message As String) Handles cls._error
        RaiseEvent _errorRaise(message)
    End Sub

    ''' <summary>Every function with its parent and note, parents first.</summary>
    Public ReadOnly Property getHelp() As DataSet
        Get
            Dim tb As DataTable = cls.getTableSQL("Select i_ID,s_Name,s_Note,i_UpLevel,b_Valid from Ls_Fun Order by isnull(i_UpLevel,0),i_ID")
            If tb Is Nothing Then Return Nothing
            Dim ds As New DataSet
            ds.Tables.Add(tb)
            Return ds
        End Get
    End Property

    Public Function UpdateNote(ByVal ID As Integer, ByVal Note As String) As Boolean
        Return cls.execSQL("Update Ls_Fun set s_Note=@Note where i_ID=@ID", New SqlParameter("@ID", ID), New SqlParameter("@Note", Note))
    End Function
End Class
