''' <summary>
''' Price found for a product at a price level: unit price and the two discount rates.
''' </summary>
Public Class MPriceLevel
    Public Property m_UnitPrice As Decimal = 0
    Public Property f_Discount As Double = 0
    Public Property f_Discount2 As Double = 0
End Class
