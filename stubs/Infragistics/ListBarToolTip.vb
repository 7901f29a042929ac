' Stand-in for the Infragistics WinForms controls: the UltraWinListBar event argument types (only
' named by unwired handlers) and a placeholder type for the UltraWinToolTip namespace.
Namespace Infragistics.Win.UltraWinListBar

    Public Class Group
        Public Property Key As String
        Public Property Text As String
    End Class

    Public Class Item
        Public Property Key As String
        Public Property Text As String
        Public Property Group As Group
    End Class

    Public Class ItemEventArgs
        Inherits EventArgs

        Public Sub New(item As Item)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As Item
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs

        Public Sub New(group As Group)
            Me.Group = group
        End Sub

        Public ReadOnly Property Group As Group
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinToolTip

    ''' <summary>Placeholder so the imported namespace exists; no form uses it.</summary>
    Public Class UltraToolTipManager
        Inherits System.ComponentModel.Component
    End Class

End Namespace
