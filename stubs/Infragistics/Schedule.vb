' Stand-in for the Infragistics WinForms controls: UltraWinSchedule.UltraCalendarCombo, a
' DateTimePicker with a check box; Value is a Date, or DBNull when cleared.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    ''' <summary>A shortcut button of the drop-down calendar (cosmetic here).</summary>
    Public Class DateButton
    End Class

    Public Class DateButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of DateButton)
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Sub New()
            Format = DateTimePickerFormat.Short
            ShowCheckBox = True
        End Sub

        Public ReadOnly Property DateButtons As New CalendarCombo.DateButtonsCollection()
        Public Property NonAutoSizeHeight As Integer

        ''' <summary>A Date (date part), or DBNull.Value when empty. Accepts Nothing, DBNull and
        ''' "" as empty, otherwise anything CDate understands.</summary>
        <Browsable(False)>
        Public Shadows Property Value As Object
            Get
                If Not Checked Then Return DBNull.Value
                Return MyBase.Value.Date
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse
                   (TypeOf value Is String AndAlso String.IsNullOrWhiteSpace(DirectCast(value, String))) Then
                    Checked = False
                    Return
                End If
                Dim d As Date
                If TypeOf value Is Date Then
                    d = DirectCast(value, Date)
                Else
                    d = CDate(value)
                End If
                If d < MinDate Then d = MinDate
                If d > MaxDate Then d = MaxDate
                MyBase.Value = d
                Checked = True
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
