' Stand-in for the Infragistics WinForms controls: the UltraWinListBar event argument types (only
' named by unwired handlers).
Namespace Infragistics.Win.UltraWinListBar

    Public Class Group
        Public Property Text As String
    End Class

    Public Class Item
        Public Property Text As String
        Public Property Group As Group
    End Class

    Public Class ItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As Item
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs

        Public ReadOnly Property Group As Group
    End Class

End Namespace
