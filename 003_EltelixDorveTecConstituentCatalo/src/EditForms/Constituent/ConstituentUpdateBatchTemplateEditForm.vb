' Converts between display strings and enum values for three code tables of the constituent update
' batch template form (constituent type, gender, spouse gender), and loads that form's data
' through a web service provider. Each table follows the same pattern: GetList returns the display
' strings in a fixed order, GetId maps one of those strings back to its enum member, and
' GetDescription maps an enum member to its string. The proxy class builds a data form load
' request keyed by its shared spec id. It then hands the request to DataFormServices, which
' returns the data as ConstituentUpdateBatchTemplateEditFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace EditForms.Constituent

    ''' <summary>
    ''' Form codes for the ConstituentUpdateBatchTemplateEditForm service proxy object
    ''' </summary>
    Public NotInheritable Class ConstituentUpdateBatchTemplateEditFormCodes

        ''' <summary>
        ''' The private constructor blocks instances, since every member is Shared.
        ''' </summary>
        Private Sub New()

        End Sub

        'This is a generated function.
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetList() As String()
            ' Each string here must match a Case in CONSTITUENTTYPECODEVALUES_GetId exactly, so a
            ' caller can feed any list entry back in; for example, "Constituent group" maps to
            ' Constituent_Group.
            Return New String() {"Individual", "Organization", "Household", "Constituent group"}

        End Function
        ''' <summary>
        ''' Any string outside the four listed ones throws ArgumentOutOfRangeException naming the
        ''' description parameter; empty text and Nothing throw as well, because neither matches a
        ''' Case.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES
            Select Case description
                Case "Individual" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Individual
                Case "Organization" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Organization
                Case "Household" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Household
                Case "Constituent group" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' Unlike GetId, an enum value outside the four named members, such as an out-of-range
        ''' integer cast to the enum, returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function CONSTITUENTTYPECODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Individual : Return "Individual"
                Case ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Organization : Return "Organization"
                Case ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Household : Return "Household"
                Case ConstituentUpdateBatchTemplateEditFormData.CONSTITUENTTYPECODEVALUES.Constituent_Group : Return "Constituent group"
                Case Else
                    Return String.Empty
            End Select
        End Function

        'This is a generated function.
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            ' The order and spelling here must stay in step with the Case labels in
            ' GENDERCODEVALUES_GetId.
            Return New String() {"Unknown", "Male", "Female"}

        End Function
        ''' <summary>
        ''' Works like the constituent type lookup: "Unknown", "Male" and "Female" map to their
        ''' members, and anything else throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES
            Select Case description
                Case "Unknown" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Unknown
                Case "Male" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Male
                Case "Female" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' Returns String.Empty for unnamed values, so callers cannot tell an unmapped value from a
        ''' missing description.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Unknown : Return "Unknown"
                Case ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Male : Return "Male"
                Case ConstituentUpdateBatchTemplateEditFormData.GENDERCODEVALUES.Female : Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

        'This is a generated function.
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
            ' The strings match the gender list, but they belong to the separate
            ' SPOUSE_GENDERCODEVALUES enum.
            Return New String() {"Unknown", "Male", "Female"}

        End Function
        ''' <summary>
        ''' The result is a SPOUSE_GENDERCODEVALUES member, which the type system keeps apart from
        ''' the matching GENDERCODEVALUES member even though the strings are identical.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES
            Select Case description
                Case "Unknown" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Unknown
                Case "Male" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Male
                Case "Female" : Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' Mirrors GENDERCODEVALUES_GetDescription for the spouse enum, with String.Empty for
        ''' unnamed values.
        ''' </summary>
        Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES) As String
            Select Case id
                Case ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Unknown : Return "Unknown"
                Case ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Male : Return "Male"
                Case ConstituentUpdateBatchTemplateEditFormData.SPOUSE_GENDERCODEVALUES.Female : Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Proxy class for the ConstituentUpdateBatchTemplateEditForm service proxy object
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentUpdateBatchTemplateEditForm

        ''' <summary>
        ''' Every load request this class builds carries this single shared id, which tells the
        ''' service which form spec to load.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        Private Sub New()

        End Sub

        ''' <summary>
        ''' Exposes the id read-only, so callers can build requests themselves without changing it.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get

                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' The returned request is bound to the provider and the spec id but has no record yet; a
        ''' caller can set RecordID or other fields before passing it to the request overload of
        ''' LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' Convenience path: builds the request, sets RecordID (for example "123"), then delegates
        ''' to the request overload, so both overloads end in the same service call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentUpdateBatchTemplateEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function
        ''' <summary>
        ''' The generic argument makes DataFormServices return the form data already typed, so
        ''' callers need no cast.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentUpdateBatchTemplateEditFormData
            Return DataFormServices.GetFormData(Of ConstituentUpdateBatchTemplateEditFormData)(provider, request)
        End Function

    End Class
End Namespace
