' Forwards both GetList overloads, with or without an import ID, to one DALLS_HisImports instance;
' it exposes no error event.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_HisImports
  Private WithEvents cls As New DALLS_HisImports
    Public Function GetList(ByVal s_ImportsID As String) As DataTable
      Return cls.GetList(s_ImportsID)
    End Function
    Public Function GetList() As DataTable
      Return cls.GetList()
    End Function
End Class
