' Stand-in for the Infragistics WinForms controls: Infragistics.Win core types (Appearance,
' shared enums, ValueListItem), written over standard WinForms for this program only.
Imports System.ComponentModel

Namespace Infragistics.Win

    ''' <summary>
    ''' This enum has no member for 0, so a new or zeroed field of this type matches no named value
    ''' here; in Infragistics, DefaultableBoolean also has Default, which is 0.
    ''' </summary>
    Public Enum DefaultableBoolean
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        None = 1
        Dotted = 3
        Solid = 5
        Rounded1Etched = 11
        Rounded2 = 12
        Rounded3 = 13
        Rounded4 = 14
    End Enum

    Public Enum GradientStyle
        Vertical = 2
        Horizontal = 3
    End Enum

    Public Enum GradientAlignment
        Element = 1
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter = 4
    End Enum

    Public Enum HeaderStyle
        Standard = 1
        WindowsXPCommand = 2
        XPThemed = 3
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum UIElementButtonStyle
        VistaToolbarButton = 2
    End Enum

    Public Enum ImageBackgroundStyle
        Stretched = 2
    End Enum

    Public Enum Alpha
        Transparent = 2
    End Enum

    ''' <summary>Bag of appearance settings. Owners read what they can map to WinForms.</summary>
    Public Class Appearance
        Friend Event Changed As EventHandler

        Private m_backColor As Color = Color.Empty
        Private m_foreColor As Color = Color.Empty
        Private m_textHAlign As HAlign = HAlign.Default
        Private m_image As Object
        Private m_imageBackground As Image

        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(value As Color)
                m_backColor = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_foreColor
            End Get
            Set(value As Color)
                m_foreColor = value
                OnChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property ImageBackgroundAlpha As Alpha
        Public Property ImageBackgroundStyle As ImageBackgroundStyle

        Public Property TextHAlign As HAlign
            Get
                Return m_textHAlign
            End Get
            Set(value As HAlign)
                m_textHAlign = value
                OnChanged()
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return m_textHAlign.ToString()
            End Get
            Set(value As String)
                Dim h As HAlign
                If [Enum].TryParse(Of HAlign)(value, True, h) Then TextHAlign = h
            End Set
        End Property

        ''' <summary>An Image, or anything the designer stored (resources give an Image).</summary>
        Public Property Image As Object
            Get
                Return m_image
            End Get
            Set(value As Object)
                m_image = value
                OnChanged()
            End Set
        End Property

        Public Property ImageBackground As Image
            Get
                Return m_imageBackground
            End Get
            Set(value As Image)
                m_imageBackground = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property ImageAsImage As Image
            Get
                Return TryCast(m_image, Image)
            End Get
        End Property

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Shared Function ToContentAlignment(h As HAlign) As ContentAlignment
            Select Case h
                Case HAlign.Center : Return ContentAlignment.MiddleCenter
                Case HAlign.Right : Return ContentAlignment.MiddleRight
                Case Else : Return ContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

    Public Class ValueListItem
        Public Sub New()
        End Sub

        Public Property DataValue As Object
        Public Property DisplayText As String

        Public Overrides Function ToString() As String
            If DisplayText IsNot Nothing Then Return DisplayText
            If DataValue Is Nothing Then Return ""
            Return DataValue.ToString()
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As ValueListItem())
            For Each it In items
                MyBase.Items.Add(it)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The shape shared by the explorer bar's groups and items and the tab control's tabs:
    ''' a list found by index or by key (ignoring case) that adopts what is added and tells its
    ''' owner of every change.</summary>
    Public MustInherit Class KeyedItemsCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Protected MustOverride Function KeyOf(item As T) As String
        Protected MustOverride Sub Adopt(item As T)
        Protected MustOverride Sub OnChanged()

        Public Sub AddRange(list As T())
            For Each x In list
                Adopt(x)
                MyBase.Items.Add(x)
            Next
            OnChanged()
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As T
            Get
                For Each x In Me
                    If String.Equals(KeyOf(x), key, StringComparison.OrdinalIgnoreCase) Then Return x
                Next
                Throw New ArgumentException("Key not found: " & key, "key")
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            Adopt(item)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
    End Class

End Namespace
