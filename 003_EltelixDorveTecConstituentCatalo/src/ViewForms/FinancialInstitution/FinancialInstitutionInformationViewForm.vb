' Loads one record of a view data form with three text fields. The shared class
' FinancialInstitutionInformationViewForm keeps the form's GUID, builds a request with it, and for
' a record id validates the id, sets it as RecordID and fetches a
' FinancialInstitutionInformationViewFormData through DataFormServices.GetFormData. The data class
' returns the same GUID as its DataFormInstanceID and fills its three properties from a
' DataFormItem, each one only when its lookup succeeds.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.FinancialInstitution
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionInformationViewForm
        ' unique identifier for the data form
        Private Shared ReadOnly _specId As System.Guid = New Guid("2d000aad-7a8e-4a5d-89de-e7d4566be9c7")

        ' prevent this class from being instantiated.
        Private Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The GUID is read-only, so the load requests and the data class's DataFormInstanceID
        ''' share one fixed value.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>Creates a data form load request for the specified record identifier.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The returned request has no RecordID set yet. The record-id overload of LoadData
            ' adds it.
            Return DataFormServices.CreateDataFormLoadRequest(provider, FinancialInstitutionInformationViewForm._specId)
        End Function

        ''' <summary>Loads the form data for the specified form record id.</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='recordId'>Identifier of the record to load.</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As FinancialInstitutionInformationViewFormData
            ' The id is validated before a request exists, so if ValidateRecordId throws, nothing
            ' is sent.
            DataFormServices.ValidateRecordId(recordId)

            Dim request As DataFormLoadRequest = FinancialInstitutionInformationViewForm.CreateRequest(provider)
            request.RecordID = recordId

            Return FinancialInstitutionInformationViewForm.LoadData(provider, request)
        End Function

        ''' <summary>Loads the data form data</summary>
        ''' <param name='provider'>DorveTecWebServiceProvider for the current request</param>
        ''' <param name='request'>A dataform load request</param>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FinancialInstitutionInformationViewFormData
            ' The type argument must match this method's return type, because it sets the class
            ' the loaded data comes back as.
            Return DataFormServices.GetFormData(Of FinancialInstitutionInformationViewFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionInformationViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        ''' <summary>
        ''' Each of the three string fields stays Nothing until a setter or a successful lookup
        ''' assigns it.
        ''' </summary>
        Private _BRANCHNAME As String

        Private _ROUTINGNUMBER As String

        Private _SORTCODE As String

        Public Property BRANCHNAME() As String
            Get
                Return _BRANCHNAME
            End Get
            Set(ByVal value As String)
                _BRANCHNAME = value
            End Set
        End Property

        Public Property ROUTINGNUMBER() As String
            Get
                Return _ROUTINGNUMBER
            End Get
            Set(ByVal value As String)
                _ROUTINGNUMBER = value
            End Set
        End Property

        Public Property SORTCODE() As String
            Get
                Return _SORTCODE
            End Get
            Set(ByVal value As String)
                _SORTCODE = value
            End Set
        End Property

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal reply As DataFormLoadReply)
            ' A missing reply or a missing DataFormItem leaves all three properties Nothing, and
            ' no exception is raised here.
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' The XML text goes to the SetValuesFromDataFormItem overload that takes a String, not
            ' to the DataFormItem override below.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return FinancialInstitutionInformationViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The keys BRANCHNAME, ROUTINGNUMBER and SORTCODE must match the field names in the item.
        ''' A property whose lookup fails keeps its previous value.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim value As Object = Nothing

            Dim fieldValue As DataFormFieldValue = Nothing

            Dim sValue As String = Nothing
            sValue = Nothing

            ' BRANCHNAME
            sValue = Nothing
            ' sValue is reset before each lookup, so every field's lookup starts from Nothing.
            If dfi.TryGetValueForPropertyAssignment("BRANCHNAME", sValue) Then
                Me.BRANCHNAME = sValue
            End If

            ' ROUTINGNUMBER
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ROUTINGNUMBER", sValue) Then
                Me.ROUTINGNUMBER = sValue
            End If

            ' SORTCODE
            sValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SORTCODE", sValue) Then
                Me.SORTCODE = sValue
            End If

        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' This public override forwards to the Friend SetValues, which does the field copying.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
