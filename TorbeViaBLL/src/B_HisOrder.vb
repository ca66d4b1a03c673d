' Forwards list retrieval and the Ketso call to one DALLS_HisOrders instance; GetList returns a
' whole DataSet.
Imports TorbeVia.DAL
Imports TorbeVia.Model
Imports System.Data
Public Class B_HisOrder
  Private WithEvents cls As New DALLS_HisOrders
    Public Function GetList() As DataSet
      Return cls.GetList()
    End Function
    Public Function Ketso() As Boolean
      Return cls.Ketso()
    End Function
End Class
