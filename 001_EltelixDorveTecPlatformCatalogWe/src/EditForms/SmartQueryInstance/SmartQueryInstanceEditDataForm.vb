' Provides the shared entry points for the smart query instance edit form.
' SmartQueryInstanceEditDataFormCodes converts the two enums of SmartQueryInstanceEditDataFormData
' to and from display strings. SmartQueryInstanceEditDataForm builds load requests under its
' shared spec ID and returns typed form data by passing the request to
' DataFormServices.GetFormData. Both classes have private constructors and are used only through
' their shared members.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.SmartQueryInstance

    Public NotInheritable Class SmartQueryInstanceEditDataFormCodes
        ''' <summary>
        ''' The private constructor keeps this class from being instantiated outside itself, leaving
        ''' only the shared conversion functions.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub
        Public Shared Function SELECTION_TYPEVALUES_GetList() As String()
            ' The list order follows the enum values. Index 0 is the dynamic selection (value 0)
            ' and index 1 is the static selection (value 1).
            Return New String() {"Create a dynamic selection", "Create a static selection"}
        End Function
        ''' <summary>
        ''' Matches only the exact texts returned by the list function. Any other string, including
        ''' Nothing, throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function SELECTION_TYPEVALUES_GetId(ByVal description As String) As SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES
            Select Case description
                Case "Create a dynamic selection"
                    Return SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES.Create_A_Dynamic_Selection
                Case "Create a static selection"
                    Return SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES.Create_A_Static_Selection
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' Unlike the Id function, an undefined value such as CType(5, SELECTION_TYPEVALUES)
        ''' returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function SELECTION_TYPEVALUES_GetDescription(ByVal id As SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES) As String
            Select Case id
                Case SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES.Create_A_Dynamic_Selection
                    Return "Create a dynamic selection"
                Case SmartQueryInstanceEditDataFormData.SELECTION_TYPEVALUES.Create_A_Static_Selection
                    Return "Create a static selection"
                Case Else
                    Return String.Empty
            End Select
        End Function
        ''' <summary>
        ''' Follows the same rules as the selection-type functions: the list is in enum order
        ''' (All_Roles 0, Selected_Roles 1), unknown text throws in the Id function, and undefined
        ''' values give String.Empty.
        ''' </summary>
        Public Shared Function SECURITYLEVELVALUES_GetList() As String()
            Return New String() {"All roles", "Selected roles"}
        End Function
        Public Shared Function SECURITYLEVELVALUES_GetId(ByVal description As String) As SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES
            Select Case description
                Case "All roles"
                    Return SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES.All_Roles
                Case "Selected roles"
                    Return SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES.Selected_Roles
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        Public Shared Function SECURITYLEVELVALUES_GetDescription(ByVal id As SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES) As String
            Select Case id
                Case SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES.All_Roles
                    Return "All roles"
                Case SmartQueryInstanceEditDataFormData.SECURITYLEVELVALUES.Selected_Roles
                    Return "Selected roles"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class

    'Form handler class
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryInstanceEditDataForm
        ''' <summary>
        ''' This shared spec ID is used here for every load request and is also reported as the
        ''' DataFormInstanceID of SmartQueryInstanceEditDataFormData.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Private Sub New()
            MyBase.New()
        End Sub
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' Builds a fresh request for this spec, sets the record ID on it, and then calls the
        ''' request overload. Both paths therefore end in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SmartQueryInstanceEditDataFormData
            Dim request As DataFormLoadRequest = SmartQueryInstanceEditDataForm.CreateLoadRequest(provider)
            request.RecordID = recordID
            Return SmartQueryInstanceEditDataForm.LoadData(provider, request)
        End Function
        ''' <summary>
        ''' Callers that need other request settings can create a request with CreateLoadRequest,
        ''' adjust it, and pass it here.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As SmartQueryInstanceEditDataFormData
            Return DataFormServices.GetFormData(Of SmartQueryInstanceEditDataFormData)(provider, request)
        End Function
    End Class
End Namespace
