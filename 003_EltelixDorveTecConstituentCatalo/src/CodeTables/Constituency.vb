' Groups Shared operations on the Constituency code table, each of which delegates to
' CodeTableServices using the caller's DorveTecWebServiceProvider. Writes identify the table
' through the Guid in _codeTableId. Reads identify it through the CONSTITUENCYCODE name returned
' by DBTableName. The class keeps nothing else between calls and imposes no call order. Any
' exception raised by the service is passed straight back to the caller.
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports System.CodeDom.Compiler


Namespace CodeTables
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class Constituency
        ''' <summary>
        ''' Private, so the class cannot be constructed from outside.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Write key shared by all Add, Update and Delete calls.
        ''' </summary>
        Private Shared _codeTableId As Guid = New Guid("DC44C8CE-68AE-46ff-B512-CEA78130852C")


        Public Shared ReadOnly Property CodeTableId() As System.Guid
            Get
                Return _codeTableId
            End Get
        End Property

        ''' <summary>
        ''' Display name; no call in this class sends it to the service.
        ''' </summary>
        Public Shared ReadOnly Property CodeTableName() As String
            Get
                Return "Constituency"
            End Get
        End Property
        ''' <summary>
        ''' Constant name sent by every read, so all of them reach the same table.
        ''' </summary>
        Public Shared ReadOnly Property DBTableName() As String
            Get
                Return "CONSTITUENCYCODE"
            End Get
        End Property
        ''' <summary>
        ''' Only the description is passed; the shorter service overload decides active and
        ''' sequence, and its Guid is returned.
        ''' </summary>
        Public Shared Overloads Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, _codeTableId, description)
        End Function
        Public Shared Overloads Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean) As Guid
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, _codeTableId, description, active)
        End Function
        ''' <summary>
        ''' Sequence accepts Nothing, which is passed through unchanged.
        ''' </summary>
        Public Shared Overloads Function Add(ByVal provider As DorveTecWebServiceProvider, ByVal description As String, ByVal active As Boolean, ByVal sequence As Nullable(Of Integer)) As Guid
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, _codeTableId, description, active, sequence)

        End Function
        Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid)
            Eltelix.DorveTec.WebAPI.CodeTableServices.Delete(provider, _codeTableId, entryId)
        End Sub
        ''' <summary>
        ''' Looks up an entry's text by Guid, keyed by table name.
        ''' </summary>
        Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid) As String
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetDescription(provider, DBTableName, entryId)
        End Function
        Public Shared Function GetId(ByVal provider As DorveTecWebServiceProvider, ByVal description As String) As Guid
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetID(provider, DBTableName, description)
        End Function
        ''' <summary>
        ''' Each Update overload forwards the entry Guid and the fields it takes, under
        ''' _codeTableId, and matches an Add overload by arity.
        ''' </summary>
        Public Shared Overloads Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String)
            Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, _codeTableId, entryId, description)
        End Sub
        ''' <summary>
        ''' Adds the active flag to the update.
        ''' </summary>
        Public Shared Overloads Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean)
            Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, _codeTableId, entryId, description, active)
        End Sub
        Public Shared Overloads Sub Update(ByVal provider As DorveTecWebServiceProvider, ByVal entryId As Guid, ByVal description As String, ByVal active As Boolean, ByVal sequence As Nullable(Of Integer))
            Eltelix.DorveTec.WebAPI.CodeTableServices.Update(provider, _codeTableId, entryId, description, active, sequence)

        End Sub
        ''' <summary>
        ''' Defaults the include option to None.
        ''' </summary>
        Public Shared Overloads Function GetList(ByVal provider As DorveTecWebServiceProvider) As CodeTableEntryItem()
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, DBTableName, CodeTableEntryIncludeOption.None)
        End Function
        ''' <summary>
        ''' The option goes straight to the service, which builds the array.
        ''' </summary>
        Public Shared Overloads Function GetList(ByVal provider As DorveTecWebServiceProvider, ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
            Return Eltelix.DorveTec.WebAPI.CodeTableServices.GetList(provider, DBTableName, includeOption)
        End Function
    End Class
End Namespace
