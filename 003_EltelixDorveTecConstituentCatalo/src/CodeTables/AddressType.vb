' Wraps the shared code-table service calls for a single code table so that callers pass only a
' provider and entry data. Add, Delete and Update identify the table by the Guid in CodeTableId.
' GetDescription, GetId and GetList identify it by the database name in DBTableName. The class
' holds no per-call state, and each method forwards straight to CodeTableServices with the
' caller's provider.
Imports System.CodeDom.Compiler
Imports PG = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace CodeTables

''' <summary>
''' Add code table entries in the Address Type code table.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressType
    ''' <summary>
    ''' Identifier that Add, Delete and Update send to the service. It is not ReadOnly, so code
    ''' inside this class could reassign it, and that would redirect every later write.
    ''' </summary>
    Private Shared _codeTableId As Guid = New Guid("246D5072-B479-11DE-9ECF-052C5DE7001E")
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    ''' <summary>
    ''' Human-readable table name, kept separate from DBTableName, which is the value the lookup and
    ''' list calls actually pass.
    ''' </summary>
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "Address Type"
        End Get
    End Property
    ''' <summary>
    ''' Database table name that the read-style calls pass instead of the Guid. Changing it affects
    ''' GetDescription, GetId and both GetList overloads, but not the writes.
    ''' </summary>
    Public Shared ReadOnly Property DBTableName() As String
        Get
            Return "ADDRESSTYPECODE"
        End Get
    End Property
    ''' <summary>
    ''' The private constructor prevents instances, because every operation is a Shared member.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each Add overload forwards one more optional argument (active, then sequence) and returns
    ''' the new entry's Guid from the service.
    ''' </summary>
    Public Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                         ByVal description As String) As Guid
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    Public Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                         ByVal description As String, _
                         ByVal active As Boolean) As Guid
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    Public Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                         ByVal description As String, _
                         ByVal active As Boolean, _
                         ByVal sequence As System.Nullable(Of Integer)) As Guid
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    ''' <summary>
    ''' Removes the entry with the given Guid from the table identified by CodeTableId.
    ''' </summary>
    Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                             ByVal entryId As Guid)
        Eltelix.DorveTec.WebAPI.CodeTableServices.Delete(provider, CodeTableId, entryId)
    End Sub
    ''' <summary>
    ''' Looks up by DBTableName rather than CodeTableId, so this is the inverse of GetId.
    ''' </summary>
    Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                                          ByVal entryId As Guid) As String
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                                 ByVal description As String) As Guid
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    ''' <summary>
    ''' The Update overloads mirror Add, but they also take the existing entry's Guid to select the
    ''' row to change.
    ''' </summary>
    Public Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                             ByVal entryId As Guid, _
                             ByVal description As String)
        Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    Public Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                             ByVal entryId As Guid, _
                             ByVal description As String, _
                             ByVal active As Boolean)
        Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    Public Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                             ByVal entryId As Guid, _
                             ByVal description As String, _
                             ByVal active As Boolean, _
                             ByVal sequence As System.Nullable(Of Integer))
        Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub

    Public Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, DBTableName)
    End Function
    ''' <summary>
    ''' Passes includeOption through to the service to control which entries the returned array
    ''' contains.
    ''' </summary>
    Public Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
                                         ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) _
                                   As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
        Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function

End Class
End Namespace
