' Stand-in for Microsoft Office core types (office.dll, Microsoft.Office.Core): the tri-state values used with Excel.
Namespace Microsoft.Office.Core
    Public Enum MsoTriState
        msoFalse = 0
        msoCTrue = 1
    End Enum
End Namespace
