' Exposes one code table through Shared methods that each forward to CodeTableServices in a single
' call. Mutations (Add, Delete, Update) carry the CodeTableId Guid. Queries (GetDescription,
' GetId, GetList) carry the DBTableName string. The overloads for Add and Update add the active
' flag and then the sequence, one at a time.
Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace CodeTables

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class Industry

#Region " Types "
#End Region

    ''' <summary>
    ''' The Guid every write call sends as the table key. It is reached through CodeTableId.
    ''' </summary>
    Private Shared _codeTableId As System.Guid

    ''' <summary>
    ''' Keeps the type from being instantiated. Nothing here needs an instance.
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
            Return "Industry"
        End Get
    End Property

    ''' <summary>
    ''' String key for the read calls. It differs from CodeTableName, which is the readable label.
    ''' </summary>
    Public Shared ReadOnly Property DBTableName() As String
        Get
            Return "INDUSTRYCODE"
        End Get
    End Property

    ''' <summary>
    ''' Forwards to the shortest CodeTableServices.Add and returns the Guid it assigns.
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
    ''' Sequence may be Nothing. It is passed on without change.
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
    ''' Reads through the table name, not the Guid used by Add, Delete and Update.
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
    ''' Shortest Update. The active flag and sequence are left to the service's matching overload.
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
    ''' Filters to CodeTableEntryIncludeOption.ActiveOnly. Call the overload below for any other
    ''' option.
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
