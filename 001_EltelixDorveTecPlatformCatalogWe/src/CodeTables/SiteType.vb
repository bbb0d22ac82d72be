' Wraps the shared CodeTableServices calls for one code table so entries can be added, updated,
' deleted and listed without the caller supplying table identifiers. Writes (Add, Update, Delete)
' use CodeTableId; reads (GetDescription, GetId, GetList) use DBTableName, so the two must refer
' to the same table. Every member is shared and takes the web service provider first.
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler

Namespace CodeTables

  <GeneratedCode("PrireRixWeb", "2010.7.1.0")> _
  Public NotInheritable Class [SiteType]
    
    ''' <summary>
    ''' Shared and not ReadOnly. The CodeTableId property is its only reader, and every write call
    ''' sends that value.
    ''' </summary>
    Private Shared _codeTableId As Guid = New Guid("{F03D666D-E6B7-43A1-B302-FF616F314EBC}")
    Public Shared ReadOnly Property [CodeTableId]() As Guid
      Get
        Return _codeTableId
      End Get
    End Property
    

    ''' <summary>
    ''' Display name; the service calls in this class do not use it.
    ''' </summary>
    Public Shared ReadOnly Property [CodeTableName]() As String
      Get
        Return "Site Type"
      End Get
    End Property
    

    ''' <summary>
    ''' Table name handed to the lookup and listing calls.
    ''' </summary>
    Public Shared ReadOnly Property [DBTableName]() As String
      Get
        Return "SITETYPECODE"
      End Get
    End Property

    ''' <summary>
    ''' Private and empty, so no instance can be created from outside.
    ''' </summary>
    Private Sub New()
  
    End Sub
    
    ''' <summary>
    ''' Returns the Guid the service gives the new entry. The brackets are escaped identifiers and
    ''' change nothing for a non-keyword name.
    ''' </summary>
    Public Shared Function [Add](ByVal provider As DorveTecWebServiceProvider, ByVal [Description] As String) As Guid
      return Eltelix.DorveTec.WebAPI.CodeTableServices.[Add](provider, [CodeTableId], [Description])
    End Function
   
    Public Shared Function [Add](ByVal provider As DorveTecWebServiceProvider, ByVal [Description] As String, ByVal [Active] As Boolean) As Guid
      return Eltelix.DorveTec.WebAPI.CodeTableServices.[Add](provider, [CodeTableId], [Description], [Active])
    End Function
   
    ''' <summary>
    ''' Sequence is nullable, so Nothing may be passed for no explicit position.
    ''' </summary>
    Public Shared Function [Add](ByVal provider As DorveTecWebServiceProvider, ByVal [Description] As String, ByVal [Active] As Boolean, ByVal [Sequence] As System.Nullable(Of Integer)) As Guid
      return Eltelix.DorveTec.WebAPI.CodeTableServices.[Add](provider, [CodeTableId], [Description], [Active], [Sequence])
    End Function
   
  ''' <summary>
  ''' Removes an entry by Guid in the table identified by CodeTableId.
  ''' </summary>
  Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
    Eltelix.DorveTec.WebAPI.CodeTableServices.Delete(provider, [CodeTableId], entryId)
  End Sub

    ''' <summary>
    ''' Reads by table name and entry id instead of by CodeTableId.
    ''' </summary>
    Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
      Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetDescription(provider, [DBTableName], entryId)
    End Function
   
    ''' <summary>
    ''' The inverse of GetDescription: it turns description text into the entry's Guid.
    ''' </summary>
    Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal [Description] As String) As Guid
      Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetID(provider, [DBTableName], [Description])
    End Function
   
    ''' <summary>
    ''' The Update overloads widen with Active and then Sequence, mirroring Add.
    ''' </summary>
    Public Shared Sub [Update](ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal [Description] As String)
      Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, [CodeTableId], entryId, [Description])
    End Sub

    Public Shared Sub [Update](ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal [Description] As String, ByVal [Active] As Boolean)
      Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, [CodeTableId], entryId, [Description], [Active])
    End Sub

    Public Shared Sub [Update](ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal [Description] As String, ByVal [Active] As Boolean, ByVal [Sequence] As System.Nullable(Of Integer))
      Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, [CodeTableId], entryId, [Description], [Active], [Sequence])
    End Sub

    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
      Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, [DBTableName])
    End Function
    
    ''' <summary>
    ''' includeOption lets the caller choose which entries the service returns; the overload above
    ''' leaves it out.
    ''' </summary>
    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
      Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, [DBTableName], includeOption)
    End Function
    
  End Class

End Namespace
