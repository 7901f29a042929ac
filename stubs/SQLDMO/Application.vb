' Stand-in for SQL-DMO's Application and NameList (the SQLDMO COM library). The only SQL Server
' here is the local stand-in, which the program names <machine name>\CYROFEN.

Imports System.Collections.Generic

Namespace SQLDMO

    Public Class Application

        Public Const LocalInstanceName As String = "CYROFEN"

        ''' <summary>
        ''' The servers known here: the local instance, under its network name and then under
        ''' "(local)". The forms list items 1 To Count - 1, so the network name is the one they show.
        ''' </summary>
        Public Function ListAvailableSQLServers() As NameList
            Return New NameList(New String() {Environment.MachineName & "\" & LocalInstanceName, "(local)\" & LocalInstanceName})
        End Function

    End Class

    ''' <summary>A read-only list of names, indexed from 1 as in SQL-DMO.</summary>
    Public Class NameList
        Private ReadOnly m_lstNames As List(Of String)

        Friend Sub New(ByVal names As IEnumerable(Of String))
            m_lstNames = New List(Of String)(names)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return m_lstNames.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As String
            Get
                If index < 1 OrElse index > m_lstNames.Count Then
                    Throw New ArgumentOutOfRangeException("index", index, "The list is indexed from 1 to " & m_lstNames.Count & ".")
                End If
                Return m_lstNames(index - 1)
            End Get
        End Property
    End Class

End Namespace
