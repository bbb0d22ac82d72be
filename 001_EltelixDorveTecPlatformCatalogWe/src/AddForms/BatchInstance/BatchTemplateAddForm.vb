' Maps the template use codes to display text and back, and loads batch template add-form data
' through the web service provider. The codes class gives the display list and two-way lookups for
' the TEMPLATEUSECODEVALUES enum. The form class builds a load request from its spec id, then
' passes it to DataFormServices to get a typed data object.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BatchInstance

''' <summary>
''' Holds only shared lookups. The private constructor stops callers from creating instances.
''' </summary>
Public NotInheritable Class BatchTemplateAddFormCodes


    Private Sub New()
        'private constructor to prohibit instance creation
    End Sub


    ''' <summary>
    ''' Returns the display texts in a fixed order, and each text matches one case in
    ''' TEMPLATEUSECODEVALUES_GetId.
    ''' </summary>
    Public Shared Function TEMPLATEUSECODEVALUES_GetList() As String()
        Return New String() {"Batch entry and import", "Batch entry only", "Import only", "System-defined"}
    End Function


    ''' <summary>
    ''' Matches the exact text. For example, "Import only" gives Import_Only, and any text not in
    ''' the list throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function TEMPLATEUSECODEVALUES_GetId(ByVal description As String) As BatchTemplateAddFormData.TEMPLATEUSECODEVALUES

        Select Case description

            Case "Batch entry and import"
                Return BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Batch_Entry_And_Import
            Case "Batch entry only"
                Return BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Batch_Entry_Only
            Case "Import only"
                Return BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Import_Only
            Case "System-defined"
                Return BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.SystemDefined
            Case Else
                Throw New ArgumentOutOfRangeException("description")

        End Select

    End Function


    ''' <summary>
    ''' A value outside the four members, such as one cast from an integer, gives String.Empty
    ''' instead of throwing.
    ''' </summary>
    Public Shared Function TEMPLATEUSECODEVALUES_GetDescription(ByVal id As BatchTemplateAddFormData.TEMPLATEUSECODEVALUES) As String

        Select Case id

            Case BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Batch_Entry_And_Import
                Return "Batch entry and import"
            Case BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Batch_Entry_Only
                Return "Batch entry only"
            Case BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.Import_Only
                Return "Import only"
            Case BatchTemplateAddFormData.TEMPLATEUSECODEVALUES.SystemDefined
                Return "System-defined"
            Case Else
                Return String.Empty

        End Select

    End Function


End Class

#Region " BatchTemplateAddForm Class "

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateAddForm

    Private Shared ReadOnly _specId As System.Guid


    Private Sub New()
        'private constructor to prohibit public instance creation
    End Sub


    ''' <summary>
    ''' The id passed to DataFormServices when a load request is built.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property


    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function


    ''' <summary>
    ''' Builds the default request, then uses the overload below.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As BatchTemplateAddFormData
        Dim request As ServiceProxy.DataFormLoadRequest = BatchTemplateAddForm.CreateLoadRequest(provider)
        Return BatchTemplateAddForm.LoadData(provider, request)
    End Function


    ''' <summary>
    ''' Lets a caller change a request from CreateLoadRequest before loading.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As BatchTemplateAddFormData
        Return DataFormServices.GetFormData(Of BatchTemplateAddFormData)(provider, request)
    End Function


End Class
#End Region


End Namespace
