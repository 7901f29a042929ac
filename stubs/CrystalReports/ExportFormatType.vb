' Stand-in for CrystalDecisions.Shared.ExportFormatType (Crystal Reports for Visual Studio):
' the one export format the program asks for.

Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

End Namespace
