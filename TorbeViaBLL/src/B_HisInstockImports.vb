' Forwards both GetList overloads, with or without an import ID, to one DALLS_ImportsAlso
' instance; it exposes no error event.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_HisInstockImports
  Private WithEvents cls As New DALLS_ImportsAlso
  Public Function GetList() As DataTable
    Return cls.GetList()
  End Function
  Public Function GetList(ByVal s_importsID As String) As DataTable
    Return cls.GetList(s_importsID)
  End Function
End Class
