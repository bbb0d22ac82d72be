' Six wrapper classes give typed access to six code tables (suffix, title, target, web address
' type, state senate district, state house district) through the shared CodeTableServices calls,
' each supplying only its own table's keys. Every class is a non-inheritable holder of shared
' members with the same set of Add, Delete, GetDescription, GetId, Update and GetList overloads.
' The writes (Add, Delete, Update) identify the table by the shared CodeTableId Guid, while the
' reads (GetDescription, GetId, GetList) identify it by the DBTableName string, so both keys must
' name the same table for a value written through one path to be found through the other. No state
' is shared between classes, and the only per-class state is the _codeTableId field.
#Region " BBMetalWeb Version 2010.7.1.0 "

Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

#Region "Code Tables"

Namespace CodeTables
''' <summary>
''' Wrapper for the suffix code table, with writes keyed by CodeTableId and reads keyed by the
''' "SUFFIXCODE" table name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class Suffix
    
    ''' <summary>
    ''' The constructor is private and every member is Shared, so callers use Suffix.Add(...) and
    ''' similar calls directly and can never hold an instance.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Shared backing value read by CodeTableId; each wrapper class has its own copy, so the six
    ''' tables never share an id.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    ''' <summary>
    ''' Table key passed to every Add, Delete and Update overload in this class; it is not used by
    ''' the lookup or list methods.
    ''' </summary>
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    ''' <summary>
    ''' Display name only; no method in this class reads it, because they key on CodeTableId or
    ''' DBTableName instead.
    ''' </summary>
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "Suffix"
        End Get
    End Property
    
    ''' <summary>
    ''' Database table name that GetDescription, GetId and both GetList overloads pass to
    ''' CodeTableServices in place of the Guid key.
    ''' </summary>
    Public Shared ReadOnly Property DBTableName() As String
        Get
            Return "SUFFIXCODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Shortest overload, which leaves active and sequence to whatever defaults the
        ' three-argument CodeTableServices.Add applies, and returns the Guid that the service call
        ' gives back.
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        ' Same as the shorter overload but passes an explicit active flag, so an entry can be
        ' created already inactive.
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        ' The sequence is an Integer? and may be Nothing, which is passed through unchanged to the
        ' service.
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        ' Removes the entry with the given entryId from the table identified by CodeTableId; the
        ' description is not needed because the entry is found by its Guid.
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        ' Lookup by Guid that goes through the table name rather than CodeTableId, so it depends
        ' on DBTableName and not on the id used when the entry was added.
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Reverse of GetDescription, which maps a description back to its entry Guid in the
        ' "SUFFIXCODE" table; what comes back for an unknown or duplicate description depends on
        ' CodeTableServices.GetID.
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        ' Replaces only the description; the overloads with fewer arguments leave active and
        ' sequence to the matching CodeTableServices.Update overload.
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        ' Adds the active flag to the update, which is how an existing entry is switched on or off
        ' without deleting it.
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        ' Full update, where a Nothing sequence is forwarded as is rather than being replaced with
        ' a number.
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        ' Uses CodeTableEntryIncludeOption.Default, so this overload equals calling the
        ' two-argument form with that option.
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        ' The caller's includeOption decides which entries the service returns, for example
        ' whether the Default set is widened.
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class

''' <summary>
''' Same structure as Suffix, bound to the title table: writes use Title.CodeTableId and reads use
''' "TITLECODE".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class Title
    
    ''' <summary>
    ''' Private so that Title acts purely as a static namespace for its shared table operations.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Title's own id value, separate from the _codeTableId fields of the other five classes.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "Title"
        End Get
    End Property
    
    Public Shared ReadOnly Property DBTableName() As String
        Get
            ' For example, Title.GetId(provider, description) sends "TITLECODE" to
            ' CodeTableServices.GetID, while Title.Add sends Title.CodeTableId to
            ' CodeTableServices.Add.
            Return "TITLECODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        ' Reads from "TITLECODE" by entry Guid; the Guid returned by Title.Add is the value to
        ' pass here.
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Returns the Guid that Update and Delete expect as entryId, so a caller holding only a
        ' description looks it up here first.
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class

''' <summary>
''' Wrapper for the target code table, which routes writes by Target.CodeTableId and reads by
''' "TARGETCODE".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class Target
    
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Target's own shared id, returned by CodeTableId and forwarded on every write.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "Target"
        End Get
    End Property
    
    Public Shared ReadOnly Property DBTableName() As String
        Get
            ' The name passed to each read in this class; changing it redirects GetDescription,
            ' GetId and GetList but not the writes, which keep using CodeTableId.
            Return "TARGETCODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        ' Deletion by Guid only, so a description must first be turned into an id through GetId.
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Lookup in "TARGETCODE" by description text, which returns the entry Guid.
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        ' Returns the array built by CodeTableServices.GetList for "TARGETCODE" under the given
        ' include option.
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class

''' <summary>
''' Wrapper for the web address type code table, whose display name contains spaces while its
''' database name does not.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class WebAddressType
    
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Backing value for WebAddressType.CodeTableId, used only by Add, Delete and Update.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            ' Display text "Web Address Type" differs from DBTableName "WEBADDRESSTYPECODE"; the
            ' reads use the latter, so this string cannot serve as a table key here.
            Return "Web Address Type"
        End Get
    End Property
    
    Public Shared ReadOnly Property DBTableName() As String
        Get
            ' Table name used by the three read paths of this class.
            Return "WEBADDRESSTYPECODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        ' Maps an entry Guid to its description in "WEBADDRESSTYPECODE".
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        ' The full update overload, where active and sequence replace the stored values as the
        ' service applies them.
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class

''' <summary>
''' Wrapper for the state senate district code table, using the same pattern of Guid-keyed writes
''' and name-keyed reads.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class StateSenateDistrict
    
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Shared id field for StateSenateDistrict, read through CodeTableId.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            ' Human-readable label; no method in this class refers to it.
            Return "State Senate District"
        End Get
    End Property
    
    Public Shared ReadOnly Property DBTableName() As String
        Get
            ' Read key for this class, for example passed as the second argument in
            ' GetList(provider) together with CodeTableEntryIncludeOption.Default.
            Return "STATESENATEDISTRICTCODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Returns the Guid of the district entry whose description matches, searched in
        ' "STATESENATEDISTRICTCODE".
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        ' Default-option listing of every entry the service returns for "STATESENATEDISTRICTCODE".
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class

''' <summary>
''' Wrapper for the state house district code table, which mirrors StateSenateDistrict but with its
''' own id and table name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class StateHouseDistrict
    
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Shared id field for StateHouseDistrict, independent of the senate district class's field.
    ''' </summary>
    Private Shared _codeTableId As Guid
    
    Public Shared ReadOnly Property CodeTableId() As Guid
        Get
            Return _codeTableId
        End Get
    End Property
    
    Public Shared ReadOnly Property CodeTableName() As String
        Get
            Return "State House District"
        End Get
    End Property
    
    Public Shared ReadOnly Property DBTableName() As String
        Get
            ' Table name for reads, which differs from the senate class only in the district word,
            ' so mixing up the two classes queries the wrong table.
            Return "STATEHOUSEDISTRICTCODE"
        End Get
    End Property
    
    '---- ADD ---- 
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active)
    End Function
    
    Public Overloads Shared Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?) As Guid
        Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
    End Function
    
    '---- DELETE ---- 
    Public Overloads Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
        
        CodeTableServices.Delete(provider, CodeTableId, entryId)
        
    End Sub
    
    '---- GET ---- 
    Public Overloads Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
        ' Lookup of one house district description by entry Guid.
        Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
    End Function
    
    Public Overloads Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
        ' Description-to-Guid lookup, giving the id needed for Update and Delete on this table.
        Return CodeTableServices.GetID(provider, DBTableName, description)
    End Function
    
    '---- UPDATE ---- 
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
        CodeTableServices.Update(provider, CodeTableId, entryId, description)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
    End Sub
    
    Public Overloads Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Integer?)
        ' Forwards the full set of values, including a nullable sequence, under
        ' StateHouseDistrict.CodeTableId.
        CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
    End Sub
    
    ' GetList - Load ALL CodeTable Data for the specified CodeTable
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
        Return CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.Default)
    End Function
    
    Public Overloads Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        ' Listing with a caller-chosen include option, read from "STATEHOUSEDISTRICTCODE".
        Return CodeTableServices.GetList(provider, DBTableName, includeOption)
    End Function
    
End Class
End Namespace

#End Region

#End Region
