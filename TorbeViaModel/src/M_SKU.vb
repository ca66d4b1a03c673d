''' <summary>
''' Declares an empty class with no fields, properties or methods.
''' </summary>
Public Class M_SKU

End Class
