' Gives callers access to the import selection add form. ImportSelectionAddFormCodes translates
' the IDTYPECODE code table between its display descriptions and the IDTYPECODEVALUES enum.
' ImportSelectionAddForm builds a load request from the form's spec ID and fetches the data
' through DataFormServices. Both classes have private constructors and expose only shared members.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.UI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportSelectionProcess

    ''' <summary>
    ''' Shared lookups only; the private constructor prevents instances.
    ''' </summary>
    Public NotInheritable Class ImportSelectionAddFormCodes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the IDTYPECODE code table description values
        ''' </summary>
        Public Shared Function IDTYPECODEVALUES_GetList() As String()
            ' The order matches the Select Case branches below, so each listed description
            ' converts to an enum value with IDTYPECODEVALUES_GetId.
            Return New String() {"System record ID", "Lookup ID", "Alternate lookup ID"}
        End Function

        ''' <summary>
        ''' Gets the IDTYPECODE Id value based on the passed in code table description
        ''' </summary>
        Public Shared Function IDTYPECODEVALUES_GetId(ByVal description As String) As ImportSelectionAddFormData.IDTYPECODEVALUES
            ' Needs an exact match with one listed description. For example, "Lookup ID" gives
            ' Lookup_ID, and IDTYPECODEVALUES_GetDescription turns that back into "Lookup ID".
            Select Case description
                Case "System record ID"
                    Return ImportSelectionAddFormData.IDTYPECODEVALUES.System_Record_ID
                Case "Lookup ID"
                    Return ImportSelectionAddFormData.IDTYPECODEVALUES.Lookup_ID
                Case "Alternate lookup ID"
                    Return ImportSelectionAddFormData.IDTYPECODEVALUES.Alternate_Lookup_ID
                Case Else
                    ' Unknown text is rejected with an exception, unlike the reverse lookup, which
                    ' returns an empty string.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Gets the IDTYPECODE code table description based on the passed in Id value
        ''' </summary>
        Public Shared Function IDTYPECODEVALUES_GetDescription(ByVal id As ImportSelectionAddFormData.IDTYPECODEVALUES) As String
            Select Case id
                Case ImportSelectionAddFormData.IDTYPECODEVALUES.System_Record_ID
                    Return "System record ID"
                Case ImportSelectionAddFormData.IDTYPECODEVALUES.Lookup_ID
                    Return "Lookup ID"
                Case ImportSelectionAddFormData.IDTYPECODEVALUES.Alternate_Lookup_ID
                    Return "Alternate lookup ID"
                Case Else
                    ' An enum value outside the three known members maps to an empty string rather
                    ' than throwing.
                    Return String.Empty
            End Select
        End Function
    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportSelectionAddForm

        Private Sub New()
            '<remarks>this class is just a container for services and does not need to be an object</remarks>
        End Sub

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Every request is built from the shared _specId, so all loads through this class target
        ''' the same form spec.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Convenience overload: it creates the default request and then delegates to the
        ''' two-argument LoadData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ImportSelectionAddFormData
            Dim request As DataFormLoadRequest = ImportSelectionAddForm.CreateLoadRequest(provider)
            Return ImportSelectionAddForm.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Lets a caller adjust the request before loading; the reply is turned into an
        ''' ImportSelectionAddFormData by DataFormServices.GetFormData.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportSelectionAddFormData
            Return DataFormServices.GetFormData(Of ImportSelectionAddFormData)(provider, request)
        End Function

        ''' <summary>
        ''' Shared and read-only, so it can only be assigned in a shared constructor or initializer
        ''' of this class.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
    End Class
End Namespace
