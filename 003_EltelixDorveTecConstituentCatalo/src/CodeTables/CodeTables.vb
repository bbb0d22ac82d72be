' Wraps the shared CodeTableServices calls in nine sealed classes that have only shared members,
' one class per lookup table, so callers pass just a provider and entry data. Every class sends
' Add, Delete and Update with its CodeTableId GUID. Its reads, GetDescription, GetId and GetList,
' send its DBTableName string instead, so both keys must name the same table for written entries
' to be found again. No class holds instance state: the only shared state is one private GUID
' field per class, read through CodeTableId. The provider comes in on every call, so these classes
' need no set-up or call order. Overloads differ only in how many of the active flag, the sequence
' or the include option they forward.
Imports Eltelix.DorveTec.WebAPI

Namespace CodeTables

    ''' <summary>
    ''' Holder of shared members for one lookup table. Every member forwards to CodeTableServices
    ''' and binds this table's identity, so callers supply only the provider and entry data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class JobSchedule
        
        ''' <summary>
        ''' Shared by all callers in the process and only read through CodeTableId. Nothing in this
        ''' class assigns it, so Add, Delete and Update use whatever value the field holds.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' A private constructor plus NotInheritable means no instance can ever be created; the
        ''' type exists only for its shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Key for the write calls Add, Delete and Update. If it named a different table than
        ''' DBTableName, writes and reads would go to different tables.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Display label for the table; no service call in this class passes it, so changing it
        ''' alters no lookup or write.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Job Schedule"
            End Get
        End Property
        
        ''' <summary>
        ''' Key for GetDescription, GetId and GetList. It must match the table that CodeTableId
        ''' selects, or an entry created through Add would not show up in GetList or GetId.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "JOBSCHEDULECODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Shortest Add form: forwards only the description and returns the Guid that
        ''' CodeTableServices.Add hands back, unchanged.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        ''' <summary>
        ''' Adds the active flag to the forwarded arguments; the sequence stays out of the call
        ''' entirely rather than being sent as an empty value.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' Add(provider, "Sample", True, 2) forwards a Nullable whose HasValue is True and whose
        ''' Value is 2. Passing Nothing forwards a Nullable with HasValue False.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' The table scope comes from CodeTableId; the entryId is passed through exactly as given.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Maps an entry Guid to its text through DBTableName. What comes back for an unknown id is
        ''' decided by CodeTableServices.GetDescription.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Inverse of GetDescription: looks up by text through CodeTableServices.GetID, so both
        ''' directions go through the same DBTableName key.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' The Update overloads mirror the Add overloads: active, and then sequence, are forwarded
        ''' only when the caller picks the longer form.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Returns the CodeTableEntryItem array from CodeTableServices.GetList unchanged; which
        ''' entries it holds when no option is given is left to that service.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' Same list call with a caller-chosen CodeTableEntryIncludeOption forwarded, instead of
        ''' the service's choice made by the one-argument form.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Shared-member wrapper for a second lookup table. It follows the same split: the GUID key for
    ''' writes and the table-name key for reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class LocalPrecinct
        
        ''' <summary>
        ''' Per-class shared GUID read only through CodeTableId. It is separate from the field of
        ''' the same name in every other class here.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' Blocks instantiation; combined with NotInheritable, no caller can make or derive an
        ''' instance.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Feeds every Add, Delete and Update call in this class, so all writes for this table
        ''' depend on this one value.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Label only; none of the forwarding methods below pass it to CodeTableServices.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Local Precinct"
            End Get
        End Property
        
        ''' <summary>
        ''' Read path key. GetDescription, GetId and both GetList forms pass this string, never
        ''' CodeTableId.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "LOCALPRECINCTCODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Forwards the description alone. Any validation of an empty or duplicate description
        ''' happens in CodeTableServices, not here.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' The four-argument form is the only Add that can forward a sequence; a caller that passes
        ''' Nothing for it still reaches this overload.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Removal goes through the GUID key, while the lookups that could confirm the entry first
        ''' use DBTableName.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Read by entry id through the table-name key; the returned string comes straight from the
        ''' service.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Text-to-id lookup. A caller that gets an id here can pass it to Update or Delete in this
        ''' same class.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Three-argument Update forwards only the new description, leaving active and sequence out
        ''' of the call.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Full Update: Update(provider, id, "Sample", False, Nothing) forwards active False and a
        ''' sequence with no value.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' No-option list read; the result array is returned as CodeTableServices builds it.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' Lets the caller choose which entries the list includes by forwarding a
        ''' CodeTableEntryIncludeOption.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Another sealed holder with only shared members. Each method is a one-line forward that adds
    ''' this table's CodeTableId or DBTableName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class MaritalStatus
        
        ''' <summary>
        ''' Holds this class's table GUID. No method here writes it, and every write call reads it
        ''' through CodeTableId.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' No instances: the constructor is private and the class cannot be inherited.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The GUID that Add, Delete and Update send, and the only use of the shared field.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Human-readable name; none of the service calls in this class pass it.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Marital Status"
            End Get
        End Property
        
        ''' <summary>
        ''' String key for the read calls. It has to name the table that CodeTableId writes to, so
        ''' that added entries can be listed.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "MARITALSTATUSCODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Minimal Add: the description is the only entry data forwarded, and the service's Guid is
        ''' returned as is.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        ''' <summary>
        ''' Forwards the active flag along with the description, so an entry can be written as
        ''' active True or False in one call.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' A sequence of 1 is forwarded as a Nullable with HasValue True; Nothing is forwarded with
        ''' HasValue False.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Delete scoped by CodeTableId, with the caller's entryId passed unchanged.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Returns the description for an id through DBTableName; null or empty results are
        ''' whatever the service returns.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Looks up an id from its description text through CodeTableServices.GetID with this
        ''' class's table name.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Description-only Update through the GUID key; active and sequence are not part of the
        ''' forwarded call.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Longest Update form; the only one that forwards a sequence, with or without a value.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Default list read by table name; the returned array is not copied or filtered here.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' Explicit include option forwarded alongside the table name.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Wrapper for a fourth lookup table, built the same way as the others: a GUID key for writes
    ''' and a string key for reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class MatchingGiftConditionType
        
        ''' <summary>
        ''' Shared field behind CodeTableId; this class only reads it.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' Private constructor keeps this a holder of shared members only.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The write-side table key; Add, Delete and Update all pass it.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Label text; no forwarding call in this class uses it.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Matching Gift Condition Type"
            End Get
        End Property
        
        ''' <summary>
        ''' The read-side table key, used by GetDescription, GetId and GetList.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "MATCHINGGIFTCONDITIONTYPECODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the Guid from CodeTableServices.Add without inspecting it.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        ''' <summary>
        ''' Forwards description and active; sequence is left out of the call.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' Add(provider, "Sample", True, 4) forwards a sequence whose Value is 4; Nothing forwards
        ''' a sequence without a value.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Deletes within the table named by CodeTableId, using the caller's entryId.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Id-to-text lookup through DBTableName.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Text-to-id lookup; its result is the form that Update and Delete expect.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Update with the new description only.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        ''' <summary>
        ''' Update that also forwards the active flag.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Update that forwards active and a nullable sequence.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' List read with no option; the service decides what it includes.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' List read with the caller's CodeTableEntryIncludeOption.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Shared-member wrapper for a fifth lookup table; the layout and forwarding match the other
    ''' classes in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class NameFormatType
        
        ''' <summary>
        ''' Shared GUID read through CodeTableId and never assigned in this class.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' Stops any instance being made; all access is through shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sent by every write method; a mismatch with DBTableName would split writes from reads.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Display name only; the service calls do not pass it.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Name Format Type"
            End Get
        End Property
        
        ''' <summary>
        ''' Sent by every read method in place of the GUID.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "NAMEFORMATTYPECODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Description-only Add; the returned Guid comes from the service as is.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        ''' <summary>
        ''' Adds the active flag to the forwarded values.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' A sequence of 3 is forwarded as HasValue True; Nothing is forwarded as HasValue False.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' GUID-keyed Delete; the entryId is forwarded untouched.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Returns the service's description for entryId, looked up by table name.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Returns the service's Guid for a description, looked up by table name.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' The shortest Update form changes only the description in the forwarded call.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Full Update that forwards description, active and sequence together.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Returns the array from CodeTableServices.GetList directly.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' Lets the caller control inclusion through the include option.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Wrapper for a sixth lookup table, with writes keyed by CodeTableId and reads by DBTableName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class PhoneType
        
        ''' <summary>
        ''' This class's own shared GUID, read only through CodeTableId.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' The constructor is private, so only the shared members are usable.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Write-path key used by both Add overloads, Delete and all three Update overloads.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Label; not forwarded anywhere in this class.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Phone Type"
            End Get
        End Property
        
        ''' <summary>
        ''' Read-path key used by GetDescription, GetId and both GetList forms.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "PHONETYPECODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Add(provider, "Sample") picks this overload and forwards neither active nor sequence.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' The only Add that forwards a sequence; passing Nothing still sends an empty Nullable.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Deletes by the caller's entryId in the table chosen by CodeTableId.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' The description comes straight from CodeTableServices.GetDescription.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' The Guid comes straight from CodeTableServices.GetID.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Update limited to the description.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Update that forwards the full set of editable fields.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' List read with the service's default inclusion.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' List read with caller-chosen inclusion.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Wrapper for a seventh lookup table that repeats the same forwarding pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class Region
        
        ''' <summary>
        ''' Shared field read through CodeTableId; this class gives it no value of its own.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' Private constructor, so there are no instances.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Key for this class's Add, Delete and Update calls.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Display label that the service calls here do not use.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Region"
            End Get
        End Property
        
        ''' <summary>
        ''' Key for this class's GetDescription, GetId and GetList calls.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "REGIONCODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Forwards the description and returns the service's Guid.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' Add(provider, "Sample", False, 10) forwards an inactive entry with sequence Value 10.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' GUID-scoped Delete of the given entryId.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Description for an id, looked up through the table name.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Id for a description, looked up through the table name.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Description-only Update.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Update with active and nullable sequence forwarded.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Default list read; the array is returned as received.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' List read with an explicit include option.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Wrapper for an eighth lookup table, keyed the same way: a GUID for writes and a string for
    ''' reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class RelationshipType
        
        ''' <summary>
        ''' Shared GUID read through CodeTableId only.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' No instances can be created through this private constructor.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Write key; Add, Delete and Update depend on it.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Label not passed to CodeTableServices.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Relationship Type"
            End Get
        End Property
        
        ''' <summary>
        ''' Read key for descriptions, ids and lists.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "RELATIONSHIPTYPECODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Minimal Add; the Guid is whatever the service returns.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' The full Add form; a sequence of Nothing is forwarded without a value.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Delete forwarded with this class's GUID key.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Looks up the description by id through DBTableName.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Looks up the id by description through DBTableName.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Update that forwards only the description.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Update that forwards every editable field.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Default list read.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' List read with the caller's include option.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
    
    ''' <summary>
    ''' Wrapper for the ninth and last lookup table, with the same write and read key split as the
    ''' classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class Religion
        
        ''' <summary>
        ''' Shared GUID read through CodeTableId and not assigned in this class.
        ''' </summary>
        Private Shared _codeTableId As System.Guid
        
        ''' <summary>
        ''' Private constructor keeps the class instance-free.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Key for every write call in this class.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property
        
        ''' <summary>
        ''' Display label, unused by the forwarding calls here.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Religion"
            End Get
        End Property
        
        ''' <summary>
        ''' Key for every read call in this class.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "RELIGIONCODE"
            End Get
        End Property
        
        ''' <summary>
        ''' Forwards the description and returns the service's Guid unchanged.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description)
        End Function
        
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active)
        End Function
        
        ''' <summary>
        ''' Add(provider, "Sample", True, Nothing) forwards a sequence with HasValue False.
        ''' </summary>
        Public Overloads Shared Function Add(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer)) As System.Guid
            Return CodeTableServices.Add(provider, CodeTableId, description, active, sequence)
        End Function
        
        ''' <summary>
        ''' Deletes the given entryId through the GUID key.
        ''' </summary>
        Public Shared Sub Delete(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid)
            CodeTableServices.Delete(provider, CodeTableId, entryId)
        End Sub
        
        ''' <summary>
        ''' Id-to-description lookup through the table name.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid) As String
            Return CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        
        ''' <summary>
        ''' Description-to-id lookup through the table name.
        ''' </summary>
        Public Shared Function GetId(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal description As String) As System.Guid
            Return CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        
        ''' <summary>
        ''' Update that forwards only the description.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String)
            CodeTableServices.Update(provider, CodeTableId, entryId, description)
        End Sub
        
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean)
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active)
        End Sub
        
        ''' <summary>
        ''' Update that forwards description, active flag and sequence.
        ''' </summary>
        Public Overloads Shared Sub Update(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal entryId As System.Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As System.Nullable(Of Integer))
            CodeTableServices.Update(provider, CodeTableId, entryId, description, active, sequence)
        End Sub
        
        ''' <summary>
        ''' Default list read through DBTableName.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName)
        End Function
        
        ''' <summary>
        ''' List read that forwards the caller's CodeTableEntryIncludeOption.
        ''' </summary>
        Public Overloads Shared Function GetList(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal includeOption As Eltelix.DorveTec.WebAPI.CodeTableEntryIncludeOption) As Eltelix.DorveTec.WebAPI.CodeTableEntryItem()
            Return CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
End Namespace
