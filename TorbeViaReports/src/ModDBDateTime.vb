''' <summary>
''' Values for SQL parameters that carry no real date.
''' </summary>
Module ModDBDateTime
    ''' <summary>Stands for "no date" in a parameter: it is stored as NULL.</summary>
    Public ReadOnly defaultValue As Object = DBNull.Value
End Module
