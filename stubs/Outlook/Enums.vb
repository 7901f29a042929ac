' Stand-in for the Outlook interop enumerations (Microsoft.Office.Interop.Outlook): the values the
' program uses (and the defaults a new item has), with the real numbers.

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlBodyFormat
        olFormatPlain = 1
        olFormatHTML = 2
    End Enum

    Public Enum OlImportance
        olImportanceNormal = 1
        olImportanceHigh = 2
    End Enum

End Namespace
