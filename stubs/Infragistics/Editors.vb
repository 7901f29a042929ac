' Stand-in for the Infragistics WinForms controls: Infragistics.Win.UltraWinEditors (text, check,
' picture, option set, track bar), written over standard WinForms for this program only.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    ''' <summary>A TextBox whose Value is its text; ValueChanged fires with every text change.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then Text = "" Else Text = value.ToString()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        ''' <summary>
        ''' In this stub BorderShadowColor is only stored and nothing draws it. The Infragistics
        ''' UltraPictureBox uses this color to paint a shadow along its border.
        ''' </summary>
        Public Property BorderShadowColor As Color
    End Class

    ''' <summary>A panel of radio buttons, one per ValueListItem; Value is the checked DataValue.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_items As New ValueListItemsCollection()
        Private ReadOnly m_buttons As New List(Of RadioButton)
        Private m_checkedIndex As Integer = -1
        Private m_updating As Boolean

        Public Sub New()
            AddHandler m_items.Changed, Sub(s, e) RebuildButtons()
        End Sub

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return m_items
            End Get
        End Property

        ''' <summary>
        ''' BorderStyle and ItemSpacingHorizontal are only stored in this stub. RebuildButtons
        ''' stacks the radio buttons in a single vertical column and reads only ItemSpacingVertical
        ''' and TextIndentation. The Infragistics UltraOptionSet applies these settings when it
        ''' draws and lays out its items.
        ''' </summary>
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemSpacingVertical As Integer
        Public Property TextIndentation As Integer

        Public Property CheckedIndex As Integer
            Get
                Return m_checkedIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= m_items.Count Then value = -1
                If value = m_checkedIndex Then Return
                m_checkedIndex = value
                m_updating = True
                For i = 0 To m_buttons.Count - 1
                    m_buttons(i).Checked = (i = value)
                Next
                m_updating = False
            End Set
        End Property

        Public Property Value As Object
            Get
                If m_checkedIndex < 0 Then Return Nothing
                Return m_items(m_checkedIndex).DataValue
            End Get
            Set(value As Object)
                Dim idx As Integer = -1
                For i = 0 To m_items.Count - 1
                    If Object.Equals(m_items(i).DataValue, value) OrElse
                       (value IsNot Nothing AndAlso m_items(i).DataValue IsNot Nothing AndAlso
                        m_items(i).DataValue.ToString() = value.ToString()) Then
                        idx = i
                        Exit For
                    End If
                Next
                CheckedIndex = idx
            End Set
        End Property

        Private Sub RebuildButtons()
            For Each b In m_buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            m_buttons.Clear()
            Dim y As Integer = Math.Max(2, ItemSpacingVertical \ 2)
            For i = 0 To m_items.Count - 1
                Dim rb As New RadioButton() With {.Text = m_items(i).ToString(), .AutoSize = True,
                    .Location = New Point(2 + TextIndentation \ 2, y), .Checked = (i = m_checkedIndex)}
                Dim idx = i
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If m_updating OrElse Not rb.Checked Then Return
                                                  CheckedIndex = idx
                                              End Sub
                m_buttons.Add(rb)
                Controls.Add(rb)
                y += rb.PreferredSize.Height + Math.Max(2, ItemSpacingVertical)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RebuildButtons()
        End Sub
    End Class

    ''' <summary>A TrackBar; MaxValue is its Maximum.</summary>
    Public Class UltraTrackBar
        Inherits TrackBar

        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
    End Class

End Namespace
