' Workflow activity for the add form that creates a new parameter set for the constituent merge
' process. ExecuteDataFormLoad gets a form data object from the web-service provider.
' AssignValuesToFormData writes onto a form data object each workflow argument that has an
' expression bound to it, and leaves the other fields as they are. The CatalogSpec properties
' return fixed labels that name and describe the form for the workflow catalog.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeProcess
Namespace AddForms.ConstituentMergeProcess
    ''' <summary>
    ''' The toolbox attribute names an embedded icon resource and the display name shown in the
    ''' activity toolbox. The Designer attribute makes the design surface use AddFormDesigner for
    ''' this activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeProcessAddForm")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ConstituentMergeProcessAddForm
        Inherits AddForm(Of ConstituentMergeProcessAddFormData)

        ''' <summary>
        ''' Each property is a workflow input argument that maps to the form data field of the same
        ''' name. Most are typed Nullable, so a bound expression can supply Nothing. MINSIMILARITY
        ''' is a plain Decimal and cannot.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property MERGECONFIGURATIONID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SOURCETABLEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property TARGETCRITERIA As InArgument(Of ConstituentMergeProcessAddFormData.TARGETCRITERIAVALUES)
        Public Property FILTERSELECTIONID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property MINSIMILARITY As InArgument(Of System.Decimal)
        Public Property INDIVIDUALSONLY As InArgument(Of System.Nullable(Of Boolean))
        Public Property OMITINDORGMATCHES As InArgument(Of System.Nullable(Of Boolean))
        Public Property DELETEDUPES As InArgument(Of System.Nullable(Of Boolean))
        Public Property CONSTITUENTINACTIVITYREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property CONSTITUENTINACTIVITYDETAILS As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Each argument is copied only when its Expression is not Nothing, so unbound arguments
        ''' never overwrite the form data. For example, suppose NAME is bound to "Q1 merge" and
        ''' DELETEDUPES is bound to an expression that yields Nothing. Then fd.NAME becomes "Q1
        ''' merge" and fd.DELETEDUPES becomes Nothing, while DESCRIPTION and every other unbound
        ''' field keep their existing values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentMergeProcessAddFormData)
            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If
            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            If MERGECONFIGURATIONID.Expression IsNot Nothing Then
                fd.MERGECONFIGURATIONID = MERGECONFIGURATIONID.Get(context)
            End If
            If SOURCETABLEID.Expression IsNot Nothing Then
                fd.SOURCETABLEID = SOURCETABLEID.Get(context)
            End If
            If TARGETCRITERIA.Expression IsNot Nothing Then
                fd.TARGETCRITERIA = TARGETCRITERIA.Get(context)
            End If
            If FILTERSELECTIONID.Expression IsNot Nothing Then
                fd.FILTERSELECTIONID = FILTERSELECTIONID.Get(context)
            End If
            ' Once bound, this always writes a Decimal, because the argument type is not Nullable.
            ' Leaving it unbound is the only way to keep the existing value.
            If MINSIMILARITY.Expression IsNot Nothing Then
                fd.MINSIMILARITY = MINSIMILARITY.Get(context)
            End If
            If INDIVIDUALSONLY.Expression IsNot Nothing Then
                fd.INDIVIDUALSONLY = INDIVIDUALSONLY.Get(context)
            End If
            If OMITINDORGMATCHES.Expression IsNot Nothing Then
                fd.OMITINDORGMATCHES = OMITINDORGMATCHES.Get(context)
            End If
            If DELETEDUPES.Expression IsNot Nothing Then
                fd.DELETEDUPES = DELETEDUPES.Get(context)
            End If
            If CONSTITUENTINACTIVITYREASONCODEID.Expression IsNot Nothing Then
                fd.CONSTITUENTINACTIVITYREASONCODEID = CONSTITUENTINACTIVITYREASONCODEID.Get(context)
            End If
            If CONSTITUENTINACTIVITYDETAILS.Expression IsNot Nothing Then
                fd.CONSTITUENTINACTIVITYDETAILS = CONSTITUENTINACTIVITYDETAILS.Get(context)
            End If
            If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)
            End If
            If OUTPUTIDSETNAME.Expression IsNot Nothing Then
                fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)
            End If
            If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
                fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The provider is the only thing passed to LoadData. contextRecordId is not forwarded,
        ''' unlike the constituent note load activity. The loaded object is returned without
        ''' changes.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentMergeProcessAddFormData
            Dim fd As ConstituentMergeProcessAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeProcess.ConstituentMergeProcessAddForm.LoadData(provider)
            Return fd
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Merge Process Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This data form is used to create a new parameter set for use in the constituent merge process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Merge Process"
            End Get
        End Property

        ''' <summary>
        ''' No context record type is named here, which matches ExecuteDataFormLoad passing no
        ''' context record ID.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class
End Namespace
