' Stand-in for Crystal Reports' shared types (CrystalDecisions.Shared): the export formats used.
Namespace CrystalDecisions.Shared
    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum
End Namespace
