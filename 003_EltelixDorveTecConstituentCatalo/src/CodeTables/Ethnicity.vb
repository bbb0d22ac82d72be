' Wraps the generic CodeTableServices calls for one code table, so callers pass only a provider
' and entry data. Every member is a one-line pass-through. Add, Delete and Update identify the
' table by the shared CodeTableId Guid. GetDescription, GetId and GetList identify it by the
' DBTableName string instead. The class holds no other state and cannot be instantiated.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace CodeTables

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class Ethnicity

#Region " Types "
#End Region

    ''' <summary>
    ''' The only state the class keeps. It is set from a literal when the type initialises and is
    ''' read only through CodeTableId.
    ''' </summary>
    Private Shared _codeTableId As System.Guid = New Guid("C62EE051-E7BD-4aa7-AA44-1085FC864776")

    ''' <summary>
    ''' Private and empty, so the type cannot be instantiated and all use goes through its Shared
    ''' members.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Shared ReadOnly Property CodeTableId() As System.Guid
        Get
            Return _codeTableId
        End Get
    End Property

    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "Ethnicity"
        End Get
    End Property

    ''' <summary>
    ''' Storage table name. Every read method below passes this string rather than the Guid.
    ''' </summary>
    Public Shared ReadOnly Property DBTableName() As String
        Get
            Return "ETHNICITYCODE"
        End Get
    End Property

    ''' <summary>
    ''' Returns the Guid that CodeTableServices produces for the new entry. The active flag and
    ''' sequence are left to that service's shorter overload.
    ''' </summary>
    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
        ByVal description As String _
    ) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function

    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
        ByVal description As String, _
        ByVal active As Boolean _
    ) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function

    ''' <summary>
    ''' A sequence of Nothing is passed through unchanged, so what it means is decided by
    ''' CodeTableServices.
    ''' </summary>
    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
        ByVal description As String, _
        ByVal active As Boolean, _
        ByVal sequence As System.Nullable(Of Integer) _
    ) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function

    Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, _
        ByVal entryId As Guid _
    )
        CodeTableServices.Delete(provider, CodeTableId, entryId)
    End Sub

    ''' <summary>
    ''' Resolves an entry Guid to its text through the table name, not through CodeTableId.
    ''' </summary>
    Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, _
        ByVal entryId As Guid _
    ) As String
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function

    Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, _
        ByVal description As String _
    ) As Guid
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function

    ''' <summary>
    ''' Each Update overload mirrors an Add overload, adding the entryId of the row to change.
    ''' </summary>
    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
        ByVal entryId As Guid, _
        ByVal description As String _
    )
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub

    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
        ByVal entryId As Guid, _
        ByVal description As String, _
        ByVal active As Boolean _
    )
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub

    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
        ByVal entryId As Guid, _
        ByVal description As String, _
        ByVal active As Boolean, _
        ByVal sequence As System.Nullable(Of Integer) _
    )
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub

    ''' <summary>
    ''' Always asks for CodeTableEntryIncludeOption.ActiveOnly. Use the next overload to choose
    ''' another filter.
    ''' </summary>
    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.ActiveOnly)
    End Function

    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, _
        ByVal includeOption As CodeTableEntryIncludeOption _
    ) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function

End Class

End Namespace
